Partial Class frmtradoan
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtradoan))
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbtendoan = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.txtghichu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnintamtinh = New DevComponents.DotNetBar.ButtonX()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckinhoadon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.cbtatca = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel17 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btntraphong = New DevComponents.DotNetBar.ButtonX()
        Me.btnthanhtoansau = New DevComponents.DotNetBar.ButtonItem()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel13 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.txtthanhtoan = New DevComponents.Editors.IntegerInput()
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.grpdoandat = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtdoandat = New DevComponents.Editors.IntegerInput()
        Me.grpcongno = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbcongno = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtcongno = New DevComponents.Editors.IntegerInput()
        Me.grpdattruoc = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtdattruoc = New DevComponents.Editors.IntegerInput()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.grp2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txttongtien = New DevComponents.Editors.IntegerInput()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel12 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtgiamtru = New DevComponents.Editors.IntegerInput()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel11 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtphuthu = New DevComponents.Editors.IntegerInput()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.grpchuyenphong = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtchuyenphong = New DevComponents.Editors.IntegerInput()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.grpvat = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbvattongtien = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtvat = New DevComponents.Editors.DoubleInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbvattienphong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txttienphong = New DevComponents.Editors.IntegerInput()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbvatdichvu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.txtdichvu = New DevComponents.Editors.IntegerInput()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ma_thue_phong = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.maphong = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.chon = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.tenphong = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.tienphong = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.tiendichvu = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.tienchuyenphong = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.tienphuthu = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.tiengiamtru = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.dattruoc = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.nvthu = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.ghichu = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.congno = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.sothe = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.thaotac = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.nhanphong = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.tenloaiphong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.trangthai = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.battatdien = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel7.SuspendLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel6.SuspendLayout()
        Me.GroupPanel17.SuspendLayout()
        Me.GroupPanel13.SuspendLayout()
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpdoandat.SuspendLayout()
        CType(Me.txtdoandat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpcongno.SuspendLayout()
        CType(Me.txtcongno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpdattruoc.SuspendLayout()
        CType(Me.txtdattruoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp2.SuspendLayout()
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel12.SuspendLayout()
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel11.SuspendLayout()
        CType(Me.txtphuthu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpchuyenphong.SuspendLayout()
        CType(Me.txtchuyenphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpvat.SuspendLayout()
        CType(Me.txtvat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel5.SuspendLayout()
        CType(Me.txttienphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel8.SuspendLayout()
        CType(Me.txtdichvu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'GroupPanel3
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel3.Location = New System.Drawing.Point(490, 0)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(864, 754)
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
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
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 69
        Me.GroupPanel3.Text = "GroupPanel3"
        Me.GroupPanel3.Visible = False
        'GroupPanel4
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.cbtendoan)
        Me.GroupPanel4.Controls.Add(Me.LabelX10)
        Me.GroupPanel4.Controls.Add(Me.txtghichu)
        Me.GroupPanel4.Controls.Add(Me.LabelX3)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel4.DrawTitleBox = False
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(490, 104)
        Me.GroupPanel4.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 70
        Me.GroupPanel4.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'cbtendoan
        Me.cbtendoan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbtendoan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbtendoan.DisplayMember = "Text"
        Me.cbtendoan.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtendoan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtendoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtendoan.FormattingEnabled = True
        Me.cbtendoan.ItemHeight = 17
        Me.cbtendoan.Location = New System.Drawing.Point(141, 11)
        Me.cbtendoan.Name = "cbtendoan"
        Me.cbtendoan.Size = New System.Drawing.Size(157, 23)
        Me.cbtendoan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtendoan.TabIndex = 194
        Me.cbtendoan.WatermarkText = "Nhập tên đoàn"
        'LabelX10
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(34, 11)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(101, 19)
        Me.LabelX10.TabIndex = 193
        Me.LabelX10.Text = "Tên đoàn"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        'txtghichu
        Me.txtghichu.BackColor = System.Drawing.Color.White
        Me.txtghichu.Border.Class = "TextBoxBorder"
        Me.txtghichu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtghichu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtghichu.Location = New System.Drawing.Point(141, 41)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(340, 59)
        Me.txtghichu.TabIndex = 14
        'LabelX3
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(34, 41)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(99, 19)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "Ghi chú"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        'GroupPanel1
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.GroupPanel7)
        Me.GroupPanel1.Controls.Add(Me.tb)
        Me.GroupPanel1.Controls.Add(Me.cbtatca)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel6)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 393)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(490, 361)
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 72
        'GroupPanel7
        Me.GroupPanel7.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.btnintamtinh)
        Me.GroupPanel7.Controls.Add(Me.cbngonngu)
        Me.GroupPanel7.Controls.Add(Me.txtsoban)
        Me.GroupPanel7.Controls.Add(Me.LabelX11)
        Me.GroupPanel7.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel7.Controls.Add(Me.ckinhoadon)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel7.DrawTitleBox = False
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 90)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(201, 270)
        Me.GroupPanel7.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTopWidth = 1
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.TabIndex = 197
        Me.GroupPanel7.Text = "Thiết lập in hóa đơn"
        Me.GroupPanel7.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'btnintamtinh
        Me.btnintamtinh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnintamtinh.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnintamtinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnintamtinh.Image = My.Resources.Resources.inhoadon
        Me.btnintamtinh.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnintamtinh.Location = New System.Drawing.Point(11, 208)
        Me.btnintamtinh.Name = "btnintamtinh"
        Me.btnintamtinh.Size = New System.Drawing.Size(123, 36)
        Me.btnintamtinh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnintamtinh.SubItemsExpandWidth = 24
        Me.btnintamtinh.TabIndex = 160
        Me.btnintamtinh.Text = "In tạm tính"
        'cbngonngu
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbngonngu.FormattingEnabled = True
        Me.cbngonngu.ItemHeight = 17
        Me.cbngonngu.Location = New System.Drawing.Point(10, 56)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(112, 23)
        Me.cbngonngu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbngonngu.TabIndex = 159
        Me.cbngonngu.WatermarkText = "Mẫu hóa đơn"
        'txtsoban
        Me.txtsoban.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsoban.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsoban.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsoban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsoban.Location = New System.Drawing.Point(73, 85)
        Me.txtsoban.Name = "txtsoban"
        Me.txtsoban.ShowUpDown = True
        Me.txtsoban.Size = New System.Drawing.Size(49, 23)
        Me.txtsoban.TabIndex = 151
        Me.txtsoban.Value = 1
        'LabelX11
        Me.LabelX11.AutoSize = True
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(10, 85)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(50, 19)
        Me.LabelX11.TabIndex = 150
        Me.LabelX11.Text = "Số bản"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        'ckxemtruoc
        Me.ckxemtruoc.AutoSize = True
        Me.ckxemtruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckxemtruoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckxemtruoc.Location = New System.Drawing.Point(10, 31)
        Me.ckxemtruoc.Name = "ckxemtruoc"
        Me.ckxemtruoc.Size = New System.Drawing.Size(131, 19)
        Me.ckxemtruoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckxemtruoc.TabIndex = 149
        Me.ckxemtruoc.Text = "Xem trước khi in"
        'ckinhoadon
        Me.ckinhoadon.AutoSize = True
        Me.ckinhoadon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckinhoadon.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckinhoadon.Location = New System.Drawing.Point(10, 9)
        Me.ckinhoadon.Name = "ckinhoadon"
        Me.ckinhoadon.Size = New System.Drawing.Size(94, 19)
        Me.ckinhoadon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckinhoadon.TabIndex = 148
        Me.ckinhoadon.Text = "In hóa đơn"
        'tb
        Me.tb.BackColor = System.Drawing.Color.Transparent
        Me.tb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tb.Dock = System.Windows.Forms.DockStyle.Top
        Me.tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.tb.ForeColor = System.Drawing.Color.Red
        Me.tb.Location = New System.Drawing.Point(0, 27)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(201, 63)
        Me.tb.TabIndex = 196
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        Me.tb.WordWrap = True
        'cbtatca
        Me.cbtatca.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cbtatca.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbtatca.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtatca.Location = New System.Drawing.Point(0, 0)
        Me.cbtatca.Margin = New System.Windows.Forms.Padding(10)
        Me.cbtatca.Name = "cbtatca"
        Me.cbtatca.Size = New System.Drawing.Size(201, 27)
        Me.cbtatca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtatca.TabIndex = 191
        Me.cbtatca.Text = "Chọn tất cả"
        'GroupPanel6
        Me.GroupPanel6.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.GroupPanel17)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel13)
        Me.GroupPanel6.Controls.Add(Me.grpdoandat)
        Me.GroupPanel6.Controls.Add(Me.grpcongno)
        Me.GroupPanel6.Controls.Add(Me.grpdattruoc)
        Me.GroupPanel6.Controls.Add(Me.grp2)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel12)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel11)
        Me.GroupPanel6.Controls.Add(Me.grpchuyenphong)
        Me.GroupPanel6.Controls.Add(Me.grpvat)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel8)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel6.DrawTitleBox = False
        Me.GroupPanel6.Location = New System.Drawing.Point(201, 0)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(287, 360)
        Me.GroupPanel6.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 188
        Me.GroupPanel6.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'GroupPanel17
        Me.GroupPanel17.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel17.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel17.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel17.Controls.Add(Me.btntraphong)
        Me.GroupPanel17.Controls.Add(Me.btnthoat)
        Me.GroupPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel17.DrawTitleBox = False
        Me.GroupPanel17.Location = New System.Drawing.Point(0, 308)
        Me.GroupPanel17.Name = "GroupPanel17"
        Me.GroupPanel17.Size = New System.Drawing.Size(286, 52)
        Me.GroupPanel17.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel17.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel17.Style.BorderBottomWidth = 1
        Me.GroupPanel17.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel17.Style.BorderLeftWidth = 1
        Me.GroupPanel17.Style.BorderRightWidth = 1
        Me.GroupPanel17.Style.BorderTopWidth = 1
        Me.GroupPanel17.Style.CornerDiameter = 4
        Me.GroupPanel17.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel17.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel17.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel17.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel17.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel17.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel17.TabIndex = 198
        Me.GroupPanel17.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'btntraphong
        Me.btntraphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btntraphong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btntraphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btntraphong.Image = My.Resources.Resources.save
        Me.btntraphong.Location = New System.Drawing.Point(11, 6)
        Me.btntraphong.Name = "btntraphong"
        Me.btntraphong.Size = New System.Drawing.Size(141, 36)
        Me.btntraphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btntraphong.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnthanhtoansau})
        Me.btntraphong.SubItemsExpandWidth = 24
        Me.btntraphong.TabIndex = 148
        Me.btntraphong.Text = "Thanh toán"
        'btnthanhtoansau
        Me.btnthanhtoansau.GlobalItem = False
        Me.btnthanhtoansau.Image = My.Resources.Resources.save
        Me.btnthanhtoansau.Name = "btnthanhtoansau"
        Me.btnthanhtoansau.Text = "Thanh toán sau"
        'btnthoat
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(169, 6)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(96, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 147
        Me.btnthoat.Text = "Thoát"
        'GroupPanel13
        Me.GroupPanel13.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel13.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel13.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel13.Controls.Add(Me.LabelX18)
        Me.GroupPanel13.Controls.Add(Me.txtthanhtoan)
        Me.GroupPanel13.Controls.Add(Me.cbbngoaite)
        Me.GroupPanel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel13.DrawTitleBox = False
        Me.GroupPanel13.Location = New System.Drawing.Point(0, 280)
        Me.GroupPanel13.Name = "GroupPanel13"
        Me.GroupPanel13.Size = New System.Drawing.Size(286, 28)
        Me.GroupPanel13.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel13.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel13.Style.BorderBottomWidth = 1
        Me.GroupPanel13.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel13.Style.BorderLeftWidth = 1
        Me.GroupPanel13.Style.BorderRightWidth = 1
        Me.GroupPanel13.Style.BorderTopWidth = 1
        Me.GroupPanel13.Style.CornerDiameter = 4
        Me.GroupPanel13.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel13.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel13.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel13.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel13.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel13.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel13.TabIndex = 196
        Me.GroupPanel13.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'LabelX18
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(5, 5)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(132, 19)
        Me.LabelX18.TabIndex = 145
        Me.LabelX18.Text = "Khách thanh toán"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        'txtthanhtoan
        Me.txtthanhtoan.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtthanhtoan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthanhtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthanhtoan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthanhtoan.DisplayFormat = "#,### đ"
        Me.txtthanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthanhtoan.ForeColor = System.Drawing.Color.Red
        Me.txtthanhtoan.Increment = 3
        Me.txtthanhtoan.InputMouseWheelEnabled = False
        Me.txtthanhtoan.IsInputReadOnly = True
        Me.txtthanhtoan.Location = New System.Drawing.Point(143, 2)
        Me.txtthanhtoan.MouseWheelValueChangeEnabled = False
        Me.txtthanhtoan.Name = "txtthanhtoan"
        Me.txtthanhtoan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtthanhtoan.Size = New System.Drawing.Size(76, 24)
        Me.txtthanhtoan.TabIndex = 136
        Me.txtthanhtoan.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtthanhtoan.WatermarkText = "đ"
        'cbbngoaite
        Me.cbbngoaite.DisplayMember = "Text"
        Me.cbbngoaite.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbngoaite.DropDownHeight = 53
        Me.cbbngoaite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbngoaite.DropDownWidth = 11
        Me.cbbngoaite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbngoaite.FormattingEnabled = True
        Me.cbbngoaite.IntegralHeight = False
        Me.cbbngoaite.ItemHeight = 17
        Me.cbbngoaite.Location = New System.Drawing.Point(225, 2)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.PopupCloseButtonVisible = False
        Me.cbbngoaite.PreservePopupSize = False
        Me.cbbngoaite.PreventEnterBeep = True
        Me.cbbngoaite.Size = New System.Drawing.Size(53, 23)
        Me.cbbngoaite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbngoaite.TabIndex = 154
        'grpdoandat
        Me.grpdoandat.BackColor = System.Drawing.Color.Transparent
        Me.grpdoandat.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpdoandat.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpdoandat.Controls.Add(Me.LabelX1)
        Me.grpdoandat.Controls.Add(Me.txtdoandat)
        Me.grpdoandat.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpdoandat.DrawTitleBox = False
        Me.grpdoandat.Location = New System.Drawing.Point(0, 252)
        Me.grpdoandat.Name = "grpdoandat"
        Me.grpdoandat.Size = New System.Drawing.Size(286, 28)
        Me.grpdoandat.Style.BackColor = System.Drawing.Color.Transparent
        Me.grpdoandat.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grpdoandat.Style.BorderBottomWidth = 1
        Me.grpdoandat.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpdoandat.Style.BorderLeftWidth = 1
        Me.grpdoandat.Style.BorderRightWidth = 1
        Me.grpdoandat.Style.BorderTopWidth = 1
        Me.grpdoandat.Style.CornerDiameter = 4
        Me.grpdoandat.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpdoandat.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpdoandat.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpdoandat.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpdoandat.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpdoandat.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpdoandat.TabIndex = 195
        Me.grpdoandat.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'LabelX1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(11, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(123, 19)
        Me.LabelX1.TabIndex = 156
        Me.LabelX1.Text = "Đoàn đặt"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        'txtdoandat
        Me.txtdoandat.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtdoandat.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdoandat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdoandat.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdoandat.DisplayFormat = "#,### đ"
        Me.txtdoandat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdoandat.Increment = 3
        Me.txtdoandat.InputMouseWheelEnabled = False
        Me.txtdoandat.IsInputReadOnly = True
        Me.txtdoandat.Location = New System.Drawing.Point(143, 2)
        Me.txtdoandat.MouseWheelValueChangeEnabled = False
        Me.txtdoandat.Name = "txtdoandat"
        Me.txtdoandat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdoandat.Size = New System.Drawing.Size(135, 23)
        Me.txtdoandat.TabIndex = 155
        Me.txtdoandat.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtdoandat.WatermarkText = "đ"
        'grpcongno
        Me.grpcongno.BackColor = System.Drawing.Color.Transparent
        Me.grpcongno.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpcongno.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpcongno.Controls.Add(Me.ckbcongno)
        Me.grpcongno.Controls.Add(Me.txtcongno)
        Me.grpcongno.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpcongno.DrawTitleBox = False
        Me.grpcongno.Location = New System.Drawing.Point(0, 224)
        Me.grpcongno.Name = "grpcongno"
        Me.grpcongno.Size = New System.Drawing.Size(286, 28)
        Me.grpcongno.Style.BackColor = System.Drawing.Color.Transparent
        Me.grpcongno.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grpcongno.Style.BorderBottomWidth = 1
        Me.grpcongno.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpcongno.Style.BorderLeftWidth = 1
        Me.grpcongno.Style.BorderRightWidth = 1
        Me.grpcongno.Style.BorderTopWidth = 1
        Me.grpcongno.Style.CornerDiameter = 4
        Me.grpcongno.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpcongno.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpcongno.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpcongno.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpcongno.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpcongno.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpcongno.TabIndex = 194
        Me.grpcongno.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'ckbcongno
        Me.ckbcongno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbcongno.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbcongno.Location = New System.Drawing.Point(6, 5)
        Me.ckbcongno.Name = "ckbcongno"
        Me.ckbcongno.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbcongno.Size = New System.Drawing.Size(124, 19)
        Me.ckbcongno.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbcongno.TabIndex = 153
        Me.ckbcongno.Text = "Công nợ "
        'txtcongno
        Me.txtcongno.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtcongno.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtcongno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtcongno.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtcongno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtcongno.DisplayFormat = "#,### đ"
        Me.txtcongno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtcongno.ForeColor = System.Drawing.Color.Blue
        Me.txtcongno.Increment = 3
        Me.txtcongno.InputMouseWheelEnabled = False
        Me.txtcongno.IsInputReadOnly = True
        Me.txtcongno.Location = New System.Drawing.Point(143, 3)
        Me.txtcongno.MouseWheelValueChangeEnabled = False
        Me.txtcongno.Name = "txtcongno"
        Me.txtcongno.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtcongno.Size = New System.Drawing.Size(135, 23)
        Me.txtcongno.TabIndex = 152
        Me.txtcongno.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtcongno.WatermarkText = "đ"
        'grpdattruoc
        Me.grpdattruoc.BackColor = System.Drawing.Color.Transparent
        Me.grpdattruoc.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpdattruoc.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpdattruoc.Controls.Add(Me.txtdattruoc)
        Me.grpdattruoc.Controls.Add(Me.LabelX17)
        Me.grpdattruoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpdattruoc.DrawTitleBox = False
        Me.grpdattruoc.Location = New System.Drawing.Point(0, 196)
        Me.grpdattruoc.Name = "grpdattruoc"
        Me.grpdattruoc.Size = New System.Drawing.Size(286, 28)
        Me.grpdattruoc.Style.BackColor = System.Drawing.Color.Transparent
        Me.grpdattruoc.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grpdattruoc.Style.BorderBottomWidth = 1
        Me.grpdattruoc.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpdattruoc.Style.BorderLeftWidth = 1
        Me.grpdattruoc.Style.BorderRightWidth = 1
        Me.grpdattruoc.Style.BorderTopWidth = 1
        Me.grpdattruoc.Style.CornerDiameter = 4
        Me.grpdattruoc.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpdattruoc.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpdattruoc.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpdattruoc.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpdattruoc.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpdattruoc.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpdattruoc.TabIndex = 193
        Me.grpdattruoc.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'txtdattruoc
        Me.txtdattruoc.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtdattruoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdattruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdattruoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdattruoc.DisplayFormat = "#,### đ"
        Me.txtdattruoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdattruoc.Increment = 3
        Me.txtdattruoc.InputMouseWheelEnabled = False
        Me.txtdattruoc.IsInputReadOnly = True
        Me.txtdattruoc.Location = New System.Drawing.Point(143, 3)
        Me.txtdattruoc.MouseWheelValueChangeEnabled = False
        Me.txtdattruoc.Name = "txtdattruoc"
        Me.txtdattruoc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdattruoc.Size = New System.Drawing.Size(135, 23)
        Me.txtdattruoc.TabIndex = 135
        Me.txtdattruoc.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtdattruoc.WatermarkText = "đ"
        'LabelX17
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(5, 6)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(128, 19)
        Me.LabelX17.TabIndex = 144
        Me.LabelX17.Text = "Đã đặt trước"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        'grp2
        Me.grp2.BackColor = System.Drawing.Color.Transparent
        Me.grp2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grp2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grp2.Controls.Add(Me.txttongtien)
        Me.grp2.Controls.Add(Me.LabelX16)
        Me.grp2.Dock = System.Windows.Forms.DockStyle.Top
        Me.grp2.DrawTitleBox = False
        Me.grp2.Location = New System.Drawing.Point(0, 168)
        Me.grp2.Name = "grp2"
        Me.grp2.Size = New System.Drawing.Size(286, 28)
        Me.grp2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grp2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grp2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grp2.TabIndex = 192
        Me.grp2.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'txttongtien
        Me.txttongtien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttongtien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttongtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttongtien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttongtien.DisplayFormat = "#,### đ"
        Me.txttongtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttongtien.Increment = 3
        Me.txttongtien.InputMouseWheelEnabled = False
        Me.txttongtien.IsInputReadOnly = True
        Me.txttongtien.Location = New System.Drawing.Point(143, 3)
        Me.txttongtien.MouseWheelValueChangeEnabled = False
        Me.txttongtien.Name = "txttongtien"
        Me.txttongtien.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttongtien.Size = New System.Drawing.Size(135, 23)
        Me.txttongtien.TabIndex = 134
        Me.txttongtien.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txttongtien.WatermarkText = "đ"
        'LabelX16
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(11, 5)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(122, 19)
        Me.LabelX16.TabIndex = 143
        Me.LabelX16.Text = "Tổng tiền"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        'GroupPanel12
        Me.GroupPanel12.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel12.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel12.Controls.Add(Me.txtgiamtru)
        Me.GroupPanel12.Controls.Add(Me.LabelX15)
        Me.GroupPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel12.DrawTitleBox = False
        Me.GroupPanel12.Location = New System.Drawing.Point(0, 140)
        Me.GroupPanel12.Name = "GroupPanel12"
        Me.GroupPanel12.Size = New System.Drawing.Size(286, 28)
        Me.GroupPanel12.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel12.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel12.Style.BorderBottomWidth = 1
        Me.GroupPanel12.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel12.Style.BorderLeftWidth = 1
        Me.GroupPanel12.Style.BorderRightWidth = 1
        Me.GroupPanel12.Style.BorderTopWidth = 1
        Me.GroupPanel12.Style.CornerDiameter = 4
        Me.GroupPanel12.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel12.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel12.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel12.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel12.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel12.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel12.TabIndex = 191
        Me.GroupPanel12.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'txtgiamtru
        Me.txtgiamtru.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtgiamtru.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiamtru.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiamtru.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiamtru.DisplayFormat = "#,### đ"
        Me.txtgiamtru.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiamtru.Increment = 3
        Me.txtgiamtru.InputMouseWheelEnabled = False
        Me.txtgiamtru.Location = New System.Drawing.Point(143, 3)
        Me.txtgiamtru.MouseWheelValueChangeEnabled = False
        Me.txtgiamtru.Name = "txtgiamtru"
        Me.txtgiamtru.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtgiamtru.Size = New System.Drawing.Size(135, 23)
        Me.txtgiamtru.TabIndex = 133
        Me.txtgiamtru.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtgiamtru.WatermarkText = "đ"
        'LabelX15
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(7, 6)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(126, 19)
        Me.LabelX15.TabIndex = 142
        Me.LabelX15.Text = "Giảm trừ"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        'GroupPanel11
        Me.GroupPanel11.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel11.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel11.Controls.Add(Me.txtphuthu)
        Me.GroupPanel11.Controls.Add(Me.LabelX14)
        Me.GroupPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel11.DrawTitleBox = False
        Me.GroupPanel11.Location = New System.Drawing.Point(0, 112)
        Me.GroupPanel11.Name = "GroupPanel11"
        Me.GroupPanel11.Size = New System.Drawing.Size(286, 28)
        Me.GroupPanel11.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel11.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel11.Style.BorderBottomWidth = 1
        Me.GroupPanel11.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel11.Style.BorderLeftWidth = 1
        Me.GroupPanel11.Style.BorderRightWidth = 1
        Me.GroupPanel11.Style.BorderTopWidth = 1
        Me.GroupPanel11.Style.CornerDiameter = 4
        Me.GroupPanel11.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel11.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel11.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel11.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.TabIndex = 190
        Me.GroupPanel11.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'txtphuthu
        Me.txtphuthu.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtphuthu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtphuthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtphuthu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtphuthu.DisplayFormat = "#,### đ"
        Me.txtphuthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtphuthu.Increment = 3
        Me.txtphuthu.InputMouseWheelEnabled = False
        Me.txtphuthu.IsInputReadOnly = True
        Me.txtphuthu.Location = New System.Drawing.Point(143, 3)
        Me.txtphuthu.MouseWheelValueChangeEnabled = False
        Me.txtphuthu.Name = "txtphuthu"
        Me.txtphuthu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtphuthu.Size = New System.Drawing.Size(135, 23)
        Me.txtphuthu.TabIndex = 132
        Me.txtphuthu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtphuthu.WatermarkText = "đ"
        'LabelX14
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(11, 5)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(122, 19)
        Me.LabelX14.TabIndex = 141
        Me.LabelX14.Text = "Phụ thu"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        'grpchuyenphong
        Me.grpchuyenphong.BackColor = System.Drawing.Color.Transparent
        Me.grpchuyenphong.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpchuyenphong.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpchuyenphong.Controls.Add(Me.txtchuyenphong)
        Me.grpchuyenphong.Controls.Add(Me.LabelX13)
        Me.grpchuyenphong.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpchuyenphong.DrawTitleBox = False
        Me.grpchuyenphong.Location = New System.Drawing.Point(0, 84)
        Me.grpchuyenphong.Name = "grpchuyenphong"
        Me.grpchuyenphong.Size = New System.Drawing.Size(286, 28)
        Me.grpchuyenphong.Style.BackColor = System.Drawing.Color.Transparent
        Me.grpchuyenphong.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grpchuyenphong.Style.BorderBottomWidth = 1
        Me.grpchuyenphong.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpchuyenphong.Style.BorderLeftWidth = 1
        Me.grpchuyenphong.Style.BorderRightWidth = 1
        Me.grpchuyenphong.Style.BorderTopWidth = 1
        Me.grpchuyenphong.Style.CornerDiameter = 4
        Me.grpchuyenphong.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpchuyenphong.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpchuyenphong.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpchuyenphong.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpchuyenphong.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpchuyenphong.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpchuyenphong.TabIndex = 189
        Me.grpchuyenphong.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'txtchuyenphong
        Me.txtchuyenphong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtchuyenphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtchuyenphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtchuyenphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtchuyenphong.DisplayFormat = "#,### đ"
        Me.txtchuyenphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtchuyenphong.Increment = 3
        Me.txtchuyenphong.InputMouseWheelEnabled = False
        Me.txtchuyenphong.IsInputReadOnly = True
        Me.txtchuyenphong.Location = New System.Drawing.Point(143, 3)
        Me.txtchuyenphong.MouseWheelValueChangeEnabled = False
        Me.txtchuyenphong.Name = "txtchuyenphong"
        Me.txtchuyenphong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtchuyenphong.Size = New System.Drawing.Size(135, 23)
        Me.txtchuyenphong.TabIndex = 131
        Me.txtchuyenphong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtchuyenphong.WatermarkText = "đ"
        'LabelX13
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(8, 5)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(125, 19)
        Me.LabelX13.TabIndex = 140
        Me.LabelX13.Text = "Chuyển phòng"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        'grpvat
        Me.grpvat.BackColor = System.Drawing.Color.Transparent
        Me.grpvat.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpvat.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpvat.Controls.Add(Me.ckbvattongtien)
        Me.grpvat.Controls.Add(Me.txtvat)
        Me.grpvat.Controls.Add(Me.LabelX2)
        Me.grpvat.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpvat.DrawTitleBox = False
        Me.grpvat.Location = New System.Drawing.Point(0, 56)
        Me.grpvat.Name = "grpvat"
        Me.grpvat.Size = New System.Drawing.Size(286, 28)
        Me.grpvat.Style.BackColor = System.Drawing.Color.Transparent
        Me.grpvat.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grpvat.Style.BorderBottomWidth = 1
        Me.grpvat.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpvat.Style.BorderLeftWidth = 1
        Me.grpvat.Style.BorderRightWidth = 1
        Me.grpvat.Style.BorderTopWidth = 1
        Me.grpvat.Style.CornerDiameter = 4
        Me.grpvat.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpvat.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpvat.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpvat.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpvat.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpvat.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpvat.TabIndex = 188
        Me.grpvat.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'ckbvattongtien
        Me.ckbvattongtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbvattongtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbvattongtien.Location = New System.Drawing.Point(6, 6)
        Me.ckbvattongtien.Name = "ckbvattongtien"
        Me.ckbvattongtien.Size = New System.Drawing.Size(14, 19)
        Me.ckbvattongtien.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbvattongtien.TabIndex = 194
        'txtvat
        Me.txtvat.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtvat.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtvat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtvat.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtvat.DisplayFormat = "#,### đ"
        Me.txtvat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtvat.Increment = 1.0R
        Me.txtvat.IsInputReadOnly = True
        Me.txtvat.Location = New System.Drawing.Point(143, 2)
        Me.txtvat.Name = "txtvat"
        Me.txtvat.Size = New System.Drawing.Size(135, 23)
        Me.txtvat.TabIndex = 193
        Me.txtvat.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtvat.WatermarkText = "đ"
        'LabelX2
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(26, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(111, 19)
        Me.LabelX2.TabIndex = 192
        Me.LabelX2.Text = "VAT"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        'GroupPanel5
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.ckbvattienphong)
        Me.GroupPanel5.Controls.Add(Me.LabelX12)
        Me.GroupPanel5.Controls.Add(Me.txttienphong)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel5.DrawTitleBox = False
        Me.GroupPanel5.Location = New System.Drawing.Point(0, 28)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(286, 28)
        Me.GroupPanel5.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 187
        Me.GroupPanel5.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'ckbvattienphong
        Me.ckbvattienphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbvattienphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbvattienphong.Location = New System.Drawing.Point(6, 6)
        Me.ckbvattienphong.Name = "ckbvattienphong"
        Me.ckbvattienphong.Size = New System.Drawing.Size(14, 19)
        Me.ckbvattienphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbvattienphong.TabIndex = 151
        'LabelX12
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(26, 4)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(106, 19)
        Me.LabelX12.TabIndex = 139
        Me.LabelX12.Text = "Tiền phòng"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        'txttienphong
        Me.txttienphong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttienphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttienphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttienphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttienphong.DisplayFormat = "#,### đ"
        Me.txttienphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttienphong.Increment = 3
        Me.txttienphong.InputMouseWheelEnabled = False
        Me.txttienphong.IsInputReadOnly = True
        Me.txttienphong.Location = New System.Drawing.Point(143, 2)
        Me.txttienphong.MouseWheelValueChangeEnabled = False
        Me.txttienphong.Name = "txttienphong"
        Me.txttienphong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttienphong.Size = New System.Drawing.Size(135, 23)
        Me.txttienphong.TabIndex = 130
        Me.txttienphong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txttienphong.WatermarkText = "đ"
        'GroupPanel8
        Me.GroupPanel8.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.ckbvatdichvu)
        Me.GroupPanel8.Controls.Add(Me.LabelX20)
        Me.GroupPanel8.Controls.Add(Me.txtdichvu)
        Me.GroupPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel8.DrawTitleBox = False
        Me.GroupPanel8.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Size = New System.Drawing.Size(286, 28)
        Me.GroupPanel8.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel8.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel8.Style.BorderBottomWidth = 1
        Me.GroupPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel8.Style.BorderLeftWidth = 1
        Me.GroupPanel8.Style.BorderRightWidth = 1
        Me.GroupPanel8.Style.BorderTopWidth = 1
        Me.GroupPanel8.Style.CornerDiameter = 4
        Me.GroupPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel8.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.TabIndex = 186
        Me.GroupPanel8.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        'ckbvatdichvu
        Me.ckbvatdichvu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbvatdichvu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbvatdichvu.Location = New System.Drawing.Point(6, 5)
        Me.ckbvatdichvu.Name = "ckbvatdichvu"
        Me.ckbvatdichvu.Size = New System.Drawing.Size(14, 19)
        Me.ckbvatdichvu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbvatdichvu.TabIndex = 190
        'LabelX20
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX20.Location = New System.Drawing.Point(26, 5)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(108, 19)
        Me.LabelX20.TabIndex = 149
        Me.LabelX20.Text = "Tiền dịch vụ"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        'txtdichvu
        Me.txtdichvu.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtdichvu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdichvu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdichvu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdichvu.DisplayFormat = "#,### đ"
        Me.txtdichvu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdichvu.Increment = 3
        Me.txtdichvu.InputMouseWheelEnabled = False
        Me.txtdichvu.IsInputReadOnly = True
        Me.txtdichvu.Location = New System.Drawing.Point(143, 3)
        Me.txtdichvu.MouseWheelValueChangeEnabled = False
        Me.txtdichvu.Name = "txtdichvu"
        Me.txtdichvu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdichvu.Size = New System.Drawing.Size(135, 23)
        Me.txtdichvu.TabIndex = 129
        Me.txtdichvu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtdichvu.WatermarkText = "đ"
        'GroupPanel2
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.dgvphong)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.DrawTitleBox = False
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 104)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(490, 289)
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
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
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 73
        Me.GroupPanel2.Text = "Thông tin đặt phòng"
        'dgvphong
        Me.dgvphong.AllowUserToAddRows = False
        Me.dgvphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgvphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ma_thue_phong, Me.maphong, Me.chon, Me.tenphong, Me.tienphong, Me.tiendichvu, Me.tienchuyenphong, Me.tienphuthu, Me.tiengiamtru, Me.dattruoc, Me.nvthu, Me.ghichu, Me.congno, Me.sothe, Me.thaotac, Me.nhanphong, Me.tenloaiphong, Me.trangthai, Me.battatdien})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvphong.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvphong.MultiSelect = False
        Me.dgvphong.Name = "dgvphong"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.RowTemplate.Height = 30
        Me.dgvphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvphong.Size = New System.Drawing.Size(488, 272)
        Me.dgvphong.TabIndex = 67
        'ma_thue_phong
        Me.ma_thue_phong.HeaderText = "Mã Thuê Phòng"
        Me.ma_thue_phong.Name = "ma_thue_phong"
        Me.ma_thue_phong.ReadOnly = True
        Me.ma_thue_phong.Visible = False
        Me.ma_thue_phong.Width = 115
        'maphong
        Me.maphong.HeaderText = "Mã Phòng"
        Me.maphong.Name = "maphong"
        Me.maphong.ReadOnly = True
        Me.maphong.Visible = False
        Me.maphong.Width = 78
        'chon
        Me.chon.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.chon.Checked = True
        Me.chon.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chon.CheckValue = "N"
        DataGridViewCellStyle9.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.chon.DefaultCellStyle = DataGridViewCellStyle9
        Me.chon.HeaderText = "Chọn"
        Me.chon.Name = "chon"
        Me.chon.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chon.Text = "Trả phòng này"
        Me.chon.Width = 50
        'tenphong
        Me.tenphong.HeaderText = "Tên Phòng"
        Me.tenphong.Image = CType(resources.GetObject("tenphong.Image"), System.Drawing.Image)
        Me.tenphong.Name = "tenphong"
        Me.tenphong.ReadOnly = True
        Me.tenphong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tenphong.Text = Nothing
        Me.tenphong.Width = 76
        'tienphong
        Me.tienphong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tienphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tienphong.DisplayFormat = "#,###"
        Me.tienphong.HeaderText = "Tiền Phòng"
        Me.tienphong.Increment = 1.0R
        Me.tienphong.Name = "tienphong"
        Me.tienphong.ReadOnly = True
        Me.tienphong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tienphong.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tienphong.Width = 78
        'tiendichvu
        Me.tiendichvu.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tiendichvu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tiendichvu.DisplayFormat = "#,###"
        Me.tiendichvu.HeaderText = "Tiền Dịch Vụ"
        Me.tiendichvu.Increment = 1.0R
        Me.tiendichvu.Name = "tiendichvu"
        Me.tiendichvu.ReadOnly = True
        Me.tiendichvu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tiendichvu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tiendichvu.Width = 70
        'tienchuyenphong
        Me.tienchuyenphong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tienchuyenphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tienchuyenphong.DisplayFormat = "#,###"
        Me.tienchuyenphong.HeaderText = "Tiền Chuyển Phòng"
        Me.tienchuyenphong.Increment = 1.0R
        Me.tienchuyenphong.Name = "tienchuyenphong"
        Me.tienchuyenphong.ReadOnly = True
        Me.tienchuyenphong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tienchuyenphong.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tienchuyenphong.Width = 125
        'tienphuthu
        Me.tienphuthu.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tienphuthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tienphuthu.DisplayFormat = "#,###"
        Me.tienphuthu.HeaderText = "Phụ Thu"
        Me.tienphuthu.Increment = 1.0R
        Me.tienphuthu.Name = "tienphuthu"
        Me.tienphuthu.ReadOnly = True
        Me.tienphuthu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tienphuthu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tienphuthu.Width = 39
        'tiengiamtru
        Me.tiengiamtru.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tiengiamtru.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tiengiamtru.DisplayFormat = "#,###"
        Me.tiengiamtru.HeaderText = "Giảm Trừ"
        Me.tiengiamtru.Increment = 1.0R
        Me.tiengiamtru.Name = "tiengiamtru"
        Me.tiengiamtru.ReadOnly = True
        Me.tiengiamtru.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tiengiamtru.Width = 85
        'dattruoc
        Me.dattruoc.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.dattruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dattruoc.DisplayFormat = "#,###"
        Me.dattruoc.HeaderText = "Đặt Trước"
        Me.dattruoc.Increment = 1.0R
        Me.dattruoc.Name = "dattruoc"
        Me.dattruoc.ReadOnly = True
        Me.dattruoc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dattruoc.Width = 88
        'nvthu
        Me.nvthu.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.nvthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.nvthu.DisplayFormat = "#,###"
        Me.nvthu.HeaderText = "Nhân Viên Thu"
        Me.nvthu.Increment = 1.0R
        Me.nvthu.Name = "nvthu"
        Me.nvthu.ReadOnly = True
        Me.nvthu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.nvthu.Width = 95
        'ghichu
        Me.ghichu.HeaderText = "Ghi Chú"
        Me.ghichu.Name = "ghichu"
        Me.ghichu.ReadOnly = True
        Me.ghichu.Width = 59
        'congno
        Me.congno.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.congno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.congno.DisplayFormat = "#,###"
        Me.congno.HeaderText = "Công nợ"
        Me.congno.Increment = 1.0R
        Me.congno.Name = "congno"
        Me.congno.ReadOnly = True
        Me.congno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.congno.Width = 79
        'sothe
        Me.sothe.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.sothe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sothe.HeaderText = "Số thẻ sử dụng"
        Me.sothe.Name = "sothe"
        Me.sothe.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sothe.Visible = False
        Me.sothe.Width = 89
        'thaotac
        Me.thaotac.HeaderText = "Thao tác"
        Me.thaotac.Name = "thaotac"
        Me.thaotac.Text = Nothing
        Me.thaotac.Visible = False
        Me.thaotac.Width = 63
        'nhanphong
        Me.nhanphong.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.nhanphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.nhanphong.HeaderText = "nhanphong"
        Me.nhanphong.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.nhanphong.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.nhanphong.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.nhanphong.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.nhanphong.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.nhanphong.MonthCalendar.DisplayMonth = New Date(2018, 9, 1, 0, 0, 0, 0)
        Me.nhanphong.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.nhanphong.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.nhanphong.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.nhanphong.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.nhanphong.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.nhanphong.Name = "nhanphong"
        Me.nhanphong.Visible = False
        Me.nhanphong.Width = 105
        'tenloaiphong
        Me.tenloaiphong.HeaderText = "tenloaiphong"
        Me.tenloaiphong.Name = "tenloaiphong"
        Me.tenloaiphong.Visible = False
        Me.tenloaiphong.Width = 115
        'trangthai
        Me.trangthai.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.trangthai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.trangthai.HeaderText = "trangthai"
        Me.trangthai.Name = "trangthai"
        Me.trangthai.Visible = False
        Me.trangthai.Width = 89
        'battatdien
        Me.battatdien.HeaderText = "Bật tắt điện"
        Me.battatdien.Name = "battatdien"
        Me.battatdien.ReadOnly = True
        Me.battatdien.Text = Nothing
        Me.battatdien.Visible = False
        Me.battatdien.Width = 77
        'DataGridViewButtonXColumn1
        Me.DataGridViewButtonXColumn1.HeaderText = "Tên Phòng"
        Me.DataGridViewButtonXColumn1.Image = CType(resources.GetObject("DataGridViewButtonXColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.ReadOnly = True
        Me.DataGridViewButtonXColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonXColumn1.Text = Nothing
        Me.DataGridViewButtonXColumn1.Width = 76
        'DataGridViewImageColumn2
        Me.DataGridViewImageColumn2.FillWeight = 30.0!
        Me.DataGridViewImageColumn2.HeaderText = "Xóa"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Width = 42
        'frmtradoan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(1354, 754)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel4)
        Me.Controls.Add(Me.GroupPanel3)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmtradoan"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thanh toán đặt phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel7.PerformLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel17.ResumeLayout(False)
        Me.GroupPanel13.ResumeLayout(False)
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpdoandat.ResumeLayout(False)
        CType(Me.txtdoandat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpcongno.ResumeLayout(False)
        CType(Me.txtcongno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpdattruoc.ResumeLayout(False)
        CType(Me.txtdattruoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp2.ResumeLayout(False)
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel12.ResumeLayout(False)
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel11.ResumeLayout(False)
        CType(Me.txtphuthu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpchuyenphong.ResumeLayout(False)
        CType(Me.txtchuyenphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpvat.ResumeLayout(False)
        CType(Me.txtvat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel5.ResumeLayout(False)
        CType(Me.txttienphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel8.ResumeLayout(False)
        CType(Me.txtdichvu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
