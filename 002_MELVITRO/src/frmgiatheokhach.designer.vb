<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgiatheokhach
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmgiatheokhach))
        Me.cbbmaloaiphong1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cbbmaloaiphong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnchonncc = New DevComponents.DotNetBar.ButtonX()
        Me.cbbmagia = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.dgvloaiphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.cbbmaloaiphong1dgv = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.cbmagiadgv = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.cbmaloaiphong2 = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbbmaloaiphong1
        '
        Me.cbbmaloaiphong1.DisplayMember = "Text"
        Me.cbbmaloaiphong1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaloaiphong1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaloaiphong1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaloaiphong1.FormattingEnabled = True
        Me.cbbmaloaiphong1.ItemHeight = 17
        Me.cbbmaloaiphong1.Location = New System.Drawing.Point(13, 3)
        Me.cbbmaloaiphong1.Name = "cbbmaloaiphong1"
        Me.cbbmaloaiphong1.Size = New System.Drawing.Size(199, 23)
        Me.cbbmaloaiphong1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaloaiphong1.TabIndex = 132
        Me.cbbmaloaiphong1.WatermarkText = "Chọn loại phòng"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(11, 86)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(165, 19)
        Me.LabelX1.TabIndex = 131
        Me.LabelX1.Text = "Tính giá theo loại phòng"
        '
        'cbbmaloaiphong2
        '
        Me.cbbmaloaiphong2.DisplayMember = "Text"
        Me.cbbmaloaiphong2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaloaiphong2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaloaiphong2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaloaiphong2.FormattingEnabled = True
        Me.cbbmaloaiphong2.ItemHeight = 17
        Me.cbbmaloaiphong2.Location = New System.Drawing.Point(13, 111)
        Me.cbbmaloaiphong2.Name = "cbbmaloaiphong2"
        Me.cbbmaloaiphong2.Size = New System.Drawing.Size(200, 23)
        Me.cbbmaloaiphong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaloaiphong2.TabIndex = 133
        Me.cbbmaloaiphong2.WatermarkText = "Chọn loại phòng"
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(13, 32)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(115, 19)
        Me.LabelX2.TabIndex = 137
        Me.LabelX2.Text = "Khi khách hàng "
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewImageColumn1.FillWeight = 30.0!
        Me.DataGridViewImageColumn1.Frozen = True
        Me.DataGridViewImageColumn1.HeaderText = "Xóa"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 60
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.btnchonncc)
        Me.GroupPanel3.Controls.Add(Me.cbbmagia)
        Me.GroupPanel3.Controls.Add(Me.cbbmaloaiphong1)
        Me.GroupPanel3.Controls.Add(Me.LabelX1)
        Me.GroupPanel3.Controls.Add(Me.btnluu)
        Me.GroupPanel3.Controls.Add(Me.cbbmaloaiphong2)
        Me.GroupPanel3.Controls.Add(Me.btnthoat)
        Me.GroupPanel3.Controls.Add(Me.LabelX2)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel3.DrawTitleBox = False
        Me.GroupPanel3.Location = New System.Drawing.Point(397, 0)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(225, 266)
        '
        '
        '
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 141
        Me.GroupPanel3.Text = "Thời điểm"
        '
        'btnchonncc
        '
        Me.btnchonncc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnchonncc.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnchonncc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnchonncc.Image = My.Resources.Resources.add
        Me.btnchonncc.Location = New System.Drawing.Point(186, 57)
        Me.btnchonncc.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnchonncc.Name = "btnchonncc"
        Me.btnchonncc.Size = New System.Drawing.Size(27, 23)
        Me.btnchonncc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnchonncc.TabIndex = 192
        Me.btnchonncc.Tooltip = "Chọn nhà cung cấp"
        '
        'cbbmagia
        '
        Me.cbbmagia.DisplayMember = "Text"
        Me.cbbmagia.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmagia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmagia.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmagia.FormattingEnabled = True
        Me.cbbmagia.ItemHeight = 17
        Me.cbbmagia.Location = New System.Drawing.Point(13, 57)
        Me.cbbmagia.Name = "cbbmagia"
        Me.cbbmagia.Size = New System.Drawing.Size(160, 23)
        Me.cbbmagia.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmagia.TabIndex = 140
        Me.cbbmagia.WatermarkText = "Khách ở"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(13, 156)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(101, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 139
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(120, 156)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 138
        Me.btnthoat.Text = "Thoát"
        '
        'dgvloaiphong
        '
        Me.dgvloaiphong.AllowUserToAddRows = False
        Me.dgvloaiphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvloaiphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvloaiphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvloaiphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvloaiphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvloaiphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvloaiphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvloaiphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.cbbmaloaiphong1dgv, Me.cbmagiadgv, Me.cbmaloaiphong2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvloaiphong.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvloaiphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvloaiphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvloaiphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvloaiphong.MultiSelect = False
        Me.dgvloaiphong.Name = "dgvloaiphong"
        Me.dgvloaiphong.ReadOnly = True
        Me.dgvloaiphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvloaiphong.RowTemplate.Height = 30
        Me.dgvloaiphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvloaiphong.Size = New System.Drawing.Size(397, 266)
        Me.dgvloaiphong.TabIndex = 142
        '
        'xoa
        '
        Me.xoa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xoa.FillWeight = 30.0!
        Me.xoa.Frozen = True
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.ReadOnly = True
        Me.xoa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xoa.Text = Nothing
        Me.xoa.Width = 60
        '
        'cbbmaloaiphong1dgv
        '
        Me.cbbmaloaiphong1dgv.DropDownHeight = 106
        Me.cbbmaloaiphong1dgv.DropDownWidth = 121
        Me.cbbmaloaiphong1dgv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbbmaloaiphong1dgv.HeaderText = "Loại phòng 1"
        Me.cbbmaloaiphong1dgv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbbmaloaiphong1dgv.IntegralHeight = False
        Me.cbbmaloaiphong1dgv.ItemHeight = 15
        Me.cbbmaloaiphong1dgv.Name = "cbbmaloaiphong1dgv"
        Me.cbbmaloaiphong1dgv.ReadOnly = True
        Me.cbbmaloaiphong1dgv.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'cbmagiadgv
        '
        Me.cbmagiadgv.DropDownHeight = 106
        Me.cbmagiadgv.DropDownWidth = 121
        Me.cbmagiadgv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbmagiadgv.HeaderText = "Khi khách"
        Me.cbmagiadgv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbmagiadgv.IntegralHeight = False
        Me.cbmagiadgv.ItemHeight = 15
        Me.cbmagiadgv.Name = "cbmagiadgv"
        Me.cbmagiadgv.ReadOnly = True
        Me.cbmagiadgv.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'cbmaloaiphong2
        '
        Me.cbmaloaiphong2.DropDownHeight = 106
        Me.cbmaloaiphong2.DropDownWidth = 121
        Me.cbmaloaiphong2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbmaloaiphong2.HeaderText = "Tính giá theo loại phòng"
        Me.cbmaloaiphong2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbmaloaiphong2.IntegralHeight = False
        Me.cbmaloaiphong2.ItemHeight = 15
        Me.cbmaloaiphong2.Name = "cbmaloaiphong2"
        Me.cbmaloaiphong2.ReadOnly = True
        Me.cbmaloaiphong2.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'frmgiatheokhach
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(622, 266)
        Me.Controls.Add(Me.dgvloaiphong)
        Me.Controls.Add(Me.GroupPanel3)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmgiatheokhach"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giá thời điểm"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbbmaloaiphong1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbmaloaiphong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgvloaiphong As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbmagia As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnchonncc As DevComponents.DotNetBar.ButtonX
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents cbbmaloaiphong1dgv As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents cbmagiadgv As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents cbmaloaiphong2 As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
End Class
