Partial Class frmtrabancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel10 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbloaikho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.btnthemhangmoi = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTabStrip1 = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.dgvkho = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel16 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txttenphong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txtloaiphong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtmathuephong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtghichu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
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
        Me.cl = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tabdichvu = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnaddkhach = New DevComponents.DotNetBar.ButtonX()
        Me.dgvkhach = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.hoten = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.sogiayto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dienthoai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dia_chi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.khachchinh = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.makh = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.capnhat = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.suakh = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.tabchothue = New DevComponents.DotNetBar.SuperTabItem()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel12 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.txtdichvu = New DevComponents.Editors.IntegerInput()
        Me.grp1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtphuthu = New DevComponents.Editors.IntegerInput()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txtgiamtruphantram = New DevComponents.Editors.IntegerInput()
        Me.txtgiamtru = New DevComponents.Editors.IntegerInput()
        Me.grpvat = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.ckbvatdichvu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbvattongtien = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtvat = New DevComponents.Editors.IntegerInput()
        Me.GroupPanel11 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.txttongtien = New DevComponents.Editors.IntegerInput()
        Me.grpdattruoc = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.txtdattruoc = New DevComponents.Editors.IntegerInput()
        Me.grpcongno = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbcongno = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtcongno = New DevComponents.Editors.IntegerInput()
        Me.grptichdiem = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbsudungdiem = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtsudungdiem = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.txtthanhtoan = New DevComponents.Editors.IntegerInput()
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel13 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtkhachno = New DevComponents.Editors.IntegerInput()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckinhoadon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbinchitiet = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel17 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btntraphong = New DevComponents.DotNetBar.ButtonX()
        Me.btntratheonhom = New DevComponents.DotNetBar.ButtonItem()
        Me.btnluuvathoat = New DevComponents.DotNetBar.ButtonItem()
        Me.btnintamtinh = New DevComponents.DotNetBar.ButtonItem()
        Me.btnchuyentien = New DevComponents.DotNetBar.ButtonItem()
        Me.btnled = New DevComponents.DotNetBar.ButtonItem()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        ' Declared by the form and used by none of its code: created so that no field stays Nothing.
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Up = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewButtonXColumn2 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewButtonXColumn3 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvkhach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel9 (store: tabs by kind, search, stock grid; hidden without permission 32)
        '
        Me.GroupPanel9.Controls.Add(Me.dgvkho)
        Me.GroupPanel9.Controls.Add(Me.SuperTabStrip1)
        Me.GroupPanel9.Controls.Add(Me.GroupPanel10)
        Me.GroupPanel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(420, 680)
        Me.GroupPanel9.TabIndex = 0
        Me.GroupPanel9.Text = "Cập nhật dịch vụ"
        '
        'GroupPanel10
        '
        Me.GroupPanel10.Controls.Add(Me.LabelX20)
        Me.GroupPanel10.Controls.Add(Me.txttimkiem)
        Me.GroupPanel10.Controls.Add(Me.cbloaikho)
        Me.GroupPanel10.Controls.Add(Me.btnthemhangmoi)
        Me.GroupPanel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel10.Name = "GroupPanel10"
        Me.GroupPanel10.Size = New System.Drawing.Size(420, 36)
        Me.GroupPanel10.TabIndex = 0
        '
        'LabelX20
        '
        Me.LabelX20.Location = New System.Drawing.Point(3, 7)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(60, 20)
        Me.LabelX20.Text = "Tìm kiếm"
        '
        'txttimkiem
        '
        Me.txttimkiem.Location = New System.Drawing.Point(66, 6)
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.Size = New System.Drawing.Size(170, 22)
        Me.txttimkiem.TabIndex = 0
        Me.txttimkiem.WatermarkText = "Tên hàng hoặc mã vạch"
        '
        'cbloaikho
        '
        Me.cbloaikho.DisplayMember = "Text"
        Me.cbloaikho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbloaikho.Location = New System.Drawing.Point(240, 6)
        Me.cbloaikho.Name = "cbloaikho"
        Me.cbloaikho.Size = New System.Drawing.Size(110, 22)
        Me.cbloaikho.TabIndex = 1
        Me.ComboItem3.Text = "In nhiệt"
        Me.ComboItem4.Text = "In thường"
        '
        'btnthemhangmoi
        '
        Me.btnthemhangmoi.Location = New System.Drawing.Point(354, 5)
        Me.btnthemhangmoi.Name = "btnthemhangmoi"
        Me.btnthemhangmoi.Size = New System.Drawing.Size(62, 24)
        Me.btnthemhangmoi.TabIndex = 2
        Me.btnthemhangmoi.Text = "Hàng mới"
        '
        'SuperTabStrip1
        '
        Me.SuperTabStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SuperTabStrip1.Name = "SuperTabStrip1"
        Me.SuperTabStrip1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1})
        Me.SuperTabStrip1.TabIndex = 1
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Tất cả"
        '
        'dgvkho (columns come from chitietlohang.filltbkhoban in cbloaikho_SelectedIndexChanged)
        '
        Me.dgvkho.AllowUserToAddRows = False
        Me.dgvkho.AllowUserToDeleteRows = False
        Me.dgvkho.BackgroundColor = System.Drawing.Color.White
        Me.dgvkho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkho.Name = "dgvkho"
        Me.dgvkho.RowHeadersVisible = False
        Me.dgvkho.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkho.TabIndex = 2
        '
        'GroupPanel16 (middle: the table, its order and its guests)
        '
        Me.GroupPanel16.Controls.Add(Me.SuperTabControl1)
        Me.GroupPanel16.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel16.Controls.Add(Me.GroupPanel1)
        Me.GroupPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel16.Name = "GroupPanel16"
        Me.GroupPanel16.TabIndex = 1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.LabelX8)
        Me.GroupPanel1.Controls.Add(Me.txttenphong)
        Me.GroupPanel1.Controls.Add(Me.LabelX9)
        Me.GroupPanel1.Controls.Add(Me.txtloaiphong)
        Me.GroupPanel1.Controls.Add(Me.txtmathuephong)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.dtp1)
        Me.GroupPanel1.Controls.Add(Me.LabelX7)
        Me.GroupPanel1.Controls.Add(Me.dtp2)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(420, 62)
        Me.GroupPanel1.TabIndex = 0
        Me.LabelX8.Location = New System.Drawing.Point(3, 5)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(60, 20)
        Me.LabelX8.Text = "Tên bàn"
        Me.txttenphong.Location = New System.Drawing.Point(66, 4)
        Me.txttenphong.Name = "txttenphong"
        Me.txttenphong.ReadOnly = True
        Me.txttenphong.Size = New System.Drawing.Size(100, 22)
        Me.LabelX9.Location = New System.Drawing.Point(170, 5)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(60, 20)
        Me.LabelX9.Text = "Loại bàn"
        Me.txtloaiphong.Location = New System.Drawing.Point(232, 4)
        Me.txtloaiphong.Name = "txtloaiphong"
        Me.txtloaiphong.ReadOnly = True
        Me.txtloaiphong.Size = New System.Drawing.Size(100, 22)
        Me.txtmathuephong.Location = New System.Drawing.Point(336, 4)
        Me.txtmathuephong.Name = "txtmathuephong"
        Me.txtmathuephong.ReadOnly = True
        Me.txtmathuephong.Size = New System.Drawing.Size(80, 22)
        Me.LabelX5.Location = New System.Drawing.Point(3, 33)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(60, 20)
        Me.LabelX5.Text = "Giờ vào"
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsInputReadOnly = True
        Me.dtp1.Location = New System.Drawing.Point(66, 32)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(140, 22)
        Me.LabelX7.Location = New System.Drawing.Point(210, 33)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(50, 20)
        Me.LabelX7.Text = "Giờ ra"
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.IsInputReadOnly = True
        Me.dtp2.Location = New System.Drawing.Point(262, 32)
        Me.dtp2.Name = "dtp2"
        Me.dtp2.Size = New System.Drawing.Size(140, 22)
        '
        'GroupPanel4 (note)
        '
        Me.GroupPanel4.Controls.Add(Me.LabelX3)
        Me.GroupPanel4.Controls.Add(Me.txtghichu)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(420, 52)
        Me.GroupPanel4.TabIndex = 2
        Me.LabelX3.Location = New System.Drawing.Point(3, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(60, 20)
        Me.LabelX3.Text = "Ghi chú"
        Me.txtghichu.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtghichu.Location = New System.Drawing.Point(66, 3)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(350, 44)
        Me.txtghichu.TabIndex = 0
        '
        'SuperTabControl1
        '
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabdichvu, Me.tabchothue})
        Me.SuperTabControl1.TabIndex = 1
        Me.SuperTabControl1.SelectedTabIndex = 0
        '
        'SuperTabControlPanel1 / tabdichvu
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.dgv_ban_hang)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.TabItem = Me.tabdichvu
        Me.tabdichvu.AttachedControl = Me.SuperTabControlPanel1
        Me.tabdichvu.Name = "tabdichvu"
        Me.tabdichvu.Text = "Dịch vụ"
        '
        'dgv_ban_hang (column order is read by index: 0 code ... 12 kind)
        '
        Me.dgv_ban_hang.AllowUserToAddRows = False
        Me.dgv_ban_hang.AllowUserToDeleteRows = False
        Me.dgv_ban_hang.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_ban_hang.BackgroundColor = System.Drawing.Color.White
        Me.dgv_ban_hang.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ma_dich_vu, Me.ten_dich_vu, Me.so_luong, Me.don_vi, Me.don_gia, Me.thanh_tien, Me.soluong2, Me.cbmakho, Me.DataGridViewButtonXColumn1, Me.tonkho, Me.sanpham, Me.giavondgv, Me.cl})
        Me.dgv_ban_hang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_ban_hang.Name = "dgv_ban_hang"
        Me.dgv_ban_hang.RowHeadersVisible = False
        Me.dgv_ban_hang.TabIndex = 0
        Me.ma_dich_vu.HeaderText = "Mã"
        Me.ma_dich_vu.Name = "ma_dich_vu"
        Me.ma_dich_vu.ReadOnly = True
        Me.ma_dich_vu.Visible = False
        Me.ten_dich_vu.FillWeight = 180.0!
        Me.ten_dich_vu.HeaderText = "Tên dịch vụ"
        Me.ten_dich_vu.Name = "ten_dich_vu"
        Me.ten_dich_vu.ReadOnly = True
        Me.so_luong.HeaderText = "SL"
        Me.so_luong.Name = "so_luong"
        Me.don_vi.HeaderText = "Đơn vị"
        Me.don_vi.Name = "don_vi"
        Me.don_vi.ReadOnly = True
        Me.don_gia.DisplayFormat = "#,###"
        Me.don_gia.HeaderText = "Đơn giá"
        Me.don_gia.Name = "don_gia"
        Me.don_gia.ReadOnly = True
        Me.thanh_tien.DisplayFormat = "#,###"
        Me.thanh_tien.HeaderText = "Thành tiền"
        Me.thanh_tien.Name = "thanh_tien"
        Me.thanh_tien.ReadOnly = True
        Me.soluong2.HeaderText = "SL đã lưu"
        Me.soluong2.Name = "soluong2"
        Me.soluong2.ReadOnly = True
        Me.soluong2.Visible = False
        Me.cbmakho.HeaderText = "Kho"
        Me.cbmakho.Name = "cbmakho"
        Me.cbmakho.ReadOnly = True
        Me.DataGridViewButtonXColumn1.FillWeight = 30.0!
        Me.DataGridViewButtonXColumn1.HeaderText = "Bớt"
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.Text = "-"
        Me.DataGridViewButtonXColumn1.UseColumnTextForButtonValue = True
        Me.tonkho.HeaderText = "Tồn kho"
        Me.tonkho.Name = "tonkho"
        Me.tonkho.Visible = False
        Me.sanpham.HeaderText = "Sản phẩm"
        Me.sanpham.Name = "sanpham"
        Me.sanpham.Visible = False
        Me.giavondgv.HeaderText = "Giá vốn"
        Me.giavondgv.Name = "giavondgv"
        Me.giavondgv.Visible = False
        Me.cl.HeaderText = "CL"
        Me.cl.Name = "cl"
        Me.cl.Visible = False
        '
        'SuperTabControlPanel2 / tabchothue (guests; btnaddkhach sits over the grid's corner)
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.btnaddkhach)
        Me.SuperTabControlPanel2.Controls.Add(Me.dgvkhach)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.TabItem = Me.tabchothue
        Me.tabchothue.AttachedControl = Me.SuperTabControlPanel2
        Me.tabchothue.Name = "tabchothue"
        Me.tabchothue.Text = "Khách hàng"
        Me.btnaddkhach.Location = New System.Drawing.Point(0, 0)
        Me.btnaddkhach.Name = "btnaddkhach"
        Me.btnaddkhach.Size = New System.Drawing.Size(40, 24)
        Me.btnaddkhach.TabIndex = 1
        Me.btnaddkhach.Text = "+"
        '
        'dgvkhach (0 delete, 1 name/id, 2 id paper, 3 phone, 4 address, 5 main guest, 6 id, 7 changed, 8 edit)
        '
        Me.dgvkhach.AllowUserToDeleteRows = False
        Me.dgvkhach.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkhach.BackgroundColor = System.Drawing.Color.White
        Me.dgvkhach.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.hoten, Me.sogiayto, Me.dienthoai, Me.dia_chi, Me.khachchinh, Me.makh, Me.capnhat, Me.suakh})
        Me.dgvkhach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkhach.Name = "dgvkhach"
        Me.dgvkhach.TabIndex = 0
        Me.xoa.FillWeight = 25.0!
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Name = "xoa"
        Me.xoa.Text = "X"
        Me.xoa.UseColumnTextForButtonValue = True
        Me.hoten.DisplayMember = "Text"
        Me.hoten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.hoten.FillWeight = 150.0!
        Me.hoten.HeaderText = "Họ tên"
        Me.hoten.Name = "hoten"
        Me.sogiayto.HeaderText = "Số giấy tờ"
        Me.sogiayto.Name = "sogiayto"
        Me.dienthoai.HeaderText = "Điện thoại"
        Me.dienthoai.Name = "dienthoai"
        Me.dia_chi.HeaderText = "Địa chỉ"
        Me.dia_chi.Name = "dia_chi"
        Me.khachchinh.FillWeight = 30.0!
        Me.khachchinh.HeaderText = "KC"
        Me.khachchinh.Name = "khachchinh"
        Me.khachchinh.ToolTipText = "Chọn khách để in ra hóa đơn"
        Me.makh.HeaderText = "Mã KH"
        Me.makh.Name = "makh"
        Me.makh.Visible = False
        Me.capnhat.HeaderText = "cap nhat"
        Me.capnhat.Name = "capnhat"
        Me.capnhat.Visible = False
        Me.suakh.FillWeight = 30.0!
        Me.suakh.HeaderText = "Sửa"
        Me.suakh.Name = "suakh"
        Me.suakh.Text = "..."
        Me.suakh.UseColumnTextForButtonValue = True
        '
        'GroupPanel6 (right: amounts, print options, message, buttons)
        '
        Me.GroupPanel6.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel7)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel17)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(330, 680)
        Me.GroupPanel6.TabIndex = 2
        '
        'GroupPanel3 (one 28-pixel row per amount; Load takes 28 off for each row it hides)
        '
        Me.GroupPanel3.Controls.Add(Me.GroupPanel13)
        Me.GroupPanel3.Controls.Add(Me.GroupPanel8)
        Me.GroupPanel3.Controls.Add(Me.grptichdiem)
        Me.GroupPanel3.Controls.Add(Me.grpcongno)
        Me.GroupPanel3.Controls.Add(Me.grpdattruoc)
        Me.GroupPanel3.Controls.Add(Me.GroupPanel11)
        Me.GroupPanel3.Controls.Add(Me.grpvat)
        Me.GroupPanel3.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel3.Controls.Add(Me.grp1)
        Me.GroupPanel3.Controls.Add(Me.GroupPanel12)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(330, 280)
        Me.GroupPanel3.TabIndex = 0
        SetRow(Me.GroupPanel12, "GroupPanel12", Me.LabelX14, "LabelX14", "Tiền dịch vụ")
        Me.txtdichvu.IsInputReadOnly = True
        SetAmount(Me.GroupPanel12, Me.txtdichvu, "txtdichvu", 120, 200)
        SetRow(Me.grp1, "grp1", Me.LabelX15, "LabelX15", "Phụ thu")
        SetAmount(Me.grp1, Me.txtphuthu, "txtphuthu", 120, 200)
        SetRow(Me.GroupPanel2, "GroupPanel2", Me.LabelX16, "LabelX16", "Giảm trừ")
        Me.txtgiamtruphantram.DisplayFormat = "0'%'"
        Me.txtgiamtruphantram.MaxValue = 100
        Me.txtgiamtruphantram.MinValue = 0
        SetAmount(Me.GroupPanel2, Me.txtgiamtruphantram, "txtgiamtruphantram", 120, 50)
        SetAmount(Me.GroupPanel2, Me.txtgiamtru, "txtgiamtru", 174, 146)
        SetRow(Me.grpvat, "grpvat", Me.LabelX1, "LabelX1", "VAT")
        Me.ckbvatdichvu.Location = New System.Drawing.Point(60, 3)
        Me.ckbvatdichvu.Name = "ckbvatdichvu"
        Me.ckbvatdichvu.Size = New System.Drawing.Size(58, 22)
        Me.ckbvatdichvu.Text = "DV"
        Me.ckbvattongtien.Location = New System.Drawing.Point(120, 3)
        Me.ckbvattongtien.Name = "ckbvattongtien"
        Me.ckbvattongtien.Size = New System.Drawing.Size(60, 22)
        Me.ckbvattongtien.Text = "Tổng"
        Me.grpvat.Controls.Add(Me.ckbvatdichvu)
        Me.grpvat.Controls.Add(Me.ckbvattongtien)
        SetAmount(Me.grpvat, Me.txtvat, "txtvat", 184, 136)
        SetRow(Me.GroupPanel11, "GroupPanel11", Me.LabelX17, "LabelX17", "Tổng tiền")
        Me.txttongtien.IsInputReadOnly = True
        SetAmount(Me.GroupPanel11, Me.txttongtien, "txttongtien", 120, 200)
        SetRow(Me.grpdattruoc, "grpdattruoc", Me.LabelX18, "LabelX18", "Đặt trước")
        Me.txtdattruoc.IsInputReadOnly = True
        SetAmount(Me.grpdattruoc, Me.txtdattruoc, "txtdattruoc", 120, 200)
        SetRow(Me.grpcongno, "grpcongno", Nothing, "", "")
        Me.ckbcongno.Location = New System.Drawing.Point(3, 3)
        Me.ckbcongno.Name = "ckbcongno"
        Me.ckbcongno.Size = New System.Drawing.Size(110, 22)
        Me.ckbcongno.Text = "Trả nợ cũ"
        Me.grpcongno.Controls.Add(Me.ckbcongno)
        Me.txtcongno.IsInputReadOnly = True
        SetAmount(Me.grpcongno, Me.txtcongno, "txtcongno", 120, 200)
        SetRow(Me.grptichdiem, "grptichdiem", Nothing, "", "")
        Me.ckbsudungdiem.Location = New System.Drawing.Point(3, 3)
        Me.ckbsudungdiem.Name = "ckbsudungdiem"
        Me.ckbsudungdiem.Size = New System.Drawing.Size(110, 22)
        Me.ckbsudungdiem.Text = "Dùng điểm"
        Me.grptichdiem.Controls.Add(Me.ckbsudungdiem)
        Me.txtsudungdiem.Location = New System.Drawing.Point(120, 3)
        Me.txtsudungdiem.MinValue = 0
        Me.txtsudungdiem.Name = "txtsudungdiem"
        Me.txtsudungdiem.Size = New System.Drawing.Size(200, 22)
        Me.grptichdiem.Controls.Add(Me.txtsudungdiem)
        SetRow(Me.GroupPanel8, "GroupPanel8", Me.LabelX19, "LabelX19", "Thanh toán")
        SetAmount(Me.GroupPanel8, Me.txtthanhtoan, "txtthanhtoan", 120, 140)
        Me.cbbngoaite.DisplayMember = "Text"
        Me.cbbngoaite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbngoaite.Location = New System.Drawing.Point(264, 3)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.Size = New System.Drawing.Size(56, 22)
        Me.GroupPanel8.Controls.Add(Me.cbbngoaite)
        SetRow(Me.GroupPanel13, "GroupPanel13", Me.LabelX2, "LabelX2", "Khách nợ")
        Me.txtkhachno.IsInputReadOnly = True
        SetAmount(Me.GroupPanel13, Me.txtkhachno, "txtkhachno", 120, 200)
        '
        'GroupPanel7 (printing)
        '
        Me.GroupPanel7.Controls.Add(Me.ckinhoadon)
        Me.GroupPanel7.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel7.Controls.Add(Me.ckbinchitiet)
        Me.GroupPanel7.Controls.Add(Me.LabelX11)
        Me.GroupPanel7.Controls.Add(Me.txtsoban)
        Me.GroupPanel7.Controls.Add(Me.cbngonngu)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(330, 60)
        Me.GroupPanel7.TabIndex = 1
        Me.ckinhoadon.Location = New System.Drawing.Point(3, 3)
        Me.ckinhoadon.Name = "ckinhoadon"
        Me.ckinhoadon.Size = New System.Drawing.Size(100, 22)
        Me.ckinhoadon.Text = "In hóa đơn"
        Me.ckxemtruoc.Location = New System.Drawing.Point(106, 3)
        Me.ckxemtruoc.Name = "ckxemtruoc"
        Me.ckxemtruoc.Size = New System.Drawing.Size(100, 22)
        Me.ckxemtruoc.Text = "Xem trước"
        Me.ckbinchitiet.Location = New System.Drawing.Point(210, 3)
        Me.ckbinchitiet.Name = "ckbinchitiet"
        Me.ckbinchitiet.Size = New System.Drawing.Size(110, 22)
        Me.ckbinchitiet.Text = "In order"
        Me.LabelX11.Location = New System.Drawing.Point(3, 32)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(60, 20)
        Me.LabelX11.Text = "Số bản"
        Me.txtsoban.Location = New System.Drawing.Point(66, 31)
        Me.txtsoban.MaxValue = 10
        Me.txtsoban.MinValue = 1
        Me.txtsoban.Name = "txtsoban"
        Me.txtsoban.ShowUpDown = True
        Me.txtsoban.Size = New System.Drawing.Size(60, 22)
        Me.txtsoban.Value = 1
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Location = New System.Drawing.Point(130, 31)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(190, 22)
        '
        'GroupPanel5 (messages)
        '
        Me.GroupPanel5.Controls.Add(Me.tb)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(330, 50)
        Me.GroupPanel5.TabIndex = 2
        Me.tb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb.ForeColor = System.Drawing.Color.Red
        Me.tb.Name = "tb"
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        Me.tb.WordWrap = True
        '
        'GroupPanel17 (buttons; the payment button's arrow holds the other actions)
        '
        Me.GroupPanel17.Controls.Add(Me.btntraphong)
        Me.GroupPanel17.Controls.Add(Me.btnthoat)
        Me.GroupPanel17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel17.Name = "GroupPanel17"
        Me.GroupPanel17.Size = New System.Drawing.Size(330, 50)
        Me.GroupPanel17.TabIndex = 3
        Me.btntraphong.AutoExpandOnClick = False
        Me.btntraphong.Location = New System.Drawing.Point(6, 6)
        Me.btntraphong.Name = "btntraphong"
        Me.btntraphong.Size = New System.Drawing.Size(200, 36)
        Me.btntraphong.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btntratheonhom, Me.btnluuvathoat, Me.btnintamtinh, Me.btnchuyentien, Me.btnled})
        Me.btntraphong.TabIndex = 0
        Me.btntraphong.Text = "Thanh toán"
        Me.btntratheonhom.Name = "btntratheonhom"
        Me.btntratheonhom.Text = "Trả theo nhóm"
        Me.btntratheonhom.Visible = False
        Me.btnluuvathoat.Name = "btnluuvathoat"
        Me.btnluuvathoat.Text = "Lưu và thoát"
        Me.btnintamtinh.Name = "btnintamtinh"
        Me.btnintamtinh.Text = "In tạm tính"
        Me.btnchuyentien.Name = "btnchuyentien"
        Me.btnchuyentien.Text = "Chuyển tiền sang phòng khác"
        Me.btnled.Name = "btnled"
        Me.btnled.Text = "Cài đặt LED"
        Me.btnled.Visible = False
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Location = New System.Drawing.Point(214, 6)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(106, 36)
        Me.btnthoat.TabIndex = 1
        Me.btnthoat.Text = "Thoát"
        '
        'frmtrabancafe
        '
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(1180, 680)
        Me.Controls.Add(Me.GroupPanel16)
        Me.Controls.Add(Me.GroupPanel6)
        Me.Controls.Add(Me.GroupPanel9)
        Me.HelpButton = True
        Me.Name = "frmtrabancafe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thanh toán bàn"
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvkhach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' One amount row of GroupPanel3: 28 pixels high, docked to the top, with its caption on the
    ''' left.
    ''' </summary>
    Private Sub SetRow(ByVal row As DevComponents.DotNetBar.Controls.GroupPanel, ByVal name As String, ByVal lbl As DevComponents.DotNetBar.LabelX, ByVal lblname As String, ByVal caption As String)
        row.Dock = System.Windows.Forms.DockStyle.Top
        row.Name = name
        row.Size = New System.Drawing.Size(330, 28)
        If lbl IsNot Nothing Then
            lbl.Location = New System.Drawing.Point(3, 4)
            lbl.Name = lblname
            lbl.Size = New System.Drawing.Size(110, 20)
            lbl.Text = caption
            row.Controls.Add(lbl)
        End If
    End Sub

    Private Sub SetAmount(ByVal row As DevComponents.DotNetBar.Controls.GroupPanel, ByVal txt As DevComponents.Editors.IntegerInput, ByVal name As String, ByVal x As Integer, ByVal w As Integer)
        If txt.DisplayFormat = "" Then txt.DisplayFormat = "#,###"
        txt.Location = New System.Drawing.Point(x, 3)
        txt.Name = name
        txt.Size = New System.Drawing.Size(w, 22)
        row.Controls.Add(txt)
    End Sub
End Class
