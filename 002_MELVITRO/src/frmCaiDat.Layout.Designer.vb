Option Compare Text

Partial Class frmCaiDat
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

    ''' <summary>
    ''' Builds the settings form: one tab per group of options. Every option that
    ''' frmThiet_lap_khac_Load fills and btnluu_Click saves is on one of the tabs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbgettimeonline = New System.Windows.Forms.CheckBox()
        Me.cbdonphongsach = New System.Windows.Forms.CheckBox()
        Me.ckonline = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtsobanin = New DevComponents.Editors.IntegerInput()
        Me.ckinmacdinh = New System.Windows.Forms.CheckBox()
        Me.ckbxemtruocin = New System.Windows.Forms.CheckBox()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txttgtre = New DevComponents.Editors.IntegerInput()
        Me.txttglamtron = New DevComponents.Editors.IntegerInput()
        Me.txttgdonphong = New DevComponents.Editors.IntegerInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbkhoidong = New System.Windows.Forms.CheckBox()
        Me.cbtudongnhan = New System.Windows.Forms.CheckBox()
        Me.ckintamtinh = New System.Windows.Forms.CheckBox()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.btnaddkhach = New DevComponents.DotNetBar.ButtonX()
        Me.cbtudongchebien = New System.Windows.Forms.CheckBox()
        Me.ckbchitiethoadon = New System.Windows.Forms.CheckBox()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbLED = New System.Windows.Forms.CheckBox()
        Me.cbcomled = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtcaucamon = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.dgvcustom = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtcauchao = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.txtdatphongmuon = New DevComponents.Editors.IntegerInput()
        Me.txtdatphongsom = New DevComponents.Editors.IntegerInput()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.ckbquydoi = New System.Windows.Forms.CheckBox()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtphongsaptra = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.ckblockho = New System.Windows.Forms.CheckBox()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ktvoxu = New DevComponents.DotNetBar.SuperTabItem()
        Me.resetphong = New DevComponents.DotNetBar.ButtonX()
        Me.resetchiphi = New DevComponents.DotNetBar.ButtonX()
        Me.resethoadontraphong = New DevComponents.DotNetBar.ButtonX()
        Me.resetthuephong = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTabItem7 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ckbgoiygia = New System.Windows.Forms.CheckBox()
        Me.ckbgiamtruchitiet = New System.Windows.Forms.CheckBox()
        Me.ckblayvat = New System.Windows.Forms.CheckBox()
        Me.ckbmacdinhinorder = New System.Windows.Forms.CheckBox()
        Me.ckbinorder = New System.Windows.Forms.CheckBox()
        Me.ckbreset = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ckbtinhgiavonsp = New System.Windows.Forms.CheckBox()
        Me.ckbtinhgiavon = New System.Windows.Forms.CheckBox()
        Me.ckbdoubleclick = New System.Windows.Forms.CheckBox()
        Me.ckbboquadonphong = New System.Windows.Forms.CheckBox()
        Me.ckbguimailthanhtoan = New System.Windows.Forms.CheckBox()
        Me.ckbsuatiengiaoca = New System.Windows.Forms.CheckBox()
        Me.ckbphanloaidonphong = New System.Windows.Forms.CheckBox()
        Me.ckbbaobandonphong = New System.Windows.Forms.CheckBox()
        Me.ckbdonphongluu = New System.Windows.Forms.CheckBox()
        Me.btnresetchitietlohang = New DevComponents.DotNetBar.ButtonX()
        Me.btnresetlohang = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.txtmakhoaks = New System.Windows.Forms.TextBox()
        Me.cbbloaikhoaks = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.hlock2 = New DevComponents.Editors.ComboItem()
        Me.hlock = New DevComponents.Editors.ComboItem()
        Me.tabkhoatu = New DevComponents.DotNetBar.SuperTabItem()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.txtgioihaninhoadon = New DevComponents.Editors.IntegerInput()
        Me.hplock = New DevComponents.Editors.ComboItem()
        Me.ckbsuaghichu = New System.Windows.Forms.CheckBox()
        Me.betech = New DevComponents.Editors.ComboItem()
        Me.cbselectcom = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblport = New DevComponents.DotNetBar.LabelX()
        Me.lblpass = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.txttimeupdatepanel = New DevComponents.Editors.IntegerInput()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.btnresetkho = New DevComponents.DotNetBar.ButtonX()
        Me.ckblocdichvutheotheloai = New System.Windows.Forms.CheckBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.txtsuagiahd = New DevComponents.Editors.IntegerInput()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.ckbluuintamtinh = New System.Windows.Forms.CheckBox()
        Me.ckbchophepbanam = New System.Windows.Forms.CheckBox()
        Me.ckbghinhieuthe = New System.Windows.Forms.CheckBox()
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem8 = New DevComponents.DotNetBar.SuperTabItem()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbgiatheosonguoi = New System.Windows.Forms.CheckBox()
        Me.ckbgiathoidiem = New System.Windows.Forms.CheckBox()
        Me.ckbchothuedo = New System.Windows.Forms.CheckBox()
        Me.ckbkiemtoandem = New System.Windows.Forms.CheckBox()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.txtgiokiemtoan = New DevComponents.Editors.IntegerInput()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.ckbtab1dong = New System.Windows.Forms.CheckBox()
        Me.btnbackup = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.txtthoigianbackup = New DevComponents.Editors.IntegerInput()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.ckbtudongbackup = New System.Windows.Forms.CheckBox()
        Me.orbitan = New DevComponents.Editors.ComboItem()
        Me.btnsetkhoachinh = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.btngiahopdong = New DevComponents.DotNetBar.ButtonX()
        Me.ckbtralaihangcosoluong = New System.Windows.Forms.CheckBox()
        Me.ckbkhoiphucchebien = New System.Windows.Forms.CheckBox()
        Me.ckbtudongtramassage = New System.Windows.Forms.CheckBox()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.txtclosetraphong = New DevComponents.Editors.IntegerInput()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.thlock = New DevComponents.Editors.ComboItem()
        Me.ckbtudongbaobanphongluu = New System.Windows.Forms.CheckBox()
        Me.mangotech = New DevComponents.Editors.ComboItem()
        Me.ckbinhoadontheochungloai = New System.Windows.Forms.CheckBox()
        Me.btnresetgiakhach = New DevComponents.DotNetBar.ButtonX()
        Me.lblid = New DevComponents.DotNetBar.LabelX()
        Me.txtidkhoaks = New System.Windows.Forms.TextBox()
        Me.kamava = New DevComponents.Editors.ComboItem()
        Me.ckbchuyenphongtheotien = New System.Windows.Forms.CheckBox()
        Me.ckbchuyenphongtheotime = New System.Windows.Forms.CheckBox()
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabthongbao = New DevComponents.DotNetBar.SuperTabItem()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.txtidappzalo = New System.Windows.Forms.TextBox()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.txttenksrutgon = New System.Windows.Forms.TextBox()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.txtsolandonphongsach = New DevComponents.Editors.IntegerInput()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.txttimexemphong = New DevComponents.Editors.IntegerInput()
        Me.ckbxemphong = New System.Windows.Forms.CheckBox()
        Me.hunelock = New DevComponents.Editors.ComboItem()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.txtgiocheckout = New DevComponents.Editors.IntegerInput()
        Me.ckbkogiamgiathuedo = New System.Windows.Forms.CheckBox()
        Me.adel = New DevComponents.Editors.ComboItem()
        Me.hunev30 = New DevComponents.Editors.ComboItem()
        Me.ckbquanlyquy = New System.Windows.Forms.CheckBox()
        Me.ckbtichdiem = New System.Windows.Forms.CheckBox()
        Me.ckbkiemtraghichu = New System.Windows.Forms.CheckBox()
        Me.ckbxuatpdf = New System.Windows.Forms.CheckBox()
        Me.eLock = New DevComponents.Editors.ComboItem()
        Me.ckbmochot = New System.Windows.Forms.CheckBox()
        Me.ckbkhoadvsauintamtinh = New System.Windows.Forms.CheckBox()
        Me.ckbquetmavach = New System.Windows.Forms.CheckBox()
        Me.ckbota = New System.Windows.Forms.CheckBox()
        Me.ckbthietbiphu = New System.Windows.Forms.CheckBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ckbsuaphongluu = New System.Windows.Forms.CheckBox()
        Me.ckbnhaydenhetgiomassage = New System.Windows.Forms.CheckBox()
        Me.ckbthanhkhoankhigiaoca = New System.Windows.Forms.CheckBox()
        Me.ckbnhatkykhach = New System.Windows.Forms.CheckBox()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.txttattrehotel = New DevComponents.Editors.IntegerInput()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.txttattrekara = New DevComponents.Editors.IntegerInput()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.lblghichu = New DevComponents.DotNetBar.LabelX()
        Me.lblthietlaplockno = New DevComponents.DotNetBar.LabelX()
        Me.MFDLL = New DevComponents.Editors.ComboItem()
        Me.ckbsetkhomau = New System.Windows.Forms.CheckBox()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ckbposcafe = New System.Windows.Forms.CheckBox()
        Me.ckbposnhahang = New System.Windows.Forms.CheckBox()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvcustom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Captions and sizes (width in pixels, height 22)
        '
        datten(Me.btnluu, "btnluu", "Lưu", 90)
        datten(Me.btnthoat, "btnthoat", "Thoát", 90)
        ' Tab "Chung"
        datten(Me.ckonline, "ckonline", "Chế độ trực tuyến (đồng bộ dữ liệu)", 250)
        datten(Me.Label5, "Label5", "( ID : )", 150)
        datten(Me.ckbgettimeonline, "ckbgettimeonline", "Lấy giờ từ máy chủ trực tuyến", 330)
        datten(Me.LabelX2, "LabelX2", "Dữ liệu được gửi lên máy chủ khi bật chế độ trực tuyến", 400)
        datten(Me.ckbkhoidong, "ckbkhoidong", "Khởi động cùng Windows", 330)
        datten(Me.cbtudongnhan, "cbtudongnhan", "Tự động nhân 1000 khi nhập tiền", 330)
        datten(Me.ckintamtinh, "ckintamtinh", "Cho phép in tạm tính", 330)
        datten(Me.cbdonphongsach, "cbdonphongsach", "Dùng trạng thái dọn phòng", 330)
        datten(Me.ckbtab1dong, "ckbtab1dong", "Hiển thị các tab trên một dòng", 330)
        datten(Me.LabelX18, "LabelX18", "Cập nhật sơ đồ phòng mỗi", 200)
        datten(Me.txttimeupdatepanel, "txttimeupdatepanel", "", 70)
        datten(Me.LabelX19, "LabelX19", "phút", 50)
        datten(Me.ckbtudongbackup, "ckbtudongbackup", "Tự động sao lưu dữ liệu", 330)
        datten(Me.LabelX24, "LabelX24", "Sao lưu mỗi", 200)
        datten(Me.txtthoigianbackup, "txtthoigianbackup", "", 70)
        datten(Me.LabelX25, "LabelX25", "phút (tối thiểu 60)", 130)
        datten(Me.btnbackup, "btnbackup", "Sao lưu ngay", 120)
        datten(Me.LinkLabel1, "LinkLabel1", "Xóa dữ liệu cũ", 150)
        datten(Me.ckbxuatpdf, "ckbxuatpdf", "Xuất báo cáo ra PDF", 330)
        datten(Me.ckbnhatkykhach, "ckbnhatkykhach", "Ghi nhật ký khách", 330)
        datten(Me.ckbguimailthanhtoan, "ckbguimailthanhtoan", "Gửi mail khi thanh toán", 330)
        datten(Me.ckbsuatiengiaoca, "ckbsuatiengiaoca", "Cho sửa tiền khi giao ca", 330)
        datten(Me.ckbthanhkhoankhigiaoca, "ckbthanhkhoankhigiaoca", "Thanh khoản khi giao ca", 330)
        datten(Me.LabelX14, "LabelX14", "Giới hạn xem hóa đơn", 200)
        datten(Me.txtgioihaninhoadon, "txtgioihaninhoadon", "", 70)
        datten(Me.LabelX16, "LabelX16", "giờ", 50)
        datten(Me.LabelX20, "LabelX20", "Thời gian cho sửa giá thuê", 200)
        datten(Me.txtsuagiahd, "txtsuagiahd", "", 70)
        datten(Me.LabelX21, "LabelX21", "phút (0: luôn cho sửa)", 150)
        datten(Me.ckbsuaghichu, "ckbsuaghichu", "Cho sửa ghi chú khi trả phòng", 330)
        datten(Me.ckbkiemtraghichu, "ckbkiemtraghichu", "Bắt buộc ghi chú khi giảm trừ, phụ thu", 330)
        datten(Me.ckbdoubleclick, "ckbdoubleclick", "Cho phép nhấp đúp", 330)
        datten(Me.LabelX26, "LabelX26", "Tự đóng form trả phòng sau", 200)
        datten(Me.txtclosetraphong, "txtclosetraphong", "", 70)
        datten(Me.LabelX27, "LabelX27", "phút", 50)
        ' Tab "Phòng"
        datten(Me.LabelX1, "LabelX1", "Thời gian dọn phòng", 200)
        datten(Me.txttgdonphong, "txttgdonphong", "", 70)
        datten(Me.LabelX5, "LabelX5", "Thời gian làm tròn giờ", 200)
        datten(Me.txttglamtron, "txttglamtron", "", 70)
        datten(Me.LabelX6, "LabelX6", "Thời gian trễ cho phép", 200)
        datten(Me.txttgtre, "txttgtre", "", 70)
        datten(Me.LabelX3, "LabelX3", "( Đơn vị : phút )", 200)
        datten(Me.ckbboquadonphong, "ckbboquadonphong", "Bỏ qua dọn phòng khi trả phòng", 330)
        datten(Me.ckbdonphongluu, "ckbdonphongluu", "Dọn phòng lưu", 330)
        datten(Me.ckbbaobandonphong, "ckbbaobandonphong", "Báo bẩn phòng lưu", 330)
        datten(Me.ckbtudongbaobanphongluu, "ckbtudongbaobanphongluu", "Tự động báo bẩn phòng lưu", 330)
        datten(Me.ckbsuaphongluu, "ckbsuaphongluu", "Sửa phòng lưu", 330)
        datten(Me.ckbphanloaidonphong, "ckbphanloaidonphong", "Phân loại dọn phòng", 330)
        datten(Me.LabelX31, "LabelX31", "Số lần dọn phòng sạch tối đa", 200)
        datten(Me.txtsolandonphongsach, "txtsolandonphongsach", "", 70)
        datten(Me.ckbxemphong, "ckbxemphong", "Cho xem phòng", 130)
        datten(Me.LabelX32, "LabelX32", "Thời gian xem (phút)", 140)
        datten(Me.txttimexemphong, "txttimexemphong", "", 70)
        datten(Me.ckbchuyenphongtheotime, "ckbchuyenphongtheotime", "Chuyển phòng tính theo thời gian", 330)
        datten(Me.ckbchuyenphongtheotien, "ckbchuyenphongtheotien", "Chuyển phòng tính theo tiền", 330)
        datten(Me.ckbkiemtoandem, "ckbkiemtoandem", "Kiểm toán đêm", 330)
        datten(Me.LabelX22, "LabelX22", "Mốc chốt kiểm toán", 200)
        datten(Me.txtgiokiemtoan, "txtgiokiemtoan", "", 70)
        datten(Me.LabelX23, "LabelX23", "giờ", 50)
        datten(Me.LabelX36, "LabelX36", "Tắt điện trễ (khách sạn)", 200)
        datten(Me.txttattrehotel, "txttattrehotel", "", 70)
        datten(Me.LabelX37, "LabelX37", "giây", 50)
        datten(Me.ckbkogiamgiathuedo, "ckbkogiamgiathuedo", "Không giảm trừ tiền thuê đồ", 330)
        ' Tab "Hóa đơn"
        datten(Me.ckinmacdinh, "ckinmacdinh", "In hóa đơn khi thanh toán", 330)
        datten(Me.ckbxemtruocin, "ckbxemtruocin", "Xem trước khi in", 330)
        datten(Me.LabelX7, "LabelX7", "Số bản in", 100)
        datten(Me.txtsobanin, "txtsobanin", "", 70)
        datten(Me.LabelX8, "LabelX8", "bản", 50)
        datten(Me.Label1, "Label1", "Mẫu hóa đơn", 100)
        datten(Me.cbngonngu, "cbngonngu", "", 180)
        datten(Me.btnaddkhach, "btnaddkhach", "Sửa mẫu", 90)
        datten(Me.ckbchitiethoadon, "ckbchitiethoadon", "In chi tiết từng lần gọi dịch vụ", 330)
        datten(Me.ckbinhoadontheochungloai, "ckbinhoadontheochungloai", "In hóa đơn theo chủng loại", 330)
        datten(Me.ckbluuintamtinh, "ckbluuintamtinh", "Lưu hóa đơn in tạm tính", 330)
        datten(Me.ckbinorder, "ckbinorder", "In order", 330)
        datten(Me.ckbmacdinhinorder, "ckbmacdinhinorder", "Mặc định in order", 330)
        datten(Me.ckblayvat, "ckblayvat", "Tính VAT", 330)
        datten(Me.ckbgiamtruchitiet, "ckbgiamtruchitiet", "Giảm trừ chi tiết dịch vụ", 330)
        datten(Me.ckbgoiygia, "ckbgoiygia", "Gợi ý giá", 330)
        ' Tab "LED"
        datten(Me.ckbLED, "ckbLED", "Tích hợp màn hình LED", 330)
        datten(Me.cbcomled, "cbcomled", "", 180)
        datten(Me.txtcaucamon, "txtcaucamon", "", 400)
        datten(Me.txtcauchao, "txtcauchao", "", 400)
        Me.txtcaucamon.WatermarkText = "Câu cảm ơn"
        Me.txtcauchao.WatermarkText = "Câu chào"
        ' Tab "Đặt phòng"
        datten(Me.LabelX9, "LabelX9", "Nhận phòng sớm", 200)
        datten(Me.txtdatphongsom, "txtdatphongsom", "", 70)
        datten(Me.LabelX12, "LabelX12", "phút", 50)
        datten(Me.LabelX10, "LabelX10", "Nhận phòng muộn", 200)
        datten(Me.txtdatphongmuon, "txtdatphongmuon", "", 70)
        datten(Me.LabelX13, "LabelX13", "phút", 50)
        datten(Me.LabelX4, "LabelX4", "Báo phòng sắp trả trước", 200)
        datten(Me.txtphongsaptra, "txtphongsaptra", "", 70)
        datten(Me.LabelX11, "LabelX11", "phút", 50)
        ' Tab "Bán hàng - Kho"
        datten(Me.ckbquydoi, "ckbquydoi", "Quy đổi đơn vị", 330)
        datten(Me.ckblockho, "ckblockho", "Lọc kho theo khu vực", 330)
        datten(Me.ckbtinhgiavon, "ckbtinhgiavon", "Tự động tính giá vốn", 330)
        datten(Me.ckbtinhgiavonsp, "ckbtinhgiavonsp", "Tự động tính giá vốn sản phẩm", 330)
        datten(Me.cbtudongchebien, "cbtudongchebien", "Tự động chế biến", 330)
        datten(Me.ckbkhoiphucchebien, "ckbkhoiphucchebien", "Khôi phục chế biến tự động", 330)
        datten(Me.ckbtralaihangcosoluong, "ckbtralaihangcosoluong", "Trả lại hàng có số lượng", 330)
        datten(Me.ckblocdichvutheotheloai, "ckblocdichvutheotheloai", "Lọc dịch vụ theo thể loại", 330)
        datten(Me.ckbchophepbanam, "ckbchophepbanam", "Cho phép bán âm kho", 330)
        datten(Me.ckbkhoadvsauintamtinh, "ckbkhoadvsauintamtinh", "Khóa dịch vụ sau khi in tạm tính", 330)
        datten(Me.ckbghinhieuthe, "ckbghinhieuthe", "Cho ghi nhiều thẻ", 330)
        datten(Me.ckbtudongtramassage, "ckbtudongtramassage", "Tự động trả phòng massage", 330)
        datten(Me.ckbnhaydenhetgiomassage, "ckbnhaydenhetgiomassage", "Nháy đèn khi hết giờ massage", 330)
        datten(Me.LabelX34, "LabelX34", "Tắt điện trễ (karaoke)", 200)
        datten(Me.txttattrekara, "txttattrekara", "", 70)
        datten(Me.LabelX35, "LabelX35", "giây", 50)
        datten(Me.ckbposcafe, "ckbposcafe", "Bán hàng POS cafe", 300)
        datten(Me.ckbposnhahang, "ckbposnhahang", "Bán hàng POS nhà hàng", 300)
        ' Tab "Chức năng"
        datten(Me.ckbgiatheosonguoi, "ckbgiatheosonguoi", "Giá theo số người", 330)
        datten(Me.ckbgiathoidiem, "ckbgiathoidiem", "Giá theo thời điểm", 330)
        datten(Me.ckbchothuedo, "ckbchothuedo", "Cho thuê đồ", 330)
        datten(Me.ckbquanlyquy, "ckbquanlyquy", "Quản lý quỹ", 330)
        datten(Me.ckbtichdiem, "ckbtichdiem", "Tích điểm", 330)
        datten(Me.ckbquetmavach, "ckbquetmavach", "Quét mã vạch", 330)
        datten(Me.ckbota, "ckbota", "Kết nối OTA", 200)
        datten(Me.ButtonX1, "ButtonX1", "Cài đặt OTA", 120)
        datten(Me.ckbthietbiphu, "ckbthietbiphu", "Thiết bị phụ", 330)
        datten(Me.ckbsetkhomau, "ckbsetkhomau", "Kho mẫu theo phòng", 330)
        datten(Me.btngiahopdong, "btngiahopdong", "Thêm / xóa giá hợp đồng", 200)
        ' Tab "Khóa từ"
        datten(Me.cbbloaikhoaks, "cbbloaikhoaks", "", 200)
        datten(Me.lblpass, "lblpass", "Pass", 120)
        datten(Me.txtmakhoaks, "txtmakhoaks", "", 200)
        datten(Me.lblport, "lblport", "Port", 120)
        datten(Me.cbselectcom, "cbselectcom", "", 200)
        datten(Me.lblid, "lblid", "ID bộ ghi", 120)
        datten(Me.txtidkhoaks, "txtidkhoaks", "", 200)
        datten(Me.LabelX33, "LabelX33", "Giờ trả phòng", 120)
        datten(Me.txtgiocheckout, "txtgiocheckout", "", 70)
        datten(Me.ckbmochot, "ckbmochot", "Mở chốt", 330)
        datten(Me.lblghichu, "lblghichu", "Ghi chú : ", 700)
        datten(Me.lblthietlaplockno, "lblthietlaplockno", "Thiết lập số khóa", 200)
        Me.lblghichu.Height = 44
        Me.lblthietlaplockno.ForeColor = System.Drawing.Color.Blue
        Me.lblthietlaplockno.Cursor = System.Windows.Forms.Cursors.Hand
        ' Tab "Thông báo"
        datten(Me.LabelX29, "LabelX29", "Tên khách sạn rút gọn", 200)
        datten(Me.txttenksrutgon, "txttenksrutgon", "", 250)
        datten(Me.LabelX30, "LabelX30", "Zalo user id", 200)
        datten(Me.txtidappzalo, "txtidappzalo", "", 250)
        ' Tab "Dữ liệu trực tuyến"
        datten(Me.ckbreset, "ckbreset", "Chỉ dữ liệu sau ngày", 160)
        datten(Me.dtp1, "dtp1", "", 160)
        datten(Me.resetphong, "resetphong", "Reset phòng", 160)
        datten(Me.resetthuephong, "resetthuephong", "Reset thuê phòng", 160)
        datten(Me.resethoadontraphong, "resethoadontraphong", "Reset hóa đơn", 160)
        datten(Me.resetchiphi, "resetchiphi", "Reset chi phí", 160)
        datten(Me.btnresetlohang, "btnresetlohang", "Reset lô hàng", 160)
        datten(Me.btnresetchitietlohang, "btnresetchitietlohang", "Reset chi tiết lô hàng", 160)
        datten(Me.btnresetkho, "btnresetkho", "Reset kho", 160)
        datten(Me.btnresetgiakhach, "btnresetgiakhach", "Reset giá khách", 160)
        datten(Me.btnsetkhoachinh, "btnsetkhoachinh", "Đặt khóa chính", 160)
        datten(Me.ButtonX2, "ButtonX2", "Gửi mail từ ngày", 160)
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.dtp1.Value = Date.Now
        '
        'Numbers: none below zero
        '
        For Each so As DevComponents.Editors.IntegerInput In New DevComponents.Editors.IntegerInput() {Me.txttimeupdatepanel, Me.txtthoigianbackup, Me.txtgioihaninhoadon, Me.txtsuagiahd, Me.txtclosetraphong, Me.txttgdonphong, Me.txttglamtron, Me.txttgtre, Me.txtsolandonphongsach, Me.txttimexemphong, Me.txtgiokiemtoan, Me.txttattrehotel, Me.txtsobanin, Me.txtdatphongsom, Me.txtdatphongmuon, Me.txtphongsaptra, Me.txttattrekara, Me.txtgiocheckout}
            so.MinValue = 0
            so.ShowUpDown = True
        Next
        '
        'cbbloaikhoaks: the item index is setting.loaikhoatu (0 = none, 1 to 13 the lock makes)
        '
        Me.ComboItem3.Text = "Không dùng"
        Me.hlock2.Text = "V9RF (Hlock 2)"
        Me.hlock.Text = "proRFL (Hlock)"
        Me.hplock.Text = "HPlock"
        Me.betech.Text = "Betech"
        Me.orbitan.Text = "Orbitan"
        Me.thlock.Text = "TH lock"
        Me.mangotech.Text = "Mangotech"
        Me.kamava.Text = "Kamava"
        Me.hunelock.Text = "HUNE V20"
        Me.adel.Text = "Adel"
        Me.hunev30.Text = "HUNE V30"
        Me.eLock.Text = "eLock"
        Me.MFDLL.Text = "MFDLL"
        Me.cbbloaikhoaks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbloaikhoaks.Items.AddRange(New Object() {Me.ComboItem3, Me.hlock2, Me.hlock, Me.hplock, Me.betech, Me.orbitan, Me.thlock, Me.mangotech, Me.kamava, Me.hunelock, Me.adel, Me.hunev30, Me.eLock, Me.MFDLL})
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboItem13.Text = "Tiếng Việt"
        Me.ComboItem14.Text = "English"
        '
        'dgvcustom: one extra line of the invoice per row
        '
        Me.Column1.HeaderText = "Dòng in thêm trên hóa đơn"
        Me.Column1.Name = "Column1"
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvcustom.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.dgvcustom.Name = "dgvcustom"
        Me.dgvcustom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvcustom.AllowUserToAddRows = True
        '
        'Groups
        '
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Text = "Trực tuyến"
        Me.GroupPanel3.Size = xephang(Me.GroupPanel3, New System.Windows.Forms.Control() {Me.ckonline, Me.Label5}, New System.Windows.Forms.Control() {Me.ckbgettimeonline}, New System.Windows.Forms.Control() {Me.LabelX2})
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Text = "Hệ thống"
        Me.GroupPanel2.Size = xephang(Me.GroupPanel2, New System.Windows.Forms.Control() {Me.ckbkhoidong}, New System.Windows.Forms.Control() {Me.cbtudongnhan}, New System.Windows.Forms.Control() {Me.ckintamtinh})
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Text = "In hóa đơn"
        Me.GroupPanel1.Size = xephang(Me.GroupPanel1, New System.Windows.Forms.Control() {Me.ckinmacdinh}, New System.Windows.Forms.Control() {Me.ckbxemtruocin}, New System.Windows.Forms.Control() {Me.LabelX7, Me.txtsobanin, Me.LabelX8})
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Text = "Màn hình LED"
        Me.GroupPanel5.Size = xephang(Me.GroupPanel5, New System.Windows.Forms.Control() {Me.ckbLED, Me.cbcomled}, New System.Windows.Forms.Control() {Me.txtcaucamon}, New System.Windows.Forms.Control() {Me.txtcauchao})
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Text = "Đặt phòng"
        Me.GroupPanel6.Size = xephang(Me.GroupPanel6, New System.Windows.Forms.Control() {Me.LabelX9, Me.txtdatphongsom, Me.LabelX12}, New System.Windows.Forms.Control() {Me.LabelX10, Me.txtdatphongmuon, Me.LabelX13})
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Text = "Chức năng mở rộng"
        Me.GroupPanel7.Size = xephang(Me.GroupPanel7, New System.Windows.Forms.Control() {Me.ckbgiatheosonguoi}, New System.Windows.Forms.Control() {Me.ckbgiathoidiem}, New System.Windows.Forms.Control() {Me.ckbchothuedo}, New System.Windows.Forms.Control() {Me.ckbquanlyquy}, New System.Windows.Forms.Control() {Me.ckbtichdiem}, New System.Windows.Forms.Control() {Me.ckbquetmavach}, New System.Windows.Forms.Control() {Me.ckbota, Me.ButtonX1}, New System.Windows.Forms.Control() {Me.ckbthietbiphu}, New System.Windows.Forms.Control() {Me.ckbsetkhomau})
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Text = "Bán hàng POS"
        Me.GroupControl1.Size = xephang(Me.GroupControl1, New System.Windows.Forms.Control() {Me.ckbposcafe}, New System.Windows.Forms.Control() {Me.ckbposnhahang})
        '
        'Tab panels
        '
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        xephang(Me.SuperTabControlPanel2, New System.Windows.Forms.Control() {Me.GroupPanel3}, New System.Windows.Forms.Control() {Me.GroupPanel2}, New System.Windows.Forms.Control() {Me.cbdonphongsach}, New System.Windows.Forms.Control() {Me.ckbtab1dong}, New System.Windows.Forms.Control() {Me.LabelX18, Me.txttimeupdatepanel, Me.LabelX19}, New System.Windows.Forms.Control() {Me.ckbtudongbackup}, New System.Windows.Forms.Control() {Me.LabelX24, Me.txtthoigianbackup, Me.LabelX25}, New System.Windows.Forms.Control() {Me.btnbackup, Me.LinkLabel1}, _
            New System.Windows.Forms.Control() {Me.ckbxuatpdf}, New System.Windows.Forms.Control() {Me.ckbnhatkykhach}, New System.Windows.Forms.Control() {Me.ckbguimailthanhtoan}, New System.Windows.Forms.Control() {Me.ckbsuatiengiaoca}, New System.Windows.Forms.Control() {Me.ckbthanhkhoankhigiaoca}, New System.Windows.Forms.Control() {Me.LabelX14, Me.txtgioihaninhoadon, Me.LabelX16}, New System.Windows.Forms.Control() {Me.LabelX20, Me.txtsuagiahd, Me.LabelX21}, _
            New System.Windows.Forms.Control() {Me.ckbsuaghichu}, New System.Windows.Forms.Control() {Me.ckbkiemtraghichu}, New System.Windows.Forms.Control() {Me.ckbdoubleclick}, New System.Windows.Forms.Control() {Me.LabelX26, Me.txtclosetraphong, Me.LabelX27})
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        xephang(Me.SuperTabControlPanel1, New System.Windows.Forms.Control() {Me.LabelX1, Me.txttgdonphong}, New System.Windows.Forms.Control() {Me.LabelX5, Me.txttglamtron}, New System.Windows.Forms.Control() {Me.LabelX6, Me.txttgtre}, New System.Windows.Forms.Control() {Me.LabelX3}, New System.Windows.Forms.Control() {Me.ckbboquadonphong}, New System.Windows.Forms.Control() {Me.ckbdonphongluu}, New System.Windows.Forms.Control() {Me.ckbbaobandonphong}, New System.Windows.Forms.Control() {Me.ckbtudongbaobanphongluu}, _
            New System.Windows.Forms.Control() {Me.ckbsuaphongluu}, New System.Windows.Forms.Control() {Me.ckbphanloaidonphong}, New System.Windows.Forms.Control() {Me.LabelX31, Me.txtsolandonphongsach}, New System.Windows.Forms.Control() {Me.ckbxemphong, Me.LabelX32, Me.txttimexemphong}, New System.Windows.Forms.Control() {Me.ckbchuyenphongtheotime}, New System.Windows.Forms.Control() {Me.ckbchuyenphongtheotien}, _
            New System.Windows.Forms.Control() {Me.ckbkiemtoandem}, New System.Windows.Forms.Control() {Me.LabelX22, Me.txtgiokiemtoan, Me.LabelX23}, New System.Windows.Forms.Control() {Me.LabelX36, Me.txttattrehotel, Me.LabelX37}, New System.Windows.Forms.Control() {Me.ckbkogiamgiathuedo})
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        xephang(Me.SuperTabControlPanel3, New System.Windows.Forms.Control() {Me.GroupPanel1}, New System.Windows.Forms.Control() {Me.Label1, Me.cbngonngu, Me.btnaddkhach}, New System.Windows.Forms.Control() {Me.ckbchitiethoadon}, New System.Windows.Forms.Control() {Me.ckbinhoadontheochungloai}, New System.Windows.Forms.Control() {Me.ckbluuintamtinh}, New System.Windows.Forms.Control() {Me.ckbinorder}, New System.Windows.Forms.Control() {Me.ckbmacdinhinorder}, _
            New System.Windows.Forms.Control() {Me.ckblayvat}, New System.Windows.Forms.Control() {Me.ckbgiamtruchitiet}, New System.Windows.Forms.Control() {Me.ckbgoiygia})
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        xephang(Me.SuperTabControlPanel4, New System.Windows.Forms.Control() {Me.GroupPanel5})
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Controls.Add(Me.dgvcustom)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        xephang(Me.SuperTabControlPanel6, New System.Windows.Forms.Control() {Me.GroupPanel6}, New System.Windows.Forms.Control() {Me.LabelX4, Me.txtphongsaptra, Me.LabelX11})
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        xephang(Me.SuperTabControlPanel8, New System.Windows.Forms.Control() {Me.ckbquydoi}, New System.Windows.Forms.Control() {Me.ckblockho}, New System.Windows.Forms.Control() {Me.ckbtinhgiavon}, New System.Windows.Forms.Control() {Me.ckbtinhgiavonsp}, New System.Windows.Forms.Control() {Me.cbtudongchebien}, New System.Windows.Forms.Control() {Me.ckbkhoiphucchebien}, New System.Windows.Forms.Control() {Me.ckbtralaihangcosoluong}, _
            New System.Windows.Forms.Control() {Me.ckblocdichvutheotheloai}, New System.Windows.Forms.Control() {Me.ckbchophepbanam}, New System.Windows.Forms.Control() {Me.ckbkhoadvsauintamtinh}, New System.Windows.Forms.Control() {Me.ckbghinhieuthe}, New System.Windows.Forms.Control() {Me.ckbtudongtramassage}, New System.Windows.Forms.Control() {Me.ckbnhaydenhetgiomassage}, _
            New System.Windows.Forms.Control() {Me.LabelX34, Me.txttattrekara, Me.LabelX35}, New System.Windows.Forms.Control() {Me.GroupControl1})
        Me.SuperTabControlPanel10.Name = "SuperTabControlPanel10"
        xephang(Me.SuperTabControlPanel10, New System.Windows.Forms.Control() {Me.GroupPanel7}, New System.Windows.Forms.Control() {Me.btngiahopdong})
        Me.SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        xephang(Me.SuperTabControlPanel9, New System.Windows.Forms.Control() {Me.cbbloaikhoaks}, New System.Windows.Forms.Control() {Me.lblpass, Me.txtmakhoaks}, New System.Windows.Forms.Control() {Me.lblport, Me.cbselectcom}, New System.Windows.Forms.Control() {Me.lblid, Me.txtidkhoaks}, New System.Windows.Forms.Control() {Me.LabelX33, Me.txtgiocheckout}, New System.Windows.Forms.Control() {Me.ckbmochot}, New System.Windows.Forms.Control() {Me.lblghichu}, New System.Windows.Forms.Control() {Me.lblthietlaplockno})
        Me.SuperTabControlPanel11.Name = "SuperTabControlPanel11"
        xephang(Me.SuperTabControlPanel11, New System.Windows.Forms.Control() {Me.LabelX29, Me.txttenksrutgon}, New System.Windows.Forms.Control() {Me.LabelX30, Me.txtidappzalo})
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        xephang(Me.SuperTabControlPanel7, New System.Windows.Forms.Control() {Me.ckbreset, Me.dtp1}, New System.Windows.Forms.Control() {Me.resetphong, Me.resetthuephong, Me.resethoadontraphong, Me.resetchiphi}, New System.Windows.Forms.Control() {Me.btnresetlohang, Me.btnresetchitietlohang, Me.btnresetkho, Me.btnresetgiakhach}, New System.Windows.Forms.Control() {Me.btnsetkhoachinh, Me.ButtonX2})
        '
        'Tabs: "Chung" first, since "Phòng" is hidden when quanlychinh is 4
        '
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "Chung"
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Phòng"
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "Hóa đơn"
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "Màn hình LED"
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "Dòng in thêm"
        Me.SuperTabItem6.Name = "SuperTabItem6"
        Me.SuperTabItem6.Text = "Đặt phòng"
        Me.SuperTabItem7.Name = "SuperTabItem7"
        Me.SuperTabItem7.Text = "Bán hàng - Kho"
        Me.SuperTabItem8.Name = "SuperTabItem8"
        Me.SuperTabItem8.Text = "Chức năng"
        Me.tabkhoatu.Name = "tabkhoatu"
        Me.tabkhoatu.Text = "Khóa từ"
        Me.tabthongbao.Name = "tabthongbao"
        Me.tabthongbao.Text = "Thông báo"
        Me.ktvoxu.Name = "ktvoxu"
        Me.ktvoxu.Text = "Dữ liệu trực tuyến"
        Me.ktvoxu.Visible = False
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem4
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem5
        Me.SuperTabControlPanel6.TabItem = Me.SuperTabItem6
        Me.SuperTabControlPanel8.TabItem = Me.SuperTabItem7
        Me.SuperTabControlPanel10.TabItem = Me.SuperTabItem8
        Me.SuperTabControlPanel9.TabItem = Me.tabkhoatu
        Me.SuperTabControlPanel11.TabItem = Me.tabthongbao
        Me.SuperTabControlPanel7.TabItem = Me.ktvoxu
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem6.AttachedControl = Me.SuperTabControlPanel6
        Me.SuperTabItem7.AttachedControl = Me.SuperTabControlPanel8
        Me.SuperTabItem8.AttachedControl = Me.SuperTabControlPanel10
        Me.tabkhoatu.AttachedControl = Me.SuperTabControlPanel9
        Me.tabthongbao.AttachedControl = Me.SuperTabControlPanel11
        Me.ktvoxu.AttachedControl = Me.SuperTabControlPanel7
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel6)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel8)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel10)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel9)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel11)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel7)
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem2, Me.SuperTabItem1, Me.SuperTabItem3, Me.SuperTabItem4, Me.SuperTabItem5, Me.SuperTabItem6, Me.SuperTabItem7, Me.SuperTabItem8, Me.tabkhoatu, Me.tabthongbao, Me.ktvoxu})
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Size = New System.Drawing.Size(1100, 560)
        Me.SuperTabControl1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.SuperTabControl1.SelectedTabIndex = 0
        '
        'Save and close
        '
        Me.btnluu.Location = New System.Drawing.Point(890, 570)
        Me.btnluu.Size = New System.Drawing.Size(90, 30)
        Me.btnluu.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnthoat.Location = New System.Drawing.Point(990, 570)
        Me.btnthoat.Size = New System.Drawing.Size(90, 30)
        Me.btnthoat.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        '
        'frmCaiDat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 610)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.btnthoat)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCaiDat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cài đặt"
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvcustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>Gives a control its name, caption and width; every row is 22 pixels high.</summary>
    Private Sub datten(ByVal c As System.Windows.Forms.Control, ByVal ten As String, ByVal chu As String, ByVal rong As Integer)
        c.Name = ten
        c.Text = chu
        c.Size = New System.Drawing.Size(rong, 22)
    End Sub

    ''' <summary>
    ''' Puts rows of controls into cha from the top: the controls of one row side by side, the
    ''' rows one under the other, and a new column once a column reaches 470 pixels. Returns the
    ''' size the rows take, with room for a group caption.
    ''' </summary>
    Private Function xephang(ByVal cha As System.Windows.Forms.Control, ByVal ParamArray hang As System.Windows.Forms.Control()()) As System.Drawing.Size
        Dim x As Integer = 8
        Dim y As Integer = 8
        Dim rongcot As Integer = 0
        Dim rongmax As Integer = 0
        Dim caomax As Integer = 0
        For Each h As System.Windows.Forms.Control() In hang
            Dim cao As Integer = 0
            For Each c As System.Windows.Forms.Control In h
                cao = Math.Max(cao, c.Height)
            Next
            If y > 8 AndAlso y + cao > 470 Then
                x = x + rongcot + 20
                y = 8
                rongcot = 0
            End If
            Dim xx As Integer = x
            For Each c As System.Windows.Forms.Control In h
                c.Location = New System.Drawing.Point(xx, y)
                cha.Controls.Add(c)
                xx = xx + c.Width + 6
            Next
            rongcot = Math.Max(rongcot, xx - x)
            rongmax = Math.Max(rongmax, xx)
            y = y + cao + 6
            caomax = Math.Max(caomax, y)
        Next
        Return New System.Drawing.Size(rongmax + 10, caomax + 30)
    End Function
End Class
