Option Compare Text

Partial Class frmbaocao_doanhthu
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Builds the report form: the period, filter, search, print and export groups along the
    ''' top, the report grid in the middle, the services, rentals and currency totals of the
    ''' selected invoice below it, and the total on the bottom line.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnxem = New DevComponents.DotNetBar.ButtonX()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.cbbchonthoigian = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.homnay = New DevComponents.Editors.ComboItem()
        Me.homqua = New DevComponents.Editors.ComboItem()
        Me.tuannaycn = New DevComponents.Editors.ComboItem()
        Me.tuannayt2 = New DevComponents.Editors.ComboItem()
        Me._7ngayqua = New DevComponents.Editors.ComboItem()
        Me.tuantruoc = New DevComponents.Editors.ComboItem()
        Me.tuantruoct2 = New DevComponents.Editors.ComboItem()
        Me.tuanlamviectruoc = New DevComponents.Editors.ComboItem()
        Me._14ngayqua = New DevComponents.Editors.ComboItem()
        Me.thangnay = New DevComponents.Editors.ComboItem()
        Me._30ngayqua = New DevComponents.Editors.ComboItem()
        Me.thangtruoc = New DevComponents.Editors.ComboItem()
        Me.tuychinh = New DevComponents.Editors.ComboItem()
        Me._24gioqua = New DevComponents.Editors.ComboItem()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ckbdichvu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbnhom = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dgvdichvu = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.cbbbatdauca = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.cbbnhanvien = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.theoca = New DevComponents.Editors.ComboItem()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.cbchotngay = New DevComponents.Editors.ComboItem()
        Me.cbchotngayhomqua = New DevComponents.Editors.ComboItem()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnin = New DevComponents.DotNetBar.ButtonX()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cbtheloaikinhdoanh = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.dgvchothue = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.dgvtongtien = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.txt_tong_tien = New DevComponents.Editors.DoubleInput()
        Me.cbsonguoi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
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
        Me.ckblantra = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbhoadondoan = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.menustrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menuxoathuephong = New System.Windows.Forms.ToolStripMenuItem()
        Me.menusuahhinhthucthanhtoan = New System.Windows.Forms.ToolStripMenuItem()
        Me.menulocdulieu = New System.Windows.Forms.ToolStripMenuItem()
        Me.menushowall = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuhienthiloc = New System.Windows.Forms.ToolStripMenuItem()
        Me.menukhoiphuccheckout = New System.Windows.Forms.ToolStripMenuItem()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbbcot = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel11 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.menuxoahoadonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabchitietloaitien = New DevComponents.DotNetBar.SuperTabItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.menuhiencot = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnprint = New DevComponents.DotNetBar.ButtonX()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuhienallcot = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuancot = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvdichvu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvchothue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvtongtien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menustrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbbchonthoigian: the item index is the preset handled by cbbchonthoigian_SelectedIndexChanged
        '
        Me.tuychinh.Text = "Tùy chỉnh"
        Me.cbchotngay.Text = "Theo mốc chốt ngày"
        Me.cbchotngayhomqua.Text = "Theo mốc chốt ngày -1"
        Me.homnay.Text = "Hôm nay"
        Me._24gioqua.Text = "24 Giờ qua"
        Me.homqua.Text = "Hôm qua"
        Me.tuannaycn.Text = "Tuần này ( CN - Hôm nay )"
        Me.tuannayt2.Text = "Tuần này ( T2 - Hôm nay )"
        Me._7ngayqua.Text = "7 ngày qua"
        Me.tuantruoc.Text = "Tuần trước ( CN - T7 )"
        Me.tuantruoct2.Text = "Tuần trước ( T2 - CN )"
        Me.tuanlamviectruoc.Text = "Tuần làm việc trước ( T2 - T6 )"
        Me._14ngayqua.Text = "14 ngày qua"
        Me.thangnay.Text = "Tháng này"
        Me._30ngayqua.Text = "30 ngày qua"
        Me.thangtruoc.Text = "Tháng trước"
        Me.theoca.Text = "Lọc theo ca"
        Me.cbbchonthoigian.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchonthoigian.Items.AddRange(New Object() {Me.tuychinh, Me.cbchotngay, Me.cbchotngayhomqua, Me.homnay, Me._24gioqua, Me.homqua, Me.tuannaycn, Me.tuannayt2, Me._7ngayqua, Me.tuantruoc, Me.tuantruoct2, Me.tuanlamviectruoc, Me._14ngayqua, Me.thangnay, Me._30ngayqua, Me.thangtruoc, Me.theoca})
        ' Bound to tables in Load; these items only name the choices.
        Me.ComboItem7.Text = "Tất cả"
        Me.ComboItem8.Text = "Phòng"
        Me.ComboItem9.Text = "Mã Hợp Đồng"
        Me.ComboItem4.Text = "Tất cả"
        Me.ComboItem5.Text = "Khách sạn"
        Me.ComboItem6.Text = "Bida"
        Me.ComboItem10.Text = "Karaoke"
        Me.ComboItem11.Text = "Massage"
        Me.ComboItem12.Text = "Cafe"
        '
        'Period group
        '
        datten(Me.LabelX1, "LabelX1", "Thời gian", 60)
        datten(Me.cbbchonthoigian, "cbbchonthoigian", "", 170)
        datten(Me.cbbnhanvien, "cbbnhanvien", "", 110)
        datten(Me.cbbbatdauca, "cbbbatdauca", "", 140)
        datten(Me.dtp1, "dtp1", "", 130)
        datten(Me.dtp2, "dtp2", "", 130)
        datten(Me.btnxem, "btnxem", "Xem", 60)
        Me.cbbnhanvien.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbbatdauca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbnhanvien.Visible = False
        Me.cbbbatdauca.Visible = False
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yyyy"
        datvitri(Me.GroupPanel4, "GroupPanel4", "Chọn thời gian", 4, 2, 420, New System.Windows.Forms.Control() {Me.LabelX1, Me.cbbchonthoigian, Me.cbbnhanvien, Me.btnxem}, New System.Windows.Forms.Control() {Me.dtp1, Me.dtp2, Me.cbbbatdauca})
        '
        'Filter group
        '
        datten(Me.cbtheloaikinhdoanh, "cbtheloaikinhdoanh", "", 150)
        datten(Me.cbsonguoi, "cbsonguoi", "", 150)
        Me.cbtheloaikinhdoanh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbsonguoi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        datvitri(Me.GroupPanel3, "GroupPanel3", "Lọc", 428, 2, 170, New System.Windows.Forms.Control() {Me.cbtheloaikinhdoanh}, New System.Windows.Forms.Control() {Me.cbsonguoi})
        '
        'Search group
        '
        datten(Me.cbbcot, "cbbcot", "", 150)
        datten(Me.txttimkiem, "txttimkiem", "", 150)
        Me.cbbcot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        datvitri(Me.GroupPanel9, "GroupPanel9", "Tìm kiếm", 602, 2, 170, New System.Windows.Forms.Control() {Me.cbbcot}, New System.Windows.Forms.Control() {Me.txttimkiem})
        '
        'Print group
        '
        datten(Me.ckxemtruoc, "ckxemtruoc", "Xem trước", 90)
        datten(Me.LabelX11, "LabelX11", "Số bản", 50)
        datten(Me.txtsoban, "txtsoban", "", 50)
        datten(Me.btnin, "btnin", "In lại", 70)
        datten(Me.cbngonngu, "cbngonngu", "", 120)
        datten(Me.ckbhoadondoan, "ckbhoadondoan", "In hóa đơn đoàn", 150)
        datten(Me.ckblantra, "ckblantra", "In lần trả", 90)
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtsoban.MinValue = 1
        Me.txtsoban.Value = 1
        Me.txtsoban.ShowUpDown = True
        Me.ckbhoadondoan.Enabled = False
        Me.ckblantra.Visible = False
        datvitri(Me.GroupPanel6, "GroupPanel6", "In hóa đơn", 776, 2, 300, New System.Windows.Forms.Control() {Me.ckxemtruoc, Me.LabelX11, Me.txtsoban, Me.btnin}, New System.Windows.Forms.Control() {Me.cbngonngu, Me.ckbhoadondoan, Me.ckblantra})
        '
        'Export group
        '
        datten(Me.btnxuatexcel, "btnxuatexcel", "Xuất excel", 100)
        datten(Me.btnprint, "btnprint", "In báo cáo", 100)
        datvitri(Me.GroupPanel7, "GroupPanel7", "Xuất", 1080, 2, 115, New System.Windows.Forms.Control() {Me.btnxuatexcel}, New System.Windows.Forms.Control() {Me.btnprint})
        '
        'GroupPanel8: the top strip holding the groups above
        '
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel8.Height = 90
        Me.GroupPanel8.AutoScroll = True
        Me.GroupPanel8.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel8.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel8.Controls.Add(Me.GroupPanel9)
        Me.GroupPanel8.Controls.Add(Me.GroupPanel6)
        Me.GroupPanel8.Controls.Add(Me.GroupPanel7)
        '
        'dgv: the report, bound in btn_xem_Click
        '
        Me.dgv.Name = "dgv"
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.ReadOnly = True
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel1.Controls.Add(Me.dgv)
        '
        'dgvdichvu: services of the selected invoice
        '
        Me.dgvdichvu.Name = "dgvdichvu"
        Me.dgvdichvu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvdichvu.AllowUserToAddRows = False
        Me.dgvdichvu.AllowUserToDeleteRows = False
        Me.dgvdichvu.ReadOnly = True
        Me.dgvdichvu.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        '
        'dgvchothue: rentals of the selected stay
        '
        Me.DataGridViewLabelXColumn1.HeaderText = "Mã DV"
        Me.DataGridViewLabelXColumn1.Name = "DataGridViewLabelXColumn1"
        Me.DataGridViewLabelXColumn1.Visible = False
        Me.DataGridViewLabelXColumn2.HeaderText = "Tên DV"
        Me.DataGridViewLabelXColumn2.Name = "DataGridViewLabelXColumn2"
        Me.soluongthue.HeaderText = "Số lượng"
        Me.soluongthue.Name = "soluongthue"
        Me.soluongthue.DisplayFormat = "#,##0.###"
        Me.dongiathue.HeaderText = "Đơn giá"
        Me.dongiathue.Name = "dongiathue"
        Me.dongiathue.DisplayFormat = "#,###"
        Me.donvithue.HeaderText = "Đơn vị thuê"
        Me.donvithue.Name = "donvithue"
        Me.thanhtien.HeaderText = "Thành tiền"
        Me.thanhtien.Name = "thanhtien"
        Me.thanhtien.DisplayFormat = "#,###"
        Me.batdau.HeaderText = "Bắt đầu"
        Me.batdau.Name = "batdau"
        Me.batdau.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.batdau.CustomFormat = "HH:mm dd/MM"
        Me.ketthuc.HeaderText = "Kết thúc"
        Me.ketthuc.Name = "ketthuc"
        Me.ketthuc.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.ketthuc.CustomFormat = "HH:mm dd/MM"
        Me.trado.HeaderText = "Trả đồ"
        Me.trado.Name = "trado"
        Me.trado.Visible = False
        Me.tinhtrang2.HeaderText = "Tình trạng"
        Me.tinhtrang2.Name = "tinhtrang2"
        Me.tinhtrangthat.HeaderText = "tinhtrang"
        Me.tinhtrangthat.Name = "tinhtrangthat"
        Me.tinhtrangthat.Visible = False
        Me.mathue.HeaderText = "Mã thuê"
        Me.mathue.Name = "mathue"
        Me.mathue.Visible = False
        Me.change.HeaderText = "change"
        Me.change.Name = "change"
        Me.change.Visible = False
        Me.makho.HeaderText = "Kho"
        Me.makho.Name = "makho"
        Me.makho.Visible = False
        Me.dgvchothue.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLabelXColumn1, Me.DataGridViewLabelXColumn2, Me.soluongthue, Me.dongiathue, Me.donvithue, Me.thanhtien, Me.batdau, Me.ketthuc, Me.trado, Me.tinhtrang2, Me.tinhtrangthat, Me.mathue, Me.change, Me.makho})
        Me.dgvchothue.Name = "dgvchothue"
        Me.dgvchothue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvchothue.AllowUserToAddRows = False
        Me.dgvchothue.AllowUserToDeleteRows = False
        Me.dgvchothue.ReadOnly = True
        Me.dgvchothue.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        '
        'dgvtongtien: the totals per currency, bound in btn_xem_Click
        '
        Me.dgvtongtien.Name = "dgvtongtien"
        Me.dgvtongtien.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvtongtien.AllowUserToAddRows = False
        Me.dgvtongtien.AllowUserToDeleteRows = False
        Me.dgvtongtien.ReadOnly = True
        Me.dgvtongtien.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        '
        'SuperTabControl1: services, rentals and currency totals
        '
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Controls.Add(Me.dgvdichvu)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Controls.Add(Me.dgvchothue)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Controls.Add(Me.dgvtongtien)
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Dịch vụ"
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "Cho thuê"
        Me.tabchitietloaitien.Name = "tabchitietloaitien"
        Me.tabchitietloaitien.Text = "Chi tiết loại tiền"
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        Me.SuperTabControlPanel3.TabItem = Me.tabchitietloaitien
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.tabchitietloaitien.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.tabchitietloaitien})
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.SelectedTabIndex = 0
        '
        'GroupPanel5: the services panel that ckbdichvu shows or hides
        '
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel5.Height = 210
        Me.GroupPanel5.Controls.Add(Me.SuperTabControl1)
        '
        'GroupPanel2: the body, report above and services below
        '
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.Controls.Add(Me.GroupPanel1)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel5)
        '
        'GroupPanel11: the bottom line with the total
        '
        datten(Me.ckbdichvu, "ckbdichvu", "Hiện dịch vụ", 110)
        datten(Me.ckbnhom, "ckbnhom", "Nhóm dịch vụ", 110)
        datten(Me.Label4, "Label4", "Tổng tiền thu thực", 120)
        datten(Me.txt_tong_tien, "txt_tong_tien", "", 150)
        Me.ckbdichvu.Checked = True
        Me.ckbnhom.Checked = True
        Me.txt_tong_tien.DisplayFormat = "#,##0.###"
        Me.txt_tong_tien.IsInputReadOnly = True
        Me.ckbdichvu.Location = New System.Drawing.Point(6, 5)
        Me.ckbnhom.Location = New System.Drawing.Point(122, 5)
        Me.Label4.Location = New System.Drawing.Point(260, 8)
        Me.txt_tong_tien.Location = New System.Drawing.Point(384, 5)
        Me.GroupPanel11.Name = "GroupPanel11"
        Me.GroupPanel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel11.Height = 34
        Me.GroupPanel11.Controls.Add(Me.ckbdichvu)
        Me.GroupPanel11.Controls.Add(Me.ckbnhom)
        Me.GroupPanel11.Controls.Add(Me.Label4)
        Me.GroupPanel11.Controls.Add(Me.txt_tong_tien)
        '
        'menustrip: shown by dgv_MouseClick
        '
        Me.Menuxoathuephong.Name = "Menuxoathuephong"
        Me.Menuxoathuephong.Text = "Xóa thuê phòng"
        Me.menusuahhinhthucthanhtoan.Name = "menusuahhinhthucthanhtoan"
        Me.menusuahhinhthucthanhtoan.Text = "Sửa hình thức thanh toán"
        Me.menukhoiphuccheckout.Name = "menukhoiphuccheckout"
        Me.menukhoiphuccheckout.Text = "Khôi phục check out"
        Me.menuxoahoadonToolStripMenuItem.Name = "menuxoahoadonToolStripMenuItem"
        Me.menuxoahoadonToolStripMenuItem.Text = "Xóa hóa đơn"
        Me.menuxoahoadonToolStripMenuItem.Visible = False
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.menulocdulieu.Name = "menulocdulieu"
        Me.menulocdulieu.Text = "Lọc dữ liệu"
        Me.menuhienthiloc.Name = "menuhienthiloc"
        Me.menuhienthiloc.Text = "Hiển thị theo giá trị này"
        Me.menushowall.Name = "menushowall"
        Me.menushowall.Text = "Hiện tất cả"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.menuancot.Name = "menuancot"
        Me.menuancot.Text = "Ẩn cột"
        Me.menuhiencot.Name = "menuhiencot"
        Me.menuhiencot.Text = "Hiện cột bên cạnh"
        Me.menuhienallcot.Name = "menuhienallcot"
        Me.menuhienallcot.Text = "Hiện tất cả cột"
        Me.menustrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menuxoathuephong, Me.menusuahhinhthucthanhtoan, Me.menukhoiphuccheckout, Me.menuxoahoadonToolStripMenuItem, Me.ToolStripSeparator1, Me.menulocdulieu, Me.menuhienthiloc, Me.menushowall, Me.ToolStripSeparator2, Me.menuancot, Me.menuhiencot, Me.menuhienallcot})
        Me.menustrip.Name = "menustrip"
        '
        'Printing
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmbaocao_doanhthu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 680)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel11)
        Me.Controls.Add(Me.GroupPanel8)
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Name = "frmbaocao_doanhthu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Báo cáo doanh thu"
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvdichvu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvchothue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvtongtien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menustrip.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>Gives a control its name, caption and width; every row is 22 pixels high.</summary>
    Private Sub datten(ByVal c As System.Windows.Forms.Control, ByVal ten As String, ByVal chu As String, ByVal rong As Integer)
        c.Name = ten
        c.Text = chu
        c.Size = New System.Drawing.Size(rong, 22)
    End Sub

    ''' <summary>
    ''' Sets up a group of the top strip at (x, y) with the given width, and puts its rows of
    ''' controls in it, the controls of one row side by side.
    ''' </summary>
    Private Sub datvitri(ByVal nhom As DevComponents.DotNetBar.Controls.GroupPanel, ByVal ten As String, ByVal chu As String, ByVal x As Integer, ByVal y As Integer, ByVal rong As Integer, ByVal ParamArray hang As System.Windows.Forms.Control()())
        nhom.Name = ten
        nhom.Text = chu
        nhom.Location = New System.Drawing.Point(x, y)
        nhom.Size = New System.Drawing.Size(rong, 84)
        Dim yy As Integer = 2
        For Each h As System.Windows.Forms.Control() In hang
            Dim xx As Integer = 4
            For Each c As System.Windows.Forms.Control In h
                c.Location = New System.Drawing.Point(xx, yy)
                nhom.Controls.Add(c)
                xx = xx + c.Width + 4
            Next
            yy = yy + 26
        Next
    End Sub
End Class
