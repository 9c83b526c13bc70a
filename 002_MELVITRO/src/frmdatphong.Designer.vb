Partial Class frmdatphong
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmdatphong))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtdatcoc = New DevComponents.Editors.IntegerInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtghichu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckinhoadon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtextra = New DevComponents.Editors.IntegerInput()
        Me.txtnoibo = New DevComponents.Editors.IntegerInput()
        Me.txttreem = New DevComponents.Editors.IntegerInput()
        Me.txtnguoilon = New DevComponents.Editors.IntegerInput()
        Me.txtttkhach = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.txttencty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.txtmausac = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtmabooking = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.clmausac = New DevComponents.DotNetBar.ColorPickerButton()
        Me.cbnguon = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtdadat = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtdienthoai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbtenkh = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtdiachi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtnghenghiep = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.cbtendoan = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtmadatphong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.maphong = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.ten_phong = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.nhan_phong = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.tra_phong = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.ma_thue_phong = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tinhtrang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.change = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tienphong = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnsethd = New DevComponents.DotNetBar.ButtonX()
        Me.cbbchonhd = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.txtgiatrihd = New DevComponents.Editors.IntegerInput()
        Me.ckbgiatheohd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.dgvthemphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewLabelXColumn4 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DataGridViewLabelXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.addphong = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.tranthai = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewButtonXColumn2 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvservive = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoas = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.ngay = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.dvu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.solg = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvkieugiuong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.loai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kieu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soluogn = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel4.SuspendLayout()
        CType(Me.txtextra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnoibo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdadat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel5.SuspendLayout()
        CType(Me.txtgiatrihd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvthemphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel7.SuspendLayout()
        Me.GroupPanel9.SuspendLayout()
        CType(Me.dgvservive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel8.SuspendLayout()
        CType(Me.dgvkieugiuong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtdatcoc
        '
        Me.txtdatcoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdatcoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdatcoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdatcoc.DisplayFormat = "#,### đ"
        Me.txtdatcoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdatcoc.Increment = 3
        Me.txtdatcoc.InputMouseWheelEnabled = False
        Me.txtdatcoc.Location = New System.Drawing.Point(354, 63)
        Me.txtdatcoc.MouseWheelValueChangeEnabled = False
        Me.txtdatcoc.Name = "txtdatcoc"
        Me.txtdatcoc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdatcoc.Size = New System.Drawing.Size(79, 23)
        Me.txtdatcoc.TabIndex = 6
        Me.txtdatcoc.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtdatcoc.WatermarkText = "đ"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 13)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(107, 19)
        Me.LabelX1.TabIndex = 10
        Me.LabelX1.Text = "Mã đặt phòng"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(270, 65)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(77, 19)
        Me.LabelX2.TabIndex = 11
        Me.LabelX2.Text = "Đặt cọc"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(16, 145)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(107, 19)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "Ghi chú"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtghichu
        '
        Me.txtghichu.Border.Class = "TextBoxBorder"
        Me.txtghichu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtghichu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtghichu.Location = New System.Drawing.Point(16, 170)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(470, 44)
        Me.txtghichu.TabIndex = 14
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.cbngonngu)
        Me.GroupPanel1.Controls.Add(Me.txtsoban)
        Me.GroupPanel1.Controls.Add(Me.LabelX9)
        Me.GroupPanel1.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel1.Controls.Add(Me.ckinhoadon)
        Me.GroupPanel1.Controls.Add(Me.btnluu)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 505)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(774, 56)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 15
        '
        'cbngonngu
        '
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbngonngu.FormattingEnabled = True
        Me.cbngonngu.ItemHeight = 17
        Me.cbngonngu.Location = New System.Drawing.Point(247, 28)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(112, 23)
        Me.cbngonngu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbngonngu.TabIndex = 165
        Me.cbngonngu.WatermarkText = "Mẫu hóa đơn"
        '
        'txtsoban
        '
        Me.txtsoban.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsoban.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsoban.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsoban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsoban.Location = New System.Drawing.Point(310, 4)
        Me.txtsoban.Name = "txtsoban"
        Me.txtsoban.ShowUpDown = True
        Me.txtsoban.Size = New System.Drawing.Size(49, 23)
        Me.txtsoban.TabIndex = 164
        Me.txtsoban.Value = 1
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(152, 6)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(151, 19)
        Me.LabelX9.TabIndex = 163
        Me.LabelX9.Text = "Số bản"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ckxemtruoc
        '
        Me.ckxemtruoc.AutoSize = True
        Me.ckxemtruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckxemtruoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckxemtruoc.Location = New System.Drawing.Point(15, 28)
        Me.ckxemtruoc.Name = "ckxemtruoc"
        Me.ckxemtruoc.Size = New System.Drawing.Size(131, 19)
        Me.ckxemtruoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckxemtruoc.TabIndex = 162
        Me.ckxemtruoc.Text = "Xem trước khi in"
        '
        'ckinhoadon
        '
        Me.ckinhoadon.AutoSize = True
        Me.ckinhoadon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckinhoadon.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckinhoadon.Location = New System.Drawing.Point(15, 3)
        Me.ckinhoadon.Name = "ckinhoadon"
        Me.ckinhoadon.Size = New System.Drawing.Size(94, 19)
        Me.ckinhoadon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckinhoadon.TabIndex = 161
        Me.ckinhoadon.Text = "In hóa đơn"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(539, 5)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(125, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.SubItemsExpandWidth = 24
        Me.btnluu.TabIndex = 3
        Me.btnluu.Text = "Đặt phòng"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(670, 5)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 2
        Me.btnthoat.Text = "Thoát"
        '
        'GroupPanel4
        '
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.txtextra)
        Me.GroupPanel4.Controls.Add(Me.txtnoibo)
        Me.GroupPanel4.Controls.Add(Me.txttreem)
        Me.GroupPanel4.Controls.Add(Me.txtnguoilon)
        Me.GroupPanel4.Controls.Add(Me.txtttkhach)
        Me.GroupPanel4.Controls.Add(Me.LabelX23)
        Me.GroupPanel4.Controls.Add(Me.txttencty)
        Me.GroupPanel4.Controls.Add(Me.LabelX22)
        Me.GroupPanel4.Controls.Add(Me.txtmausac)
        Me.GroupPanel4.Controls.Add(Me.LabelX15)
        Me.GroupPanel4.Controls.Add(Me.txtmabooking)
        Me.GroupPanel4.Controls.Add(Me.LabelX14)
        Me.GroupPanel4.Controls.Add(Me.clmausac)
        Me.GroupPanel4.Controls.Add(Me.cbnguon)
        Me.GroupPanel4.Controls.Add(Me.LabelX13)
        Me.GroupPanel4.Controls.Add(Me.txtdadat)
        Me.GroupPanel4.Controls.Add(Me.LabelX4)
        Me.GroupPanel4.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel4.Controls.Add(Me.cbtendoan)
        Me.GroupPanel4.Controls.Add(Me.LabelX10)
        Me.GroupPanel4.Controls.Add(Me.cbbngoaite)
        Me.GroupPanel4.Controls.Add(Me.txtmadatphong)
        Me.GroupPanel4.Controls.Add(Me.LabelX1)
        Me.GroupPanel4.Controls.Add(Me.txtdatcoc)
        Me.GroupPanel4.Controls.Add(Me.LabelX2)
        Me.GroupPanel4.Controls.Add(Me.txtghichu)
        Me.GroupPanel4.Controls.Add(Me.LabelX3)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel4.DrawTitleBox = False
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(774, 231)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        '
        '
        '
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 18
        Me.GroupPanel4.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'txtextra
        '
        Me.txtextra.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtextra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtextra.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtextra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtextra.Location = New System.Drawing.Point(439, 120)
        Me.txtextra.Name = "txtextra"
        Me.txtextra.ShowUpDown = True
        Me.txtextra.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtextra, New DevComponents.DotNetBar.SuperTooltipInfo("Số giường phụ", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txtextra.TabIndex = 222
        '
        'txtnoibo
        '
        Me.txtnoibo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnoibo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnoibo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnoibo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnoibo.Location = New System.Drawing.Point(390, 120)
        Me.txtnoibo.Name = "txtnoibo"
        Me.txtnoibo.ShowUpDown = True
        Me.txtnoibo.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtnoibo, New DevComponents.DotNetBar.SuperTooltipInfo("Nội bộ", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txtnoibo.TabIndex = 221
        '
        'txttreem
        '
        Me.txttreem.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttreem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttreem.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttreem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttreem.Location = New System.Drawing.Point(341, 121)
        Me.txttreem.Name = "txttreem"
        Me.txttreem.ShowUpDown = True
        Me.txttreem.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txttreem, New DevComponents.DotNetBar.SuperTooltipInfo("Số trẻ em", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txttreem.TabIndex = 220
        '
        'txtnguoilon
        '
        Me.txtnguoilon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnguoilon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnguoilon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnguoilon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnguoilon.Location = New System.Drawing.Point(292, 121)
        Me.txtnguoilon.Name = "txtnguoilon"
        Me.txtnguoilon.ShowUpDown = True
        Me.txtnguoilon.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtnguoilon, New DevComponents.DotNetBar.SuperTooltipInfo("Số người lớn", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txtnguoilon.TabIndex = 219
        '
        'txtttkhach
        '
        Me.txtttkhach.Border.Class = "TextBoxBorder"
        Me.txtttkhach.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtttkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtttkhach.Location = New System.Drawing.Point(117, 114)
        Me.txtttkhach.Name = "txtttkhach"
        Me.txtttkhach.Size = New System.Drawing.Size(138, 23)
        Me.txtttkhach.TabIndex = 218
        '
        'LabelX23
        '
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(37, 114)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(75, 23)
        Me.LabelX23.TabIndex = 217
        Me.LabelX23.Text = "TT khách"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txttencty
        '
        Me.txttencty.Border.Class = "TextBoxBorder"
        Me.txttencty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttencty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttencty.Location = New System.Drawing.Point(117, 88)
        Me.txttencty.Name = "txttencty"
        Me.txttencty.Size = New System.Drawing.Size(138, 23)
        Me.txttencty.TabIndex = 216
        '
        'LabelX22
        '
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(37, 91)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(75, 19)
        Me.LabelX22.TabIndex = 215
        Me.LabelX22.Text = "Tên Cty"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtmausac
        '
        Me.txtmausac.Border.Class = "TextBoxBorder"
        Me.txtmausac.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmausac.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmausac.Location = New System.Drawing.Point(394, 38)
        Me.txtmausac.Name = "txtmausac"
        Me.txtmausac.ReadOnly = True
        Me.txtmausac.Size = New System.Drawing.Size(78, 23)
        Me.txtmausac.TabIndex = 201
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(261, 40)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(86, 19)
        Me.LabelX15.TabIndex = 200
        Me.LabelX15.Text = "Màu sắc"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtmabooking
        '
        Me.txtmabooking.Border.Class = "TextBoxBorder"
        Me.txtmabooking.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmabooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmabooking.Location = New System.Drawing.Point(352, 9)
        Me.txtmabooking.Name = "txtmabooking"
        Me.txtmabooking.Size = New System.Drawing.Size(120, 23)
        Me.txtmabooking.TabIndex = 199
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(261, 12)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(86, 19)
        Me.LabelX14.TabIndex = 198
        Me.LabelX14.Text = "Mã booking"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'clmausac
        '
        Me.clmausac.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.clmausac.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.clmausac.Image = CType(resources.GetObject("clmausac.Image"), System.Drawing.Image)
        Me.clmausac.Location = New System.Drawing.Point(352, 38)
        Me.clmausac.Name = "clmausac"
        Me.clmausac.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.clmausac.Size = New System.Drawing.Size(37, 23)
        Me.clmausac.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.clmausac.TabIndex = 197
        '
        'cbnguon
        '
        Me.cbnguon.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbnguon.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbnguon.DisplayMember = "Text"
        Me.cbnguon.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbnguon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbnguon.FormattingEnabled = True
        Me.cbnguon.ItemHeight = 17
        Me.cbnguon.Location = New System.Drawing.Point(117, 59)
        Me.cbnguon.Name = "cbnguon"
        Me.cbnguon.Size = New System.Drawing.Size(138, 23)
        Me.cbnguon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbnguon.TabIndex = 196
        Me.cbnguon.WatermarkText = "Nhập tên đoàn"
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(3, 63)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(107, 19)
        Me.LabelX13.TabIndex = 195
        Me.LabelX13.Text = "Nguồn"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtdadat
        '
        Me.txtdadat.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdadat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdadat.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdadat.DisabledBackColor = System.Drawing.SystemColors.ControlLight
        Me.txtdadat.DisplayFormat = "#,### đ"
        Me.txtdadat.Enabled = False
        Me.txtdadat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdadat.ForeColor = System.Drawing.Color.Black
        Me.txtdadat.Increment = 3
        Me.txtdadat.InputMouseWheelEnabled = False
        Me.txtdadat.Location = New System.Drawing.Point(352, 92)
        Me.txtdadat.MouseWheelValueChangeEnabled = False
        Me.txtdadat.Name = "txtdadat"
        Me.txtdadat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdadat.Size = New System.Drawing.Size(138, 23)
        Me.txtdadat.TabIndex = 76
        Me.txtdadat.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtdadat.WatermarkColor = System.Drawing.Color.Black
        Me.txtdadat.WatermarkText = "đ"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(238, 96)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(107, 19)
        Me.LabelX4.TabIndex = 194
        Me.LabelX4.Text = "Đã đặt"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel3
        '
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.ButtonX1)
        Me.GroupPanel3.Controls.Add(Me.LabelX7)
        Me.GroupPanel3.Controls.Add(Me.txtdienthoai)
        Me.GroupPanel3.Controls.Add(Me.cbtenkh)
        Me.GroupPanel3.Controls.Add(Me.txtdiachi)
        Me.GroupPanel3.Controls.Add(Me.LabelX8)
        Me.GroupPanel3.Controls.Add(Me.txtnghenghiep)
        Me.GroupPanel3.Controls.Add(Me.LabelX11)
        Me.GroupPanel3.Controls.Add(Me.LabelX12)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel3.Location = New System.Drawing.Point(496, 0)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(278, 230)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 193
        Me.GroupPanel3.Text = "Thông tin khách hàng"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX1.Image = My.Resources.Resources.add
        Me.ButtonX1.Location = New System.Drawing.Point(236, 8)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(37, 29)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 159
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(-6, 10)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(97, 19)
        Me.LabelX7.TabIndex = 150
        Me.LabelX7.Text = "Tên người đặt"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtdienthoai
        '
        Me.txtdienthoai.BackColor = System.Drawing.Color.White
        Me.txtdienthoai.Border.Class = "TextBoxBorder"
        Me.txtdienthoai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdienthoai.ForeColor = System.Drawing.Color.Black
        Me.txtdienthoai.Location = New System.Drawing.Point(97, 60)
        Me.txtdienthoai.Name = "txtdienthoai"
        Me.txtdienthoai.Size = New System.Drawing.Size(136, 20)
        Me.txtdienthoai.TabIndex = 158
        '
        'cbtenkh
        '
        Me.cbtenkh.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbtenkh.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbtenkh.DisplayMember = "Text"
        Me.cbtenkh.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtenkh.FormattingEnabled = True
        Me.cbtenkh.ItemHeight = 17
        Me.cbtenkh.Location = New System.Drawing.Point(97, 9)
        Me.cbtenkh.Name = "cbtenkh"
        Me.cbtenkh.Size = New System.Drawing.Size(136, 23)
        Me.cbtenkh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtenkh.TabIndex = 152
        '
        'txtdiachi
        '
        Me.txtdiachi.BackColor = System.Drawing.Color.White
        Me.txtdiachi.Border.Class = "TextBoxBorder"
        Me.txtdiachi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdiachi.ForeColor = System.Drawing.Color.Black
        Me.txtdiachi.Location = New System.Drawing.Point(97, 86)
        Me.txtdiachi.Name = "txtdiachi"
        Me.txtdiachi.Size = New System.Drawing.Size(136, 20)
        Me.txtdiachi.TabIndex = 157
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(-6, 61)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(97, 19)
        Me.LabelX8.TabIndex = 153
        Me.LabelX8.Text = "Điện thoại"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtnghenghiep
        '
        Me.txtnghenghiep.BackColor = System.Drawing.Color.White
        Me.txtnghenghiep.Border.Class = "TextBoxBorder"
        Me.txtnghenghiep.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnghenghiep.ForeColor = System.Drawing.Color.Black
        Me.txtnghenghiep.Location = New System.Drawing.Point(97, 36)
        Me.txtnghenghiep.Name = "txtnghenghiep"
        Me.txtnghenghiep.Size = New System.Drawing.Size(136, 20)
        Me.txtnghenghiep.TabIndex = 156
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(-6, 87)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(97, 19)
        Me.LabelX11.TabIndex = 154
        Me.LabelX11.Text = "Địa chỉ"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(-6, 37)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(97, 19)
        Me.LabelX12.TabIndex = 155
        Me.LabelX12.Text = "Công ty"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbtendoan
        '
        Me.cbtendoan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbtendoan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbtendoan.DisplayMember = "Text"
        Me.cbtendoan.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtendoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtendoan.FormattingEnabled = True
        Me.cbtendoan.ItemHeight = 17
        Me.cbtendoan.Location = New System.Drawing.Point(117, 34)
        Me.cbtendoan.Name = "cbtendoan"
        Me.cbtendoan.Size = New System.Drawing.Size(138, 23)
        Me.cbtendoan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtendoan.TabIndex = 192
        Me.cbtendoan.WatermarkText = "Nhập tên đoàn"
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(3, 38)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(107, 19)
        Me.LabelX10.TabIndex = 191
        Me.LabelX10.Text = "Tên đoàn"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbbngoaite
        '
        Me.cbbngoaite.DisplayMember = "Text"
        Me.cbbngoaite.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbngoaite.DropDownHeight = 53
        Me.cbbngoaite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbngoaite.DropDownWidth = 11
        Me.cbbngoaite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbngoaite.FormattingEnabled = True
        Me.cbbngoaite.IntegralHeight = False
        Me.cbbngoaite.ItemHeight = 17
        Me.cbbngoaite.Location = New System.Drawing.Point(439, 63)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.PopupCloseButtonVisible = False
        Me.cbbngoaite.PreservePopupSize = False
        Me.cbbngoaite.PreventEnterBeep = True
        Me.cbbngoaite.Size = New System.Drawing.Size(53, 23)
        Me.cbbngoaite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbngoaite.TabIndex = 190
        '
        'txtmadatphong
        '
        Me.txtmadatphong.Border.Class = "TextBoxBorder"
        Me.txtmadatphong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmadatphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmadatphong.Location = New System.Drawing.Point(117, 9)
        Me.txtmadatphong.Name = "txtmadatphong"
        Me.txtmadatphong.Size = New System.Drawing.Size(138, 23)
        Me.txtmadatphong.TabIndex = 189
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.GroupPanel6)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel2.Controls.Add(Me.dgvthemphong)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.DrawTitleBox = False
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 231)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(774, 274)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel2.TabIndex = 20
        Me.GroupPanel2.Text = "Thông tin đặt phòng"
        '
        'GroupPanel6
        '
        Me.GroupPanel6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.dgvphong)
        Me.GroupPanel6.Controls.Add(Me.ProgressBarX1)
        Me.GroupPanel6.Controls.Add(Me.tb)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel6.DrawTitleBox = False
        Me.GroupPanel6.Location = New System.Drawing.Point(127, 71)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(647, 186)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 75
        '
        'dgvphong
        '
        Me.dgvphong.AllowUserToAddRows = False
        Me.dgvphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvphong.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn1, Me.maphong, Me.ten_phong, Me.nhan_phong, Me.tra_phong, Me.ma_thue_phong, Me.tinhtrang, Me.change, Me.tienphong})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvphong.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvphong.MultiSelect = False
        Me.dgvphong.Name = "dgvphong"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvphong.RowHeadersVisible = False
        Me.dgvphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.RowTemplate.Height = 30
        Me.dgvphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvphong.Size = New System.Drawing.Size(646, 123)
        Me.dgvphong.TabIndex = 188
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.FillWeight = 30.0!
        Me.DataGridViewImageColumn1.HeaderText = "Xóa"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Visible = False
        '
        'maphong
        '
        Me.maphong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.maphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.maphong.HeaderText = "Mã Phòng"
        Me.maphong.Name = "maphong"
        Me.maphong.ReadOnly = True
        Me.maphong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.maphong.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.maphong.Visible = False
        '
        'ten_phong
        '
        Me.ten_phong.HeaderText = "Tên phòng"
        Me.ten_phong.Image = CType(resources.GetObject("ten_phong.Image"), System.Drawing.Image)
        Me.ten_phong.Name = "ten_phong"
        Me.ten_phong.ReadOnly = True
        Me.ten_phong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ten_phong.Text = Nothing
        '
        'nhan_phong
        '
        Me.nhan_phong.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.nhan_phong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.nhan_phong.CustomFormat = "HH:mm dd/MM/yyyy"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle26.Format = "HH:mm dd/MM/yyyy"
        Me.nhan_phong.DefaultCellStyle = DataGridViewCellStyle26
        Me.nhan_phong.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.nhan_phong.HeaderText = "Nhận phòng"
        Me.nhan_phong.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.nhan_phong.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.nhan_phong.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.nhan_phong.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.nhan_phong.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.nhan_phong.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.nhan_phong.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.nhan_phong.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.nhan_phong.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.nhan_phong.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.nhan_phong.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.nhan_phong.Name = "nhan_phong"
        Me.nhan_phong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.nhan_phong.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tra_phong
        '
        Me.tra_phong.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.tra_phong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tra_phong.CustomFormat = "HH:mm dd/MM/yyyy"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle27.Format = "HH:mm dd/MM/yyyy"
        Me.tra_phong.DefaultCellStyle = DataGridViewCellStyle27
        Me.tra_phong.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.tra_phong.HeaderText = "Dự kiến trả"
        Me.tra_phong.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.tra_phong.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.tra_phong.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tra_phong.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.tra_phong.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tra_phong.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.tra_phong.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.tra_phong.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.tra_phong.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.tra_phong.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tra_phong.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.tra_phong.Name = "tra_phong"
        Me.tra_phong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tra_phong.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ma_thue_phong
        '
        Me.ma_thue_phong.HeaderText = "Mã thuê phòng"
        Me.ma_thue_phong.Name = "ma_thue_phong"
        Me.ma_thue_phong.ReadOnly = True
        Me.ma_thue_phong.Visible = False
        '
        'tinhtrang
        '
        Me.tinhtrang.HeaderText = "tinh trang"
        Me.tinhtrang.Name = "tinhtrang"
        Me.tinhtrang.ReadOnly = True
        Me.tinhtrang.Visible = False
        '
        'change
        '
        Me.change.HeaderText = "change"
        Me.change.Name = "change"
        Me.change.ReadOnly = True
        Me.change.Visible = False
        '
        'tienphong
        '
        Me.tienphong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tienphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.Khaki
        Me.tienphong.DefaultCellStyle = DataGridViewCellStyle28
        Me.tienphong.DisplayFormat = "#,###"
        Me.tienphong.HeaderText = "Giá 01 ngày"
        Me.tienphong.Increment = 1R
        Me.tienphong.Name = "tienphong"
        Me.tienphong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tienphong.Visible = False
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarX1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBarX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ProgressBarX1.ForeColor = System.Drawing.Color.Red
        Me.ProgressBarX1.Location = New System.Drawing.Point(0, 123)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(646, 31)
        Me.ProgressBarX1.TabIndex = 187
        Me.ProgressBarX1.TextVisible = True
        Me.ProgressBarX1.Visible = False
        '
        'tb
        '
        Me.tb.BackColor = System.Drawing.Color.Transparent
        Me.tb.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.tb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tb.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.tb.ForeColor = System.Drawing.Color.Red
        Me.tb.Location = New System.Drawing.Point(0, 154)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(646, 32)
        Me.tb.TabIndex = 186
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        Me.tb.Visible = False
        Me.tb.WordWrap = True
        '
        'GroupPanel5
        '
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.btnsethd)
        Me.GroupPanel5.Controls.Add(Me.cbbchonhd)
        Me.GroupPanel5.Controls.Add(Me.txtgiatrihd)
        Me.GroupPanel5.Controls.Add(Me.ckbgiatheohd)
        Me.GroupPanel5.Controls.Add(Me.dtp2)
        Me.GroupPanel5.Controls.Add(Me.dtp1)
        Me.GroupPanel5.Controls.Add(Me.LabelX5)
        Me.GroupPanel5.Controls.Add(Me.LabelX6)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel5.DrawTitleBox = False
        Me.GroupPanel5.Location = New System.Drawing.Point(127, 0)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(647, 71)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 74
        '
        'btnsethd
        '
        Me.btnsethd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnsethd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnsethd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnsethd.Image = My.Resources.Resources.add
        Me.btnsethd.Location = New System.Drawing.Point(585, 3)
        Me.btnsethd.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnsethd.Name = "btnsethd"
        Me.btnsethd.Size = New System.Drawing.Size(52, 52)
        Me.btnsethd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnsethd.TabIndex = 234
        Me.btnsethd.Visible = False
        '
        'cbbchonhd
        '
        Me.cbbchonhd.DisplayMember = "Text"
        Me.cbbchonhd.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchonhd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchonhd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchonhd.FormattingEnabled = True
        Me.cbbchonhd.ItemHeight = 17
        Me.cbbchonhd.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cbbchonhd.Location = New System.Drawing.Point(422, 3)
        Me.cbbchonhd.Name = "cbbchonhd"
        Me.cbbchonhd.Size = New System.Drawing.Size(150, 23)
        Me.cbbchonhd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchonhd.TabIndex = 233
        Me.cbbchonhd.Visible = False
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Giá 1 ngày"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Tổng HĐ"
        '
        'txtgiatrihd
        '
        Me.txtgiatrihd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiatrihd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiatrihd.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiatrihd.DisplayFormat = "#,### đ"
        Me.txtgiatrihd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiatrihd.Increment = 3
        Me.txtgiatrihd.InputMouseWheelEnabled = False
        Me.txtgiatrihd.Location = New System.Drawing.Point(422, 32)
        Me.txtgiatrihd.MouseWheelValueChangeEnabled = False
        Me.txtgiatrihd.Name = "txtgiatrihd"
        Me.txtgiatrihd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtgiatrihd.Size = New System.Drawing.Size(150, 23)
        Me.txtgiatrihd.TabIndex = 232
        Me.txtgiatrihd.Visible = False
        Me.txtgiatrihd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtgiatrihd.WatermarkText = "đ"
        '
        'ckbgiatheohd
        '
        Me.ckbgiatheohd.BackColor = System.Drawing.Color.Transparent
        Me.ckbgiatheohd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbgiatheohd.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbgiatheohd.Location = New System.Drawing.Point(266, 6)
        Me.ckbgiatheohd.Name = "ckbgiatheohd"
        Me.ckbgiatheohd.Size = New System.Drawing.Size(150, 23)
        Me.ckbgiatheohd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbgiatheohd.TabIndex = 231
        Me.ckbgiatheohd.Text = "Tính giá theo HĐ"
        '
        'dtp2
        '
        Me.dtp2.AllowEmptyState = False
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(114, 41)
        '
        '
        '
        Me.dtp2.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtp2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtp2.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp2.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtp2.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.TodayButtonVisible = True
        Me.dtp2.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp2.Name = "dtp2"
        Me.dtp2.ShowUpDown = True
        Me.dtp2.Size = New System.Drawing.Size(146, 23)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp2.TabIndex = 229
        Me.dtp2.Value = New Date(2017, 4, 30, 22, 7, 18, 958)
        '
        'dtp1
        '
        Me.dtp1.AllowEmptyState = False
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(114, 7)
        '
        '
        '
        Me.dtp1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtp1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtp1.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtp1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.TodayButtonVisible = True
        Me.dtp1.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp1.Name = "dtp1"
        Me.dtp1.ShowUpDown = True
        Me.dtp1.Size = New System.Drawing.Size(146, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp1.TabIndex = 228
        Me.dtp1.Value = New Date(2017, 4, 30, 22, 7, 19, 19)
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(5, 10)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(105, 19)
        Me.LabelX5.TabIndex = 69
        Me.LabelX5.Text = "Đặt phòng từ"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(5, 41)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(105, 19)
        Me.LabelX6.TabIndex = 70
        Me.LabelX6.Text = "Đến"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dgvthemphong
        '
        Me.dgvthemphong.AllowUserToAddRows = False
        Me.dgvthemphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvthemphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvthemphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvthemphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvthemphong.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvthemphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvthemphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvthemphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLabelXColumn4, Me.DataGridViewLabelXColumn1, Me.addphong, Me.tranthai})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvthemphong.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvthemphong.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgvthemphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvthemphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvthemphong.MultiSelect = False
        Me.dgvthemphong.Name = "dgvthemphong"
        Me.dgvthemphong.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvthemphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvthemphong.RowHeadersVisible = False
        Me.dgvthemphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvthemphong.RowTemplate.Height = 30
        Me.dgvthemphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvthemphong.Size = New System.Drawing.Size(127, 257)
        Me.dgvthemphong.TabIndex = 68
        '
        'DataGridViewLabelXColumn4
        '
        Me.DataGridViewLabelXColumn4.HeaderText = "Mã Phòng"
        Me.DataGridViewLabelXColumn4.Name = "DataGridViewLabelXColumn4"
        Me.DataGridViewLabelXColumn4.ReadOnly = True
        Me.DataGridViewLabelXColumn4.Visible = False
        '
        'DataGridViewLabelXColumn1
        '
        Me.DataGridViewLabelXColumn1.FillWeight = 98.47717!
        Me.DataGridViewLabelXColumn1.HeaderText = "Phòng"
        Me.DataGridViewLabelXColumn1.Name = "DataGridViewLabelXColumn1"
        Me.DataGridViewLabelXColumn1.ReadOnly = True
        Me.DataGridViewLabelXColumn1.Visible = False
        '
        'addphong
        '
        Me.addphong.FillWeight = 101.5228!
        Me.addphong.HeaderText = "Đặt phòng"
        Me.addphong.Image = CType(resources.GetObject("addphong.Image"), System.Drawing.Image)
        Me.addphong.Name = "addphong"
        Me.addphong.ReadOnly = True
        Me.addphong.Text = Nothing
        '
        'tranthai
        '
        Me.tranthai.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tranthai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tranthai.HeaderText = "Trạng Thái"
        Me.tranthai.Name = "tranthai"
        Me.tranthai.ReadOnly = True
        Me.tranthai.Visible = False
        '
        'DataGridViewButtonXColumn1
        '
        Me.DataGridViewButtonXColumn1.HeaderText = "Tên Phòng"
        Me.DataGridViewButtonXColumn1.Image = CType(resources.GetObject("DataGridViewButtonXColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.ReadOnly = True
        Me.DataGridViewButtonXColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonXColumn1.Text = Nothing
        Me.DataGridViewButtonXColumn1.Width = 218
        '
        'DataGridViewButtonXColumn2
        '
        Me.DataGridViewButtonXColumn2.FillWeight = 101.5228!
        Me.DataGridViewButtonXColumn2.HeaderText = "Đặt phòng"
        Me.DataGridViewButtonXColumn2.Image = CType(resources.GetObject("DataGridViewButtonXColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn2.Name = "DataGridViewButtonXColumn2"
        Me.DataGridViewButtonXColumn2.Text = Nothing
        Me.DataGridViewButtonXColumn2.Width = 124
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.FillWeight = 30.0!
        Me.DataGridViewImageColumn2.HeaderText = "Xóa"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Width = 42
        '
        'GroupPanel7
        '
        Me.GroupPanel7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.GroupPanel9)
        Me.GroupPanel7.Controls.Add(Me.GroupPanel8)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel7.DrawTitleBox = False
        Me.GroupPanel7.Location = New System.Drawing.Point(774, 0)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(210, 561)
        '
        '
        '
        Me.GroupPanel7.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderBottomWidth = 1
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderLeftWidth = 1
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRightWidth = 1
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.TabIndex = 0
        '
        'GroupPanel9
        '
        Me.GroupPanel9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel9.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel9.Controls.Add(Me.dgvservive)
        Me.GroupPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel9.DrawTitleBox = False
        Me.GroupPanel9.Location = New System.Drawing.Point(0, 203)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.ShowFocusRectangle = True
        Me.GroupPanel9.Size = New System.Drawing.Size(208, 357)
        '
        '
        '
        Me.GroupPanel9.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel9.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel9.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderBottomWidth = 1
        Me.GroupPanel9.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel9.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderLeftWidth = 1
        Me.GroupPanel9.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderRightWidth = 1
        Me.GroupPanel9.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.CornerDiameter = 4
        Me.GroupPanel9.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel9.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel9.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel9.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel9.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel9.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel9.TabIndex = 2
        Me.GroupPanel9.Text = "Dịch vụ"
        '
        'dgvservive
        '
        Me.dgvservive.AllowUserToDeleteRows = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvservive.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvservive.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvservive.BackgroundColor = System.Drawing.Color.White
        Me.dgvservive.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvservive.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvservive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvservive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoas, Me.ngay, Me.dvu, Me.solg})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvservive.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvservive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvservive.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvservive.Location = New System.Drawing.Point(0, 0)
        Me.dgvservive.MultiSelect = False
        Me.dgvservive.Name = "dgvservive"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvservive.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvservive.RowHeadersVisible = False
        Me.dgvservive.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvservive.RowTemplate.Height = 30
        Me.dgvservive.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvservive.Size = New System.Drawing.Size(206, 341)
        Me.dgvservive.TabIndex = 70
        '
        'xoas
        '
        Me.xoas.HeaderText = "Xóa"
        Me.xoas.Image = CType(resources.GetObject("xoas.Image"), System.Drawing.Image)
        Me.xoas.Name = "xoas"
        Me.xoas.Text = Nothing
        '
        'ngay
        '
        Me.ngay.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.ngay.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.ngay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ngay.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.ngay.HeaderText = "Ngày"
        Me.ngay.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.ngay.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ngay.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ngay.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.ngay.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ngay.MonthCalendar.DisplayMonth = New Date(2018, 12, 1, 0, 0, 0, 0)
        Me.ngay.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.ngay.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.ngay.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ngay.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ngay.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.ngay.Name = "ngay"
        '
        'dvu
        '
        Me.dvu.HeaderText = "Dịch vụ"
        Me.dvu.Name = "dvu"
        '
        'solg
        '
        Me.solg.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.solg.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.solg.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.solg.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.solg.HeaderText = "Số Lượng"
        Me.solg.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.solg.Name = "solg"
        Me.solg.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'GroupPanel8
        '
        Me.GroupPanel8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.dgvkieugiuong)
        Me.GroupPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel8.DrawTitleBox = False
        Me.GroupPanel8.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.ShowFocusRectangle = True
        Me.GroupPanel8.Size = New System.Drawing.Size(208, 203)
        '
        '
        '
        Me.GroupPanel8.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel8.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel8.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderBottomWidth = 1
        Me.GroupPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel8.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderLeftWidth = 1
        Me.GroupPanel8.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderRightWidth = 1
        Me.GroupPanel8.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.CornerDiameter = 4
        Me.GroupPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel8.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.TabIndex = 1
        Me.GroupPanel8.Text = "Kiểu giường"
        '
        'dgvkieugiuong
        '
        Me.dgvkieugiuong.AllowUserToDeleteRows = False
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkieugiuong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvkieugiuong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkieugiuong.BackgroundColor = System.Drawing.Color.White
        Me.dgvkieugiuong.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkieugiuong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvkieugiuong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvkieugiuong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.loai, Me.kieu, Me.soluogn})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvkieugiuong.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgvkieugiuong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkieugiuong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkieugiuong.Location = New System.Drawing.Point(0, 0)
        Me.dgvkieugiuong.MultiSelect = False
        Me.dgvkieugiuong.Name = "dgvkieugiuong"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkieugiuong.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvkieugiuong.RowHeadersVisible = False
        Me.dgvkieugiuong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkieugiuong.RowTemplate.Height = 30
        Me.dgvkieugiuong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkieugiuong.Size = New System.Drawing.Size(206, 187)
        Me.dgvkieugiuong.TabIndex = 69
        '
        'xoa
        '
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.Text = Nothing
        '
        'loai
        '
        Me.loai.HeaderText = "Loại"
        Me.loai.Name = "loai"
        '
        'kieu
        '
        Me.kieu.HeaderText = "Kiểu"
        Me.kieu.Name = "kieu"
        '
        'soluogn
        '
        Me.soluogn.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.soluogn.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluogn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.soluogn.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.soluogn.HeaderText = "Số Lượng"
        Me.soluogn.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.soluogn.Name = "soluogn"
        '
        'frmdatphong
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel4)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel7)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MaximumSize = New System.Drawing.Size(1000, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmdatphong"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Đặt phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel4.ResumeLayout(False)
        CType(Me.txtextra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnoibo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdadat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel5.ResumeLayout(False)
        CType(Me.txtgiatrihd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvthemphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel9.ResumeLayout(False)
        CType(Me.dgvservive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel8.ResumeLayout(False)
        CType(Me.dgvkieugiuong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
