<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmnhomkhach
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmnhomkhach))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbmagiamgia = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtmanhomkhach = New DevComponents.Editors.IntegerInput()
        Me.txttenhomkhach = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvnhomkhach = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupPanel1.SuspendLayout
        CType(Me.txtmanhomkhach,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupPanel2.SuspendLayout
        CType(Me.dgvnhomkhach,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.cbbmagiamgia)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.txtmanhomkhach)
        Me.GroupPanel1.Controls.Add(Me.txttenhomkhach)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.btnluu)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel1.DrawTitleBox = false
        Me.GroupPanel1.Location = New System.Drawing.Point(338, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(228, 373)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 17
        '
        'cbbmagiamgia
        '
        Me.cbbmagiamgia.DisplayMember = "Text"
        Me.cbbmagiamgia.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmagiamgia.FormattingEnabled = true
        Me.cbbmagiamgia.ItemHeight = 17
        Me.cbbmagiamgia.Location = New System.Drawing.Point(43, 253)
        Me.cbbmagiamgia.Name = "cbbmagiamgia"
        Me.cbbmagiamgia.Size = New System.Drawing.Size(156, 23)
        Me.cbbmagiamgia.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmagiamgia.TabIndex = 200
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = true
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.LabelX4.Location = New System.Drawing.Point(19, 228)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(82, 19)
        Me.LabelX4.TabIndex = 138
        Me.LabelX4.Text = "Mã giảm giá"
        '
        'txtmanhomkhach
        '
        '
        '
        '
        Me.txtmanhomkhach.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtmanhomkhach.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmanhomkhach.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtmanhomkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.txtmanhomkhach.InputMouseWheelEnabled = false
        Me.txtmanhomkhach.Location = New System.Drawing.Point(43, 97)
        Me.txtmanhomkhach.MinValue = 1
        Me.txtmanhomkhach.MouseWheelValueChangeEnabled = false
        Me.txtmanhomkhach.Name = "txtmanhomkhach"
        Me.txtmanhomkhach.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmanhomkhach.ShowUpDown = true
        Me.txtmanhomkhach.Size = New System.Drawing.Size(156, 23)
        Me.txtmanhomkhach.TabIndex = 86
        Me.txtmanhomkhach.Value = 1
        Me.txtmanhomkhach.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'txttenhomkhach
        '
        '
        '
        '
        Me.txttenhomkhach.Border.Class = "TextBoxBorder"
        Me.txttenhomkhach.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttenhomkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.txttenhomkhach.Location = New System.Drawing.Point(43, 181)
        Me.txttenhomkhach.Name = "txttenhomkhach"
        Me.txttenhomkhach.Size = New System.Drawing.Size(156, 23)
        Me.txttenhomkhach.TabIndex = 85
        Me.txttenhomkhach.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = true
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.LabelX2.Location = New System.Drawing.Point(19, 145)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(115, 19)
        Me.LabelX2.TabIndex = 12
        Me.LabelX2.Text = "Tên nhóm khách"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = true
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.LabelX1.Location = New System.Drawing.Point(19, 62)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(110, 19)
        Me.LabelX1.TabIndex = 11
        Me.LabelX1.Text = "Mã nhóm khách"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(19, 293)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(101, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 3
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(126, 293)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 2
        Me.btnthoat.Text = "Thoát"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.dgvnhomkhach)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.DrawTitleBox = false
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(338, 373)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 18
        '
        'dgvnhomkhach
        '
        Me.dgvnhomkhach.AllowUserToAddRows = false
        Me.dgvnhomkhach.AllowUserToDeleteRows = false
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.dgvnhomkhach.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvnhomkhach.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvnhomkhach.BackgroundColor = System.Drawing.Color.White
        Me.dgvnhomkhach.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvnhomkhach.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvnhomkhach.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvnhomkhach.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvnhomkhach.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvnhomkhach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvnhomkhach.GridColor = System.Drawing.Color.FromArgb(CType(CType(208,Byte),Integer), CType(CType(215,Byte),Integer), CType(CType(229,Byte),Integer))
        Me.dgvnhomkhach.Location = New System.Drawing.Point(0, 0)
        Me.dgvnhomkhach.MultiSelect = false
        Me.dgvnhomkhach.Name = "dgvnhomkhach"
        Me.dgvnhomkhach.ReadOnly = true
        Me.dgvnhomkhach.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.dgvnhomkhach.RowTemplate.Height = 30
        Me.dgvnhomkhach.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvnhomkhach.Size = New System.Drawing.Size(336, 371)
        Me.dgvnhomkhach.TabIndex = 18
        '
        'xoa
        '
        Me.xoa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xoa.FillWeight = 30!
        Me.xoa.Frozen = true
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = My.Resources.Resources.Delete1
        Me.xoa.Name = "xoa"
        Me.xoa.ReadOnly = true
        Me.xoa.Width = 60
        '
        'frmnhomkhach
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194,Byte),Integer), CType(CType(217,Byte),Integer), CType(CType(247,Byte),Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(566, 373)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = true
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "frmnhomkhach"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QL nhóm khách"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel1.ResumeLayout(false)
        Me.GroupPanel1.PerformLayout
        CType(Me.txtmanhomkhach,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupPanel2.ResumeLayout(false)
        CType(Me.dgvnhomkhach,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtmanhomkhach As DevComponents.Editors.IntegerInput
    Friend WithEvents txttenhomkhach As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgvnhomkhach As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents xoa As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbmagiamgia As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
