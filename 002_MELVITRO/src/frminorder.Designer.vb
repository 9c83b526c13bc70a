<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frminorder
    Inherits DevComponents.DotNetBar.OfficeForm

    'Overrides Dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frminorder))
        Me.dgv_ban_hang = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.cbprint = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbchonsoluong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.cbbchungloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbbtheloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnin = New DevComponents.DotNetBar.ButtonX()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel6.SuspendLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_ban_hang
        '
        Me.dgv_ban_hang.AllowUserToAddRows = False
        Me.dgv_ban_hang.AllowUserToDeleteRows = False
        Me.dgv_ban_hang.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_ban_hang.BackgroundColor = System.Drawing.Color.White
        Me.dgv_ban_hang.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_ban_hang.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv_ban_hang.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_ban_hang.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv_ban_hang.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgv_ban_hang.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv_ban_hang.Location = New System.Drawing.Point(0, 0)
        Me.dgv_ban_hang.MultiSelect = False
        Me.dgv_ban_hang.Name = "dgv_ban_hang"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_ban_hang.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv_ban_hang.RowHeadersVisible = False
        Me.dgv_ban_hang.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv_ban_hang.RowTemplate.Height = 30
        Me.dgv_ban_hang.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_ban_hang.Size = New System.Drawing.Size(567, 352)
        Me.dgv_ban_hang.TabIndex = 6
        '
        'cbprint
        '
        Me.cbprint.DisplayMember = "Text"
        Me.cbprint.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbprint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbprint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbprint.FormattingEnabled = True
        Me.cbprint.ItemHeight = 17
        Me.cbprint.Location = New System.Drawing.Point(434, 361)
        Me.cbprint.Name = "cbprint"
        Me.cbprint.Size = New System.Drawing.Size(121, 23)
        Me.cbprint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbprint.TabIndex = 7
        Me.cbprint.Visible = False
        '
        'cbchonsoluong
        '
        Me.cbchonsoluong.DisplayMember = "Text"
        Me.cbchonsoluong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbchonsoluong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbchonsoluong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbchonsoluong.FormattingEnabled = True
        Me.cbchonsoluong.ItemHeight = 17
        Me.cbchonsoluong.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cbchonsoluong.Location = New System.Drawing.Point(89, 358)
        Me.cbchonsoluong.Name = "cbchonsoluong"
        Me.cbchonsoluong.Size = New System.Drawing.Size(121, 23)
        Me.cbchonsoluong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbchonsoluong.TabIndex = 9
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Tất cả"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Mới nhất"
        '
        'cbbchungloai
        '
        Me.cbbchungloai.DisplayMember = "Text"
        Me.cbbchungloai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchungloai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchungloai.FormattingEnabled = True
        Me.cbbchungloai.ItemHeight = 17
        Me.cbbchungloai.Location = New System.Drawing.Point(89, 387)
        Me.cbbchungloai.Name = "cbbchungloai"
        Me.cbbchungloai.Size = New System.Drawing.Size(121, 23)
        Me.cbbchungloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchungloai.TabIndex = 10
        '
        'cbbtheloai
        '
        Me.cbbtheloai.DisplayMember = "Text"
        Me.cbbtheloai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbtheloai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbtheloai.FormattingEnabled = True
        Me.cbbtheloai.ItemHeight = 17
        Me.cbbtheloai.Location = New System.Drawing.Point(89, 418)
        Me.cbbtheloai.Name = "cbbtheloai"
        Me.cbbtheloai.Size = New System.Drawing.Size(121, 23)
        Me.cbbtheloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbtheloai.TabIndex = 11
        '
        'GroupPanel6
        '
        Me.GroupPanel6.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.cbngonngu)
        Me.GroupPanel6.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel6.Controls.Add(Me.btnin)
        Me.GroupPanel6.Controls.Add(Me.txtsoban)
        Me.GroupPanel6.Controls.Add(Me.LabelX11)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel6.DrawTitleBox = False
        Me.GroupPanel6.Location = New System.Drawing.Point(0, 480)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(567, 56)
        '
        '
        '
        Me.GroupPanel6.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 159
        '
        'cbngonngu
        '
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbngonngu.FormattingEnabled = True
        Me.cbngonngu.ItemHeight = 17
        Me.cbngonngu.Location = New System.Drawing.Point(286, 20)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(121, 23)
        Me.cbngonngu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbngonngu.TabIndex = 158
        Me.cbngonngu.WatermarkText = "Mẫu hóa đơn"
        '
        'ckxemtruoc
        '
        Me.ckxemtruoc.AutoSize = True
        '
        '
        '
        Me.ckxemtruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckxemtruoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckxemtruoc.Location = New System.Drawing.Point(11, 22)
        Me.ckxemtruoc.Name = "ckxemtruoc"
        Me.ckxemtruoc.Size = New System.Drawing.Size(131, 19)
        Me.ckxemtruoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckxemtruoc.TabIndex = 153
        Me.ckxemtruoc.Text = "Xem trước khi in"
        '
        'btnin
        '
        Me.btnin.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnin.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnin.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnin.Image = My.Resources.Resources.save
        Me.btnin.Location = New System.Drawing.Point(427, 10)
        Me.btnin.Name = "btnin"
        Me.btnin.Size = New System.Drawing.Size(106, 36)
        Me.btnin.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnin.TabIndex = 157
        Me.btnin.Text = "In hóa đơn"
        '
        'txtsoban
        '
        '
        '
        '
        Me.txtsoban.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsoban.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsoban.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsoban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsoban.Location = New System.Drawing.Point(219, 20)
        Me.txtsoban.Name = "txtsoban"
        Me.txtsoban.ShowUpDown = True
        Me.txtsoban.Size = New System.Drawing.Size(49, 23)
        Me.txtsoban.TabIndex = 155
        Me.txtsoban.Value = 1
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(163, 22)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(50, 19)
        Me.LabelX11.TabIndex = 154
        Me.LabelX11.Text = "Số bản"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 361)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(71, 19)
        Me.LabelX1.TabIndex = 160
        Me.LabelX1.Text = "Lần Order"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(7, 388)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 19)
        Me.LabelX2.TabIndex = 161
        Me.LabelX2.Text = "Chủng loại"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(25, 419)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(57, 19)
        Me.LabelX3.TabIndex = 162
        Me.LabelX3.Text = "Thể loại"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frminorder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(567, 536)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.GroupPanel6)
        Me.Controls.Add(Me.cbbtheloai)
        Me.Controls.Add(Me.cbbchungloai)
        Me.Controls.Add(Me.cbchonsoluong)
        Me.Controls.Add(Me.cbprint)
        Me.Controls.Add(Me.dgv_ban_hang)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "In Order"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel6.PerformLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgv_ban_hang As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents cbprint As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbchonsoluong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbbchungloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbbtheloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbngonngu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ckxemtruoc As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnin As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtsoban As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX

End Class
