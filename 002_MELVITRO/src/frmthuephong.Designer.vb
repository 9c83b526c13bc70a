Partial Class frmthuephong
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmthuephong))
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblanh = New DevComponents.DotNetBar.LabelX()
        Me.cbsonguoi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbbnhomphong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.txtTenPhong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtLoai_phong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtlydo = New System.Windows.Forms.TextBox()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtchuyenphong = New DevComponents.Editors.IntegerInput()
        Me.txtphuthu = New DevComponents.Editors.IntegerInput()
        Me.txtthanhtoantruoc = New DevComponents.Editors.IntegerInput()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ckbinphieuthu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtansang = New DevComponents.Editors.IntegerInput()
        Me.txttreem = New DevComponents.Editors.IntegerInput()
        Me.txtnguoilon = New DevComponents.Editors.IntegerInput()
        Me.ckbinchitiet = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dgvkhach = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.hoten = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.sogiayto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dienthoai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dia_chi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.khachchinh = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.makh = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.capnhat = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.sua = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.cbb_hinh_thuc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbmagg = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbbgiamtru = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtphisale = New DevComponents.Editors.DoubleInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtgiatrihd = New DevComponents.Editors.DoubleInput()
        Me.cbbchonhd = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.txtgiamtru = New DevComponents.Editors.DoubleInput()
        Me.txt_tai_san = New System.Windows.Forms.TextBox()
        Me.GroupPanel11 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.grbdathanhtoan = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtdathanhtoan = New DevComponents.Editors.IntegerInput()
        Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txttienphongdukien = New DevComponents.Editors.IntegerInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnaddkhach = New DevComponents.DotNetBar.ButtonX()
        Me.tabkh = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.dgvchothue = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewLabelXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DataGridViewLabelXColumn2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.soluongthue = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.dongiathue = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.donvithue = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.thanhtien = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.batdau = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.ketthuc = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.trado = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.tinhtrang2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tinhtrangthat = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.mathue = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.change = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.makho = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.colgiavon = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.cl2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tabchothue = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.lblchonkhomau = New DevComponents.DotNetBar.LabelX()
        Me.dgv_ban_hang = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ma_dich_vu = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ten_dich_vu = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.so_luong = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.don_vi = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.don_gia = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.thanh_tien = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.soluong2 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.cbmakho = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.tonkho = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.sanpham = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.giavondgv = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.ngay = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.cl = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tabdichvu = New DevComponents.DotNetBar.SuperTabItem()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnthemhangmoi = New DevComponents.DotNetBar.ButtonX()
        Me.dgvkho = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.SuperTabStrip1 = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.cbloaikho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menuxemchitiet = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewButtonXColumn2 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.txtchuyenphong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtphuthu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtthanhtoantruoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtansang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvkhach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        CType(Me.txtphisale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiatrihd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel11.SuspendLayout()
        Me.grbdathanhtoan.SuspendLayout()
        CType(Me.txtdathanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel9.SuspendLayout()
        CType(Me.txttienphongdukien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.dgvchothue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel6.SuspendLayout()
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel7.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.lblanh)
        Me.GroupPanel3.Controls.Add(Me.cbsonguoi)
        Me.GroupPanel3.Controls.Add(Me.cbbnhomphong)
        Me.GroupPanel3.Controls.Add(Me.btnluu)
        Me.GroupPanel3.Controls.Add(Me.btnthoat)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel3.DrawTitleBox = False
        Me.GroupPanel3.Location = New System.Drawing.Point(0, 541)
        Me.GroupPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.ShowFocusRectangle = True
        Me.GroupPanel3.Size = New System.Drawing.Size(531, 45)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorGradientType = DevComponents.DotNetBar.eGradientType.Radial
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLightGradientAngle = 0
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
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
        Me.GroupPanel3.TabIndex = 7
        '
        'lblanh
        '
        Me.lblanh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblanh.AutoSize = True
        Me.lblanh.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblanh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblanh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblanh.Location = New System.Drawing.Point(291, 13)
        Me.lblanh.Name = "lblanh"
        Me.lblanh.Size = New System.Drawing.Size(29, 19)
        Me.SuperTooltip1.SetSuperTooltip(Me.lblanh, New DevComponents.DotNetBar.SuperTooltipInfo("Quản lý ảnh", "", "Chụp khách hàng, cmt, ...", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.lblanh.TabIndex = 97
        Me.lblanh.Text = "Ảnh"
        Me.lblanh.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblanh.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'cbsonguoi
        '
        Me.cbsonguoi.DisplayMember = "Text"
        Me.cbsonguoi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbsonguoi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbsonguoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbsonguoi.FormattingEnabled = True
        Me.cbsonguoi.ItemHeight = 17
        Me.cbsonguoi.Location = New System.Drawing.Point(141, 9)
        Me.cbsonguoi.Name = "cbsonguoi"
        Me.cbsonguoi.Size = New System.Drawing.Size(138, 23)
        Me.cbsonguoi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbsonguoi.TabIndex = 187
        Me.cbsonguoi.WatermarkText = "Chọn giá"
        '
        'cbbnhomphong
        '
        Me.cbbnhomphong.DisplayMember = "Text"
        Me.cbbnhomphong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbnhomphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbnhomphong.FormattingEnabled = True
        Me.cbbnhomphong.ItemHeight = 17
        Me.cbbnhomphong.Location = New System.Drawing.Point(15, 9)
        Me.cbbnhomphong.Name = "cbbnhomphong"
        Me.cbbnhomphong.Size = New System.Drawing.Size(120, 23)
        Me.cbbnhomphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnhomphong.TabIndex = 186
        Me.cbbnhomphong.WatermarkText = "Tên đoàn"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(333, 4)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(93, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.SubItemsExpandWidth = 24
        Me.btnluu.TabIndex = 5
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(432, 4)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(94, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 4
        Me.btnthoat.Text = "Thoát"
        '
        'tb
        '
        Me.tb.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.tb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tb.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.tb.ForeColor = System.Drawing.Color.Red
        Me.tb.Location = New System.Drawing.Point(0, 535)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(267, 35)
        Me.tb.TabIndex = 185
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        Me.tb.WordWrap = True
        '
        'txtTenPhong
        '
        Me.txtTenPhong.Border.Class = "TextBoxBorder"
        Me.txtTenPhong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTenPhong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtTenPhong.Location = New System.Drawing.Point(106, 4)
        Me.txtTenPhong.Name = "txtTenPhong"
        Me.txtTenPhong.ReadOnly = True
        Me.txtTenPhong.Size = New System.Drawing.Size(139, 23)
        Me.txtTenPhong.TabIndex = 63
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 5)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(97, 19)
        Me.LabelX2.TabIndex = 59
        Me.LabelX2.Text = "Tên phòng"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtLoai_phong
        '
        Me.txtLoai_phong.Border.Class = "TextBoxBorder"
        Me.txtLoai_phong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLoai_phong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtLoai_phong.Location = New System.Drawing.Point(378, 4)
        Me.txtLoai_phong.Name = "txtLoai_phong"
        Me.txtLoai_phong.ReadOnly = True
        Me.txtLoai_phong.Size = New System.Drawing.Size(144, 23)
        Me.txtLoai_phong.TabIndex = 64
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(251, 5)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(121, 19)
        Me.LabelX4.TabIndex = 61
        Me.LabelX4.Text = "Loại phòng"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtlydo
        '
        Me.txtlydo.Location = New System.Drawing.Point(121, 90)
        Me.txtlydo.Multiline = True
        Me.txtlydo.Name = "txtlydo"
        Me.txtlydo.Size = New System.Drawing.Size(404, 40)
        Me.txtlydo.TabIndex = 75
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(9, 90)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(97, 19)
        Me.LabelX6.TabIndex = 78
        Me.LabelX6.Text = "Ghi chú"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtchuyenphong
        '
        '
        '
        '
        Me.txtchuyenphong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtchuyenphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtchuyenphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtchuyenphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtchuyenphong.DisplayFormat = "#,### đ"
        Me.txtchuyenphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtchuyenphong.Increment = 3
        Me.txtchuyenphong.InputMouseWheelEnabled = False
        Me.txtchuyenphong.IsInputReadOnly = True
        Me.txtchuyenphong.Location = New System.Drawing.Point(121, 32)
        Me.txtchuyenphong.MouseWheelValueChangeEnabled = False
        Me.txtchuyenphong.Name = "txtchuyenphong"
        Me.txtchuyenphong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtchuyenphong.Size = New System.Drawing.Size(136, 23)
        Me.txtchuyenphong.TabIndex = 92
        Me.txtchuyenphong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtchuyenphong.WatermarkText = "đ"
        '
        'txtphuthu
        '
        '
        '
        '
        Me.txtphuthu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtphuthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtphuthu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtphuthu.DisplayFormat = "#,### đ"
        Me.txtphuthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtphuthu.Increment = 3
        Me.txtphuthu.InputMouseWheelEnabled = False
        Me.txtphuthu.Location = New System.Drawing.Point(121, 61)
        Me.txtphuthu.MouseWheelValueChangeEnabled = False
        Me.txtphuthu.Name = "txtphuthu"
        Me.txtphuthu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtphuthu.Size = New System.Drawing.Size(136, 23)
        Me.txtphuthu.TabIndex = 91
        Me.txtphuthu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtphuthu.WatermarkText = "đ"
        '
        'txtthanhtoantruoc
        '
        '
        '
        '
        Me.txtthanhtoantruoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthanhtoantruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthanhtoantruoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthanhtoantruoc.DisplayFormat = "#,### đ"
        Me.txtthanhtoantruoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthanhtoantruoc.Increment = 3
        Me.txtthanhtoantruoc.InputMouseWheelEnabled = False
        Me.txtthanhtoantruoc.Location = New System.Drawing.Point(82, 3)
        Me.txtthanhtoantruoc.MouseWheelValueChangeEnabled = False
        Me.txtthanhtoantruoc.Name = "txtthanhtoantruoc"
        Me.txtthanhtoantruoc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtthanhtoantruoc.Size = New System.Drawing.Size(73, 23)
        Me.txtthanhtoantruoc.TabIndex = 89
        Me.txtthanhtoantruoc.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtthanhtoantruoc.WatermarkText = "đ"
        '
        'LabelX29
        '
        Me.LabelX29.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX29.Location = New System.Drawing.Point(9, 34)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(98, 19)
        Me.LabelX29.TabIndex = 87
        Me.LabelX29.Text = "Chuyển phòng"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(6, 63)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(100, 19)
        Me.LabelX7.TabIndex = 83
        Me.LabelX7.Text = "Phụ thu"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Enabled = False
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(6, 30)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(75, 19)
        Me.LabelX8.TabIndex = 80
        Me.LabelX8.Text = "Đã đặt"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(8, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(96, 19)
        Me.LabelX5.TabIndex = 77
        Me.LabelX5.Text = "Hình thức nghỉ"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtp2
        '
        Me.dtp2.AllowEmptyState = False
        '
        '
        '
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(179, 1)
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
        Me.dtp2.Size = New System.Drawing.Size(104, 23)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.dtp2, New DevComponents.DotNetBar.SuperTooltipInfo("Thời gian dự kiếm trả", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.dtp2.TabIndex = 230
        Me.dtp2.Value = New Date(2016, 11, 16, 23, 42, 4, 478)
        '
        'dtp1
        '
        Me.dtp1.AllowEmptyState = False
        '
        '
        '
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp1.Enabled = False
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(48, 1)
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
        Me.dtp1.Size = New System.Drawing.Size(106, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.dtp1, New DevComponents.DotNetBar.SuperTooltipInfo("Thời gian nhận phòng", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.dtp1.TabIndex = 229
        Me.dtp1.Value = New Date(2016, 11, 16, 23, 42, 4, 554)
        '
        'ckbinphieuthu
        '
        '
        '
        '
        Me.ckbinphieuthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbinphieuthu.Location = New System.Drawing.Point(215, 3)
        Me.ckbinphieuthu.Name = "ckbinphieuthu"
        Me.ckbinphieuthu.Size = New System.Drawing.Size(13, 23)
        Me.ckbinphieuthu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbinphieuthu, New DevComponents.DotNetBar.SuperTooltipInfo("In phiếu thu", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ckbinphieuthu.TabIndex = 155
        '
        'txtansang
        '
        '
        '
        '
        Me.txtansang.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtansang.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtansang.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtansang.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtansang.Location = New System.Drawing.Point(482, 136)
        Me.txtansang.Name = "txtansang"
        Me.txtansang.ShowUpDown = True
        Me.txtansang.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtansang, New DevComponents.DotNetBar.SuperTooltipInfo("Số suất ăn sáng", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txtansang.TabIndex = 235
        Me.txtansang.WatermarkText = "0"
        '
        'txttreem
        '
        '
        '
        '
        Me.txttreem.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttreem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttreem.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttreem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttreem.Location = New System.Drawing.Point(432, 136)
        Me.txttreem.Name = "txttreem"
        Me.txttreem.ShowUpDown = True
        Me.txttreem.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txttreem, New DevComponents.DotNetBar.SuperTooltipInfo("Số trẻ em", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txttreem.TabIndex = 234
        Me.txttreem.WatermarkText = "0"
        '
        'txtnguoilon
        '
        '
        '
        '
        Me.txtnguoilon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnguoilon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnguoilon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnguoilon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnguoilon.Location = New System.Drawing.Point(378, 136)
        Me.txtnguoilon.Name = "txtnguoilon"
        Me.txtnguoilon.ShowUpDown = True
        Me.txtnguoilon.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtnguoilon, New DevComponents.DotNetBar.SuperTooltipInfo("Số người lớn", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txtnguoilon.TabIndex = 233
        Me.txtnguoilon.WatermarkText = "0"
        '
        'ckbinchitiet
        '
        Me.ckbinchitiet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbinchitiet.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.ckbinchitiet.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbinchitiet.Location = New System.Drawing.Point(473, 225)
        Me.ckbinchitiet.Name = "ckbinchitiet"
        Me.ckbinchitiet.Size = New System.Drawing.Size(59, 23)
        Me.ckbinchitiet.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbinchitiet, New DevComponents.DotNetBar.SuperTooltipInfo("In phiếu thu", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ckbinchitiet.TabIndex = 159
        Me.ckbinchitiet.Text = "In order"
        '
        'dgvkhach
        '
        Me.dgvkhach.AllowUserToDeleteRows = False
        Me.dgvkhach.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkhach.BackgroundColor = System.Drawing.Color.White
        Me.dgvkhach.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkhach.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvkhach.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvkhach.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.hoten, Me.sogiayto, Me.dienthoai, Me.dia_chi, Me.khachchinh, Me.makh, Me.capnhat, Me.sua})
        Me.dgvkhach.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvkhach.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvkhach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkhach.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkhach.Location = New System.Drawing.Point(0, 0)
        Me.dgvkhach.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvkhach.MultiSelect = False
        Me.dgvkhach.Name = "dgvkhach"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkhach.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvkhach.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkhach.RowTemplate.Height = 30
        Me.dgvkhach.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkhach.Size = New System.Drawing.Size(531, 254)
        Me.dgvkhach.TabIndex = 0
        '
        'xoa
        '
        Me.xoa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xoa.FillWeight = 30.0!
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xoa.Text = Nothing
        Me.xoa.Width = 30
        '
        'hoten
        '
        Me.hoten.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.hoten.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.hoten.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.hoten.DisplayMember = "Text"
        Me.hoten.DropDownHeight = 106
        Me.hoten.DropDownWidth = 121
        Me.hoten.FillWeight = 86.56228!
        Me.hoten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hoten.HeaderText = "Họ Tên"
        Me.hoten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.hoten.IntegralHeight = False
        Me.hoten.ItemHeight = 15
        Me.hoten.Name = "hoten"
        Me.hoten.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.hoten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hoten.Width = 150
        '
        'sogiayto
        '
        Me.sogiayto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.sogiayto.HeaderText = "Số giấy tờ"
        Me.sogiayto.Name = "sogiayto"
        Me.sogiayto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sogiayto.Width = 124
        '
        'dienthoai
        '
        Me.dienthoai.FillWeight = 86.56228!
        Me.dienthoai.HeaderText = "Điện thoại"
        Me.dienthoai.Name = "dienthoai"
        Me.dienthoai.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dia_chi
        '
        Me.dia_chi.FillWeight = 86.56228!
        Me.dia_chi.HeaderText = "Địa Chỉ"
        Me.dia_chi.Name = "dia_chi"
        Me.dia_chi.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'khachchinh
        '
        Me.khachchinh.HeaderText = "KC"
        Me.khachchinh.Name = "khachchinh"
        Me.khachchinh.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.khachchinh.ToolTipText = "Chọn khách để in ra hóa đơn"
        '
        'makh
        '
        '
        '
        '
        Me.makh.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.makh.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.makh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.makh.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.makh.HeaderText = "mã kh"
        Me.makh.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.makh.Name = "makh"
        Me.makh.Visible = False
        '
        'capnhat
        '
        '
        '
        '
        Me.capnhat.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.capnhat.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.capnhat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.capnhat.BackgroundStyle.TextColor = System.Drawing.SystemColors.ControlText
        Me.capnhat.HeaderText = "Thay doi"
        Me.capnhat.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.capnhat.Name = "capnhat"
        Me.capnhat.ReadOnly = True
        Me.capnhat.Visible = False
        '
        'sua
        '
        Me.sua.HeaderText = "Sửa"
        Me.sua.Image = CType(resources.GetObject("sua.Image"), System.Drawing.Image)
        Me.sua.Name = "sua"
        Me.sua.Text = Nothing
        '
        'cbb_hinh_thuc
        '
        Me.cbb_hinh_thuc.DisplayMember = "Text"
        Me.cbb_hinh_thuc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbb_hinh_thuc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_hinh_thuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbb_hinh_thuc.FormattingEnabled = True
        Me.cbb_hinh_thuc.ItemHeight = 17
        Me.cbb_hinh_thuc.Location = New System.Drawing.Point(121, 4)
        Me.cbb_hinh_thuc.Name = "cbb_hinh_thuc"
        Me.cbb_hinh_thuc.Size = New System.Drawing.Size(136, 23)
        Me.cbb_hinh_thuc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbb_hinh_thuc.TabIndex = 93
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtTenPhong)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.txtLoai_phong)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(531, 32)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel1.TabIndex = 67
        Me.GroupPanel1.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        '
        'GroupPanel4
        '
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.cbbmagg)
        Me.GroupPanel4.Controls.Add(Me.cbbgiamtru)
        Me.GroupPanel4.Controls.Add(Me.LabelX12)
        Me.GroupPanel4.Controls.Add(Me.txtansang)
        Me.GroupPanel4.Controls.Add(Me.txttreem)
        Me.GroupPanel4.Controls.Add(Me.txtnguoilon)
        Me.GroupPanel4.Controls.Add(Me.txtphisale)
        Me.GroupPanel4.Controls.Add(Me.LabelX3)
        Me.GroupPanel4.Controls.Add(Me.txtgiatrihd)
        Me.GroupPanel4.Controls.Add(Me.cbbchonhd)
        Me.GroupPanel4.Controls.Add(Me.txtgiamtru)
        Me.GroupPanel4.Controls.Add(Me.txt_tai_san)
        Me.GroupPanel4.Controls.Add(Me.GroupPanel11)
        Me.GroupPanel4.Controls.Add(Me.LabelX11)
        Me.GroupPanel4.Controls.Add(Me.cbb_hinh_thuc)
        Me.GroupPanel4.Controls.Add(Me.LabelX5)
        Me.GroupPanel4.Controls.Add(Me.txtchuyenphong)
        Me.GroupPanel4.Controls.Add(Me.txtlydo)
        Me.GroupPanel4.Controls.Add(Me.txtphuthu)
        Me.GroupPanel4.Controls.Add(Me.LabelX6)
        Me.GroupPanel4.Controls.Add(Me.LabelX7)
        Me.GroupPanel4.Controls.Add(Me.LabelX29)
        Me.GroupPanel4.Controls.Add(Me.LabelX28)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel4.DrawTitleBox = False
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 306)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(531, 235)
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
        Me.GroupPanel4.TabIndex = 20
        Me.GroupPanel4.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        '
        'cbbmagg
        '
        Me.cbbmagg.DisplayMember = "Text"
        Me.cbbmagg.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmagg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmagg.FormattingEnabled = True
        Me.cbbmagg.ItemHeight = 17
        Me.cbbmagg.Location = New System.Drawing.Point(450, 32)
        Me.cbbmagg.Name = "cbbmagg"
        Me.cbbmagg.Size = New System.Drawing.Size(80, 23)
        Me.cbbmagg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmagg.TabIndex = 239
        '
        'cbbgiamtru
        '
        Me.cbbgiamtru.DisplayMember = "Text"
        Me.cbbgiamtru.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbgiamtru.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbgiamtru.FormattingEnabled = True
        Me.cbbgiamtru.ItemHeight = 17
        Me.cbbgiamtru.Items.AddRange(New Object() {Me.ComboItem5, Me.ComboItem6})
        Me.cbbgiamtru.Location = New System.Drawing.Point(467, 61)
        Me.cbbgiamtru.Name = "cbbgiamtru"
        Me.cbbgiamtru.Size = New System.Drawing.Size(58, 23)
        Me.cbbgiamtru.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbgiamtru.TabIndex = 238
        Me.cbbgiamtru.ValueMember = "0"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "VNĐ"
        Me.ComboItem5.Value = "0"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "%"
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(395, 34)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(53, 19)
        Me.LabelX12.TabIndex = 236
        Me.LabelX12.Text = "Mã GG"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtphisale
        '
        '
        '
        '
        Me.txtphisale.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtphisale.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtphisale.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtphisale.DisplayFormat = "#,### đ"
        Me.txtphisale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtphisale.Increment = 1.0R
        Me.txtphisale.Location = New System.Drawing.Point(121, 136)
        Me.txtphisale.Name = "txtphisale"
        Me.txtphisale.Size = New System.Drawing.Size(136, 23)
        Me.txtphisale.TabIndex = 191
        Me.txtphisale.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtphisale.WatermarkText = "đ"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(27, 140)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(80, 19)
        Me.LabelX3.TabIndex = 190
        Me.LabelX3.Text = "Phí Sale"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtgiatrihd
        '
        '
        '
        '
        Me.txtgiatrihd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiatrihd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiatrihd.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiatrihd.DisplayFormat = "#,### đ"
        Me.txtgiatrihd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiatrihd.Increment = 1.0R
        Me.txtgiatrihd.Location = New System.Drawing.Point(418, 3)
        Me.txtgiatrihd.Name = "txtgiatrihd"
        Me.txtgiatrihd.Size = New System.Drawing.Size(107, 23)
        Me.txtgiatrihd.TabIndex = 189
        Me.txtgiatrihd.Visible = False
        Me.txtgiatrihd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtgiatrihd.WatermarkText = "đ"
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
        Me.cbbchonhd.Location = New System.Drawing.Point(297, 4)
        Me.cbbchonhd.Name = "cbbchonhd"
        Me.cbbchonhd.Size = New System.Drawing.Size(115, 23)
        Me.cbbchonhd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchonhd.TabIndex = 98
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
        'txtgiamtru
        '
        '
        '
        '
        Me.txtgiamtru.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiamtru.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiamtru.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiamtru.DisplayFormat = "#,### đ"
        Me.txtgiamtru.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiamtru.Increment = 1.0R
        Me.txtgiamtru.Location = New System.Drawing.Point(366, 61)
        Me.txtgiamtru.Name = "txtgiamtru"
        Me.txtgiamtru.Size = New System.Drawing.Size(100, 23)
        Me.txtgiamtru.TabIndex = 97
        Me.txtgiamtru.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        '
        'txt_tai_san
        '
        Me.txt_tai_san.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_tai_san.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txt_tai_san.Location = New System.Drawing.Point(325, 33)
        Me.txt_tai_san.Multiline = True
        Me.txt_tai_san.Name = "txt_tai_san"
        Me.txt_tai_san.Size = New System.Drawing.Size(66, 21)
        Me.txt_tai_san.TabIndex = 60
        '
        'GroupPanel11
        '
        Me.GroupPanel11.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel11.Controls.Add(Me.grbdathanhtoan)
        Me.GroupPanel11.Controls.Add(Me.GroupPanel9)
        Me.GroupPanel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel11.Location = New System.Drawing.Point(0, 162)
        Me.GroupPanel11.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel11.Name = "GroupPanel11"
        Me.GroupPanel11.Size = New System.Drawing.Size(531, 72)
        '
        '
        '
        Me.GroupPanel11.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel11.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel11.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel11.Style.BorderGradientAngle = 0
        Me.GroupPanel11.Style.CornerDiameter = 0
        Me.GroupPanel11.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.Style.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel11.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel11.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel11.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel11.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.TabIndex = 94
        '
        'grbdathanhtoan
        '
        Me.grbdathanhtoan.CanvasColor = System.Drawing.SystemColors.Control
        Me.grbdathanhtoan.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grbdathanhtoan.Controls.Add(Me.ckbinphieuthu)
        Me.grbdathanhtoan.Controls.Add(Me.cbbngoaite)
        Me.grbdathanhtoan.Controls.Add(Me.LabelX13)
        Me.grbdathanhtoan.Controls.Add(Me.txtdathanhtoan)
        Me.grbdathanhtoan.Controls.Add(Me.txtthanhtoantruoc)
        Me.grbdathanhtoan.Controls.Add(Me.LabelX8)
        Me.grbdathanhtoan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbdathanhtoan.Location = New System.Drawing.Point(291, 0)
        Me.grbdathanhtoan.Name = "grbdathanhtoan"
        Me.grbdathanhtoan.Size = New System.Drawing.Size(240, 72)
        '
        '
        '
        Me.grbdathanhtoan.Style.BackColor = System.Drawing.Color.Transparent
        Me.grbdathanhtoan.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grbdathanhtoan.Style.BackColorGradientAngle = 90
        Me.grbdathanhtoan.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grbdathanhtoan.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grbdathanhtoan.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grbdathanhtoan.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grbdathanhtoan.Style.BorderRightWidth = 1
        Me.grbdathanhtoan.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grbdathanhtoan.Style.BorderTopWidth = 1
        Me.grbdathanhtoan.Style.CornerDiameter = 4
        Me.grbdathanhtoan.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grbdathanhtoan.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grbdathanhtoan.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grbdathanhtoan.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grbdathanhtoan.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grbdathanhtoan.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grbdathanhtoan.TabIndex = 84
        Me.grbdathanhtoan.Text = "Đặt tiền"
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
        Me.cbbngoaite.Location = New System.Drawing.Point(161, 3)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.PopupCloseButtonVisible = False
        Me.cbbngoaite.PreservePopupSize = False
        Me.cbbngoaite.PreventEnterBeep = True
        Me.cbbngoaite.Size = New System.Drawing.Size(53, 23)
        Me.cbbngoaite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbngoaite.TabIndex = 154
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(6, 3)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(75, 19)
        Me.LabelX13.TabIndex = 99
        Me.LabelX13.Text = "Đặt tiền"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtdathanhtoan
        '
        '
        '
        '
        Me.txtdathanhtoan.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtdathanhtoan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdathanhtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdathanhtoan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdathanhtoan.DisplayFormat = "#,### đ"
        Me.txtdathanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdathanhtoan.Increment = 3
        Me.txtdathanhtoan.InputMouseWheelEnabled = False
        Me.txtdathanhtoan.IsInputReadOnly = True
        Me.txtdathanhtoan.Location = New System.Drawing.Point(83, 29)
        Me.txtdathanhtoan.MouseWheelValueChangeEnabled = False
        Me.txtdathanhtoan.Name = "txtdathanhtoan"
        Me.txtdathanhtoan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdathanhtoan.Size = New System.Drawing.Size(132, 23)
        Me.txtdathanhtoan.TabIndex = 98
        Me.txtdathanhtoan.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtdathanhtoan.WatermarkText = "đ"
        '
        'GroupPanel9
        '
        Me.GroupPanel9.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel9.Controls.Add(Me.txttienphongdukien)
        Me.GroupPanel9.Controls.Add(Me.LabelX1)
        Me.GroupPanel9.Controls.Add(Me.dtp2)
        Me.GroupPanel9.Controls.Add(Me.dtp1)
        Me.GroupPanel9.Controls.Add(Me.LabelX10)
        Me.GroupPanel9.Controls.Add(Me.LabelX9)
        Me.GroupPanel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel9.DrawTitleBox = False
        Me.GroupPanel9.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(291, 72)
        '
        '
        '
        Me.GroupPanel9.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel9.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel9.Style.BackColorGradientAngle = 90
        Me.GroupPanel9.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel9.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderLeftWidth = 1
        Me.GroupPanel9.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderRightWidth = 1
        Me.GroupPanel9.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderTopWidth = 1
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
        Me.GroupPanel9.TabIndex = 83
        Me.GroupPanel9.Text = "Thời gian thuê phòng"
        '
        'txttienphongdukien
        '
        '
        '
        '
        Me.txttienphongdukien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttienphongdukien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttienphongdukien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttienphongdukien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttienphongdukien.DisplayFormat = "#,### đ"
        Me.txttienphongdukien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttienphongdukien.Increment = 3
        Me.txttienphongdukien.InputMouseWheelEnabled = False
        Me.txttienphongdukien.IsInputReadOnly = True
        Me.txttienphongdukien.Location = New System.Drawing.Point(144, 28)
        Me.txttienphongdukien.MouseWheelValueChangeEnabled = False
        Me.txttienphongdukien.Name = "txttienphongdukien"
        Me.txttienphongdukien.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttienphongdukien.Size = New System.Drawing.Size(139, 23)
        Me.txttienphongdukien.TabIndex = 232
        Me.txttienphongdukien.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txttienphongdukien.WatermarkText = "đ"
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(7, 30)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(127, 19)
        Me.LabelX1.TabIndex = 231
        Me.LabelX1.Text = "Tiền phòng dự kiến"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(157, 3)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(20, 19)
        Me.LabelX10.TabIndex = 79
        Me.LabelX10.Text = "=>"
        '
        'LabelX9
        '
        Me.LabelX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(-1, 2)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(45, 19)
        Me.LabelX9.TabIndex = 78
        Me.LabelX9.Text = "Từ"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(262, 33)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(58, 19)
        Me.LabelX11.TabIndex = 78
        Me.LabelX11.Text = "Đồ gửi"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX28
        '
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX28.Location = New System.Drawing.Point(270, 61)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(91, 19)
        Me.LabelX28.TabIndex = 85
        Me.LabelX28.Text = "Giảm trừ"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'SuperTabControl1
        '
        '
        '
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 32)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(531, 274)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.SuperTabControl1.TabIndex = 86
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabdichvu, Me.tabchothue, Me.tabkh})
        Me.SuperTabControl1.TabVerticalSpacing = 0
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.btnaddkhach)
        Me.SuperTabControlPanel3.Controls.Add(Me.dgvkhach)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 20)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(531, 254)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.tabkh
        '
        'btnaddkhach
        '
        Me.btnaddkhach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnaddkhach.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnaddkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnaddkhach.Image = My.Resources.Resources.add
        Me.btnaddkhach.Location = New System.Drawing.Point(0, 3)
        Me.btnaddkhach.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnaddkhach.Name = "btnaddkhach"
        Me.btnaddkhach.Size = New System.Drawing.Size(37, 29)
        Me.btnaddkhach.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnaddkhach.TabIndex = 96
        '
        'tabkh
        '
        Me.tabkh.AttachedControl = Me.SuperTabControlPanel3
        Me.tabkh.GlobalItem = False
        Me.tabkh.Name = "tabkh"
        Me.tabkh.Text = "Khách hàng"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.dgvchothue)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(531, 274)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.tabchothue
        '
        'dgvchothue
        '
        Me.dgvchothue.AllowUserToAddRows = False
        Me.dgvchothue.AllowUserToDeleteRows = False
        Me.dgvchothue.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvchothue.BackgroundColor = System.Drawing.Color.White
        Me.dgvchothue.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvchothue.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvchothue.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvchothue.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLabelXColumn1, Me.DataGridViewLabelXColumn2, Me.soluongthue, Me.dongiathue, Me.donvithue, Me.thanhtien, Me.batdau, Me.ketthuc, Me.trado, Me.tinhtrang2, Me.tinhtrangthat, Me.mathue, Me.change, Me.makho, Me.colgiavon, Me.cl2})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvchothue.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvchothue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvchothue.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvchothue.Location = New System.Drawing.Point(0, 0)
        Me.dgvchothue.MultiSelect = False
        Me.dgvchothue.Name = "dgvchothue"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvchothue.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvchothue.RowHeadersVisible = False
        Me.dgvchothue.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvchothue.RowTemplate.Height = 30
        Me.dgvchothue.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvchothue.Size = New System.Drawing.Size(531, 274)
        Me.dgvchothue.TabIndex = 86
        '
        'DataGridViewLabelXColumn1
        '
        Me.DataGridViewLabelXColumn1.HeaderText = "Mã DV"
        Me.DataGridViewLabelXColumn1.Name = "DataGridViewLabelXColumn1"
        Me.DataGridViewLabelXColumn1.ReadOnly = True
        Me.DataGridViewLabelXColumn1.Visible = False
        '
        'DataGridViewLabelXColumn2
        '
        Me.DataGridViewLabelXColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewLabelXColumn2.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewLabelXColumn2.FillWeight = 95.36802!
        Me.DataGridViewLabelXColumn2.HeaderText = "Tên DV"
        Me.DataGridViewLabelXColumn2.Name = "DataGridViewLabelXColumn2"
        Me.DataGridViewLabelXColumn2.ReadOnly = True
        '
        'soluongthue
        '
        '
        '
        '
        Me.soluongthue.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluongthue.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Khaki
        Me.soluongthue.DefaultCellStyle = DataGridViewCellStyle16
        Me.soluongthue.DisplayFormat = "#,##0.###"
        Me.soluongthue.FillWeight = 137.0558!
        Me.soluongthue.HeaderText = "Số lượng"
        Me.soluongthue.Increment = 1.0R
        Me.soluongthue.Name = "soluongthue"
        Me.soluongthue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dongiathue
        '
        '
        '
        '
        Me.dongiathue.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.dongiathue.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Khaki
        Me.dongiathue.DefaultCellStyle = DataGridViewCellStyle3
        Me.dongiathue.DisplayFormat = "#,###"
        Me.dongiathue.FillWeight = 95.36802!
        Me.dongiathue.HeaderText = "Đơn giá"
        Me.dongiathue.Increment = 1.0R
        Me.dongiathue.Name = "dongiathue"
        Me.dongiathue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'donvithue
        '
        Me.donvithue.FillWeight = 95.36802!
        Me.donvithue.HeaderText = "Đơn vị thuê"
        Me.donvithue.Name = "donvithue"
        Me.donvithue.ReadOnly = True
        '
        'thanhtien
        '
        '
        '
        '
        Me.thanhtien.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.thanhtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thanhtien.DisplayFormat = "#,###"
        Me.thanhtien.FillWeight = 95.36802!
        Me.thanhtien.HeaderText = "Thành tiền"
        Me.thanhtien.Increment = 1.0R
        Me.thanhtien.Name = "thanhtien"
        Me.thanhtien.ReadOnly = True
        Me.thanhtien.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'batdau
        '
        '
        '
        '
        Me.batdau.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.batdau.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.CustomFormat = "HH:mm dd/MM"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Khaki
        Me.batdau.DefaultCellStyle = DataGridViewCellStyle17
        Me.batdau.FillWeight = 95.36802!
        Me.batdau.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.batdau.HeaderText = "Bắt đầu"
        Me.batdau.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.batdau.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.batdau.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.batdau.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.batdau.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.batdau.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.batdau.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.batdau.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.batdau.Name = "batdau"
        Me.batdau.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ketthuc
        '
        '
        '
        '
        Me.ketthuc.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.ketthuc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ketthuc.CustomFormat = "HH:mm dd/MM"
        Me.ketthuc.FillWeight = 95.36802!
        Me.ketthuc.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.ketthuc.HeaderText = "Kết thúc"
        Me.ketthuc.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.ketthuc.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ketthuc.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ketthuc.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.ketthuc.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ketthuc.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.ketthuc.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.ketthuc.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.ketthuc.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ketthuc.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ketthuc.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.ketthuc.Name = "ketthuc"
        Me.ketthuc.ReadOnly = True
        '
        'trado
        '
        Me.trado.FillWeight = 95.36802!
        Me.trado.HeaderText = "Thao tác"
        Me.trado.Name = "trado"
        Me.trado.ReadOnly = True
        Me.trado.Text = Nothing
        '
        'tinhtrang2
        '
        Me.tinhtrang2.FillWeight = 95.36802!
        Me.tinhtrang2.HeaderText = "Tình trạng"
        Me.tinhtrang2.Name = "tinhtrang2"
        Me.tinhtrang2.ReadOnly = True
        Me.tinhtrang2.Visible = False
        '
        'tinhtrangthat
        '
        '
        '
        '
        Me.tinhtrangthat.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tinhtrangthat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tinhtrangthat.HeaderText = "tình trạng thật"
        Me.tinhtrangthat.Name = "tinhtrangthat"
        Me.tinhtrangthat.ReadOnly = True
        Me.tinhtrangthat.Visible = False
        '
        'mathue
        '
        Me.mathue.HeaderText = "mã thuê"
        Me.mathue.Name = "mathue"
        Me.mathue.Visible = False
        '
        'change
        '
        Me.change.HeaderText = "change"
        Me.change.Name = "change"
        Me.change.ReadOnly = True
        Me.change.Visible = False
        '
        'makho
        '
        '
        '
        '
        Me.makho.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.makho.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.makho.HeaderText = "mã kho"
        Me.makho.Name = "makho"
        Me.makho.Visible = False
        '
        'colgiavon
        '
        '
        '
        '
        Me.colgiavon.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.colgiavon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.colgiavon.HeaderText = "Giá vốn"
        Me.colgiavon.Name = "colgiavon"
        Me.colgiavon.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colgiavon.Visible = False
        '
        'cl2
        '
        Me.cl2.HeaderText = "chủng loại"
        Me.cl2.Name = "cl2"
        Me.cl2.Visible = False
        '
        'tabchothue
        '
        Me.tabchothue.AttachedControl = Me.SuperTabControlPanel2
        Me.tabchothue.GlobalItem = False
        Me.tabchothue.Name = "tabchothue"
        Me.tabchothue.Text = "Cho thuê"
        Me.tabchothue.Visible = False
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.lblchonkhomau)
        Me.SuperTabControlPanel1.Controls.Add(Me.ckbinchitiet)
        Me.SuperTabControlPanel1.Controls.Add(Me.dgv_ban_hang)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 20)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(531, 254)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tabdichvu
        '
        'lblchonkhomau
        '
        Me.lblchonkhomau.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblchonkhomau.AutoSize = True
        Me.lblchonkhomau.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblchonkhomau.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblchonkhomau.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblchonkhomau.Location = New System.Drawing.Point(373, 230)
        Me.lblchonkhomau.Name = "lblchonkhomau"
        Me.lblchonkhomau.Size = New System.Drawing.Size(89, 18)
        Me.lblchonkhomau.TabIndex = 160
        Me.lblchonkhomau.Text = "Chọn kho mẫu"
        Me.lblchonkhomau.Visible = False
        '
        'dgv_ban_hang
        '
        Me.dgv_ban_hang.AllowUserToAddRows = False
        Me.dgv_ban_hang.AllowUserToDeleteRows = False
        Me.dgv_ban_hang.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_ban_hang.BackgroundColor = System.Drawing.Color.White
        Me.dgv_ban_hang.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_ban_hang.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgv_ban_hang.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_ban_hang.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ma_dich_vu, Me.ten_dich_vu, Me.so_luong, Me.don_vi, Me.don_gia, Me.thanh_tien, Me.soluong2, Me.cbmakho, Me.DataGridViewButtonXColumn1, Me.tonkho, Me.sanpham, Me.giavondgv, Me.ngay, Me.cl})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_ban_hang.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgv_ban_hang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_ban_hang.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv_ban_hang.Location = New System.Drawing.Point(0, 0)
        Me.dgv_ban_hang.MultiSelect = False
        Me.dgv_ban_hang.Name = "dgv_ban_hang"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_ban_hang.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgv_ban_hang.RowHeadersVisible = False
        Me.dgv_ban_hang.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv_ban_hang.RowTemplate.Height = 30
        Me.dgv_ban_hang.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_ban_hang.Size = New System.Drawing.Size(531, 254)
        Me.dgv_ban_hang.TabIndex = 85
        '
        'ma_dich_vu
        '
        Me.ma_dich_vu.HeaderText = "Mã DV"
        Me.ma_dich_vu.Name = "ma_dich_vu"
        Me.ma_dich_vu.ReadOnly = True
        Me.ma_dich_vu.Visible = False
        '
        'ten_dich_vu
        '
        Me.ten_dich_vu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.ten_dich_vu.DefaultCellStyle = DataGridViewCellStyle2
        Me.ten_dich_vu.HeaderText = "Tên DV"
        Me.ten_dich_vu.Name = "ten_dich_vu"
        Me.ten_dich_vu.ReadOnly = True
        '
        'so_luong
        '
        Me.so_luong.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        '
        '
        Me.so_luong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.so_luong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Khaki
        Me.so_luong.DefaultCellStyle = DataGridViewCellStyle9
        Me.so_luong.DisplayFormat = "#,##0.###"
        Me.so_luong.HeaderText = "Số Lượng"
        Me.so_luong.Increment = 1.0R
        Me.so_luong.Name = "so_luong"
        Me.so_luong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'don_vi
        '
        Me.don_vi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.don_vi.DefaultCellStyle = DataGridViewCellStyle4
        Me.don_vi.HeaderText = "Đơn Vị"
        Me.don_vi.Name = "don_vi"
        Me.don_vi.ReadOnly = True
        '
        'don_gia
        '
        Me.don_gia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        '
        '
        Me.don_gia.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.don_gia.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.don_gia.DefaultCellStyle = DataGridViewCellStyle5
        Me.don_gia.DisplayFormat = "#,###"
        Me.don_gia.HeaderText = "Đơn Giá"
        Me.don_gia.Increment = 1.0R
        Me.don_gia.Name = "don_gia"
        Me.don_gia.ReadOnly = True
        Me.don_gia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'thanh_tien
        '
        Me.thanh_tien.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        '
        '
        Me.thanh_tien.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.thanh_tien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thanh_tien.DisplayFormat = "#,###"
        Me.thanh_tien.HeaderText = "Thành Tiền"
        Me.thanh_tien.Increment = 1.0R
        Me.thanh_tien.Name = "thanh_tien"
        Me.thanh_tien.ReadOnly = True
        Me.thanh_tien.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'soluong2
        '
        '
        '
        '
        Me.soluong2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluong2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.soluong2.DisplayFormat = "#,##0.###"
        Me.soluong2.HeaderText = "Số lượng tồn"
        Me.soluong2.Increment = 1.0R
        Me.soluong2.Name = "soluong2"
        Me.soluong2.ReadOnly = True
        Me.soluong2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.soluong2.Visible = False
        '
        'cbmakho
        '
        Me.cbmakho.DropDownHeight = 106
        Me.cbmakho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmakho.DropDownWidth = 121
        Me.cbmakho.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbmakho.HeaderText = "Mã kho"
        Me.cbmakho.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbmakho.IntegralHeight = False
        Me.cbmakho.ItemHeight = 15
        Me.cbmakho.Name = "cbmakho"
        Me.cbmakho.ReadOnly = True
        Me.cbmakho.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbmakho.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'DataGridViewButtonXColumn1
        '
        Me.DataGridViewButtonXColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewButtonXColumn1.HeaderText = "Trả lại"
        Me.DataGridViewButtonXColumn1.Image = CType(resources.GetObject("DataGridViewButtonXColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.ReadOnly = True
        Me.DataGridViewButtonXColumn1.Text = Nothing
        '
        'tonkho
        '
        '
        '
        '
        Me.tonkho.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tonkho.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tonkho.HeaderText = "tonkho"
        Me.tonkho.Name = "tonkho"
        Me.tonkho.Visible = False
        '
        'sanpham
        '
        '
        '
        '
        Me.sanpham.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.sanpham.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sanpham.HeaderText = "sanpham"
        Me.sanpham.Name = "sanpham"
        Me.sanpham.Visible = False
        '
        'giavondgv
        '
        '
        '
        '
        Me.giavondgv.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.giavondgv.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.giavondgv.HeaderText = "giavon"
        Me.giavondgv.Name = "giavondgv"
        Me.giavondgv.Visible = False
        '
        'ngay
        '
        Me.ngay.HeaderText = "Ngày"
        Me.ngay.Name = "ngay"
        Me.ngay.ReadOnly = True
        Me.ngay.Visible = False
        '
        'cl
        '
        Me.cl.HeaderText = "chủng loại"
        Me.cl.Name = "cl"
        Me.cl.Visible = False
        '
        'tabdichvu
        '
        Me.tabdichvu.AttachedControl = Me.SuperTabControlPanel1
        Me.tabdichvu.GlobalItem = False
        Me.tabdichvu.Name = "tabdichvu"
        Me.tabdichvu.Text = "Dịch vụ "
        '
        'GroupPanel6
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.btnthemhangmoi)
        Me.GroupPanel6.Controls.Add(Me.dgvkho)
        Me.GroupPanel6.Controls.Add(Me.tb)
        Me.GroupPanel6.Controls.Add(Me.SuperTabStrip1)
        Me.GroupPanel6.Controls.Add(Me.cbloaikho)
        Me.GroupPanel6.Controls.Add(Me.txttimkiem)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel6.DrawTitleBox = False
        Me.GroupPanel6.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(268, 586)
        '
        '
        '
        Me.GroupPanel6.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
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
        Me.GroupPanel6.TabIndex = 85
        Me.GroupPanel6.Text = "Cập nhật dịch vụ"
        '
        'btnthemhangmoi
        '
        Me.btnthemhangmoi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthemhangmoi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnthemhangmoi.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnthemhangmoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthemhangmoi.Image = My.Resources.Resources.add
        Me.btnthemhangmoi.Location = New System.Drawing.Point(10, 496)
        Me.btnthemhangmoi.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnthemhangmoi.Name = "btnthemhangmoi"
        Me.btnthemhangmoi.Size = New System.Drawing.Size(37, 29)
        Me.btnthemhangmoi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthemhangmoi.TabIndex = 202
        Me.btnthemhangmoi.Tooltip = "Thêm mặt hàng mới"
        '
        'dgvkho
        '
        Me.dgvkho.AllowUserToAddRows = False
        Me.dgvkho.AllowUserToDeleteRows = False
        Me.dgvkho.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkho.BackgroundColor = System.Drawing.Color.White
        Me.dgvkho.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkho.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvkho.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvkho.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvkho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkho.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkho.Location = New System.Drawing.Point(0, 78)
        Me.dgvkho.Name = "dgvkho"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkho.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvkho.RowHeadersVisible = False
        Me.dgvkho.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkho.RowTemplate.Height = 30
        Me.dgvkho.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkho.Size = New System.Drawing.Size(267, 457)
        Me.dgvkho.TabIndex = 200
        '
        'SuperTabStrip1
        '
        Me.SuperTabStrip1.AutoSelectAttachedControl = False
        '
        '
        '
        Me.SuperTabStrip1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SuperTabStrip1.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.SuperTabStrip1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabStrip1.ControlBox.MenuBox.Name = ""
        Me.SuperTabStrip1.ControlBox.Name = ""
        Me.SuperTabStrip1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabStrip1.ControlBox.MenuBox, Me.SuperTabStrip1.ControlBox.CloseBox})
        Me.SuperTabStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SuperTabStrip1.Location = New System.Drawing.Point(0, 50)
        Me.SuperTabStrip1.Name = "SuperTabStrip1"
        Me.SuperTabStrip1.ReorderTabsEnabled = True
        Me.SuperTabStrip1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SuperTabStrip1.SelectedTabIndex = 0
        Me.SuperTabStrip1.Size = New System.Drawing.Size(267, 28)
        Me.SuperTabStrip1.TabCloseButtonHot = Nothing
        Me.SuperTabStrip1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.SuperTabStrip1.TabIndex = 199
        Me.SuperTabStrip1.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.MultiLine
        Me.SuperTabStrip1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1})
        Me.SuperTabStrip1.TabVerticalSpacing = 5
        Me.SuperTabStrip1.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Tất cả"
        '
        'cbloaikho
        '
        Me.cbloaikho.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbloaikho.DisplayMember = "Text"
        Me.cbloaikho.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbloaikho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbloaikho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbloaikho.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbloaikho.FormattingEnabled = True
        Me.cbloaikho.ItemHeight = 17
        Me.cbloaikho.Items.AddRange(New Object() {Me.ComboItem3, Me.ComboItem4})
        Me.cbloaikho.Location = New System.Drawing.Point(0, 27)
        Me.cbloaikho.Name = "cbloaikho"
        Me.cbloaikho.Size = New System.Drawing.Size(267, 23)
        Me.cbloaikho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbloaikho.TabIndex = 198
        Me.cbloaikho.WatermarkText = "Chọn kho"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "In nhiệt"
        Me.ComboItem3.Value = "0"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "In thường"
        Me.ComboItem4.Value = "1"
        '
        'txttimkiem
        '
        Me.txttimkiem.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttimkiem.Border.Class = "TextBoxBorder"
        Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem.Dock = System.Windows.Forms.DockStyle.Top
        Me.txttimkiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimkiem.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem.Location = New System.Drawing.Point(0, 0)
        Me.txttimkiem.Margin = New System.Windows.Forms.Padding(0)
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.PreventEnterBeep = True
        Me.txttimkiem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttimkiem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txttimkiem.Size = New System.Drawing.Size(267, 27)
        Me.txttimkiem.TabIndex = 6
        Me.txttimkiem.WatermarkImage = My.Resources.Resources.search
        '
        'GroupPanel7
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.SuperTabControl1)
        Me.GroupPanel7.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel7.Controls.Add(Me.GroupPanel1)
        Me.GroupPanel7.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel7.Location = New System.Drawing.Point(268, 0)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(531, 586)
        '
        '
        '
        Me.GroupPanel7.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel7.TabIndex = 86
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menuxemchitiet})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(138, 26)
        '
        'Menuxemchitiet
        '
        Me.Menuxemchitiet.Image = My.Resources.Resources.baocaotonkho
        Me.Menuxemchitiet.Name = "Menuxemchitiet"
        Me.Menuxemchitiet.Size = New System.Drawing.Size(137, 22)
        Me.Menuxemchitiet.Text = "Xem chi tiết"
        '
        'DataGridViewButtonXColumn2
        '
        Me.DataGridViewButtonXColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewButtonXColumn2.FillWeight = 30.0!
        Me.DataGridViewButtonXColumn2.HeaderText = "Xóa"
        Me.DataGridViewButtonXColumn2.Image = CType(resources.GetObject("DataGridViewButtonXColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn2.Name = "DataGridViewButtonXColumn2"
        Me.DataGridViewButtonXColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonXColumn2.Text = Nothing
        Me.DataGridViewButtonXColumn2.Width = 36
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.FillWeight = 30.0!
        Me.DataGridViewImageColumn1.HeaderText = "Xóa"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 33
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.FillWeight = 30.0!
        Me.DataGridViewImageColumn2.HeaderText = "Sửa"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.edit
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Width = 33
        '
        'frmthuephong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(799, 586)
        Me.Controls.Add(Me.GroupPanel7)
        Me.Controls.Add(Me.GroupPanel6)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(393, 285)
        Me.Name = "frmthuephong"
        Me.Opacity = 0.95R
        Me.RenderFormIcon = False
        Me.RenderFormText = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thuê phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        CType(Me.txtchuyenphong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtphuthu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtthanhtoantruoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtansang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvkhach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        CType(Me.txtphisale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiatrihd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel11.ResumeLayout(False)
        Me.grbdathanhtoan.ResumeLayout(False)
        CType(Me.txtdathanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel9.ResumeLayout(False)
        Me.GroupPanel9.PerformLayout()
        CType(Me.txttienphongdukien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.dgvchothue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel1.PerformLayout()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
