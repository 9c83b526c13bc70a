' Prepares the main form at startup and keeps the room-status counter labels in step. On load it
' sets the thread culture and reads a one-line mode file from the startup folder into quanlychinh,
' which reshapes the ribbon for one of six business types. It then connects, checks version,
' licence and clock, shows the login dialog, applies permissions and starts timers and background
' threads. dichmain reads quanlychinh again after translating the form. Each counter label stores
' a status prefix string followed by a count, which changetrangthaiphong parses back and
' resettrangthaiphong zeroes.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports Melvitro.Common
Imports System.IO
Imports System.Threading
Imports DevComponents.AdvTree
Imports System.Security.Cryptography
Imports System.ServiceProcess
Imports Melvitro.extension
Imports System.Globalization
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Data.OleDb

Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Order matters here. The culture must be set before any date is formatted, and the clock must
    ''' be read before ngaygio is logged. The login dialog must close before the account labels and
    ''' phan_cap_quyen read taikhoan, and dichmain runs last so its texts are the final ones.
    ''' </summary>
    Public Sub frmMAIN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckForExistingInstance()

        ' Dates use day-first format, so 5 March 2024 shows as 05/03/2024. The culture is assigned
        ' only to the current (UI) thread.
        Dim info As New CultureInfo("vi-VN")
        info.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        info.DateTimeFormat.DateSeparator = "/"
        info.NumberFormat.PercentDecimalSeparator = "."
        info.NumberFormat.CurrencySymbol = ","
        AddHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf SystemEvents_PowerModeChanged
        Thread.CurrentThread.CurrentCulture = info
        ' The file's first line selects the mode. If the file is absent, or its value is outside 0
        ' to 5, no case runs and the designer texts stay.
        If File.Exists(Application.StartupPath + "\quanlychinh") = True Then
            Dim tmp As New StreamReader(Application.StartupPath + "\quanlychinh")
            quanlychinh = tmp.ReadLine
            tmp.Close()
            Select Case quanlychinh
                Case 0
                    ' Each title is the translated name, one space, then the file version of the
                    ' running executable.
                    Me.Text = dich("HỆ THỐNG QUẢN LÝ KHÁCH SẠN OHOTEL") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
                Case 1
                    Me.Text = dich("PHẦN MỀM QUẢN LÝ QUÁN BI-A MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
                    ' Mode 1 turns rooms into tables: group check-in and group checkout buttons
                    ' are hidden and the room captions are renamed.
                    RibbonBar5.Visible = True
                    RibbonBar5.Text = ""
                    RibbonBar5.Width = 100
                    btnkhachdoan.Visible = False
                    btntradoan.Visible = False
                    btndatphong.Text = "Đặt bàn"
                    rbbPhong.Text = "QL Bàn"
                    btnThongTin.Text = "TT Quán"
                Case 2
                    Me.Text = dich("PHẦN MỀM QUẢN LÝ PHÒNG HÁT KARAOKE MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
                    RibbonBar5.Visible = False
                    btnThongTin.Text = "TT Quán"
                Case 3
                    Me.Text = dich("PHẦN MỀM QUẢN LÝ NHÀ HÀNG MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
                    rbbPhong.Text = "QL Bàn"
                    btnThongTin.Text = "TT Cơ sở"
                Case 4
                    Me.Text = dich("PHẦN MỀM QUẢN LÝ QUÁN CAFE MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
                    btnThongTin.Text = dich("TT Quán")
                    ' Mode 4 hides the booking label and four of the six status counters, leaving
                    ' only p00 and p11 visible.
                    lbdatphong.Visible = False
                    p33.Visible = False
                    p44.Visible = False
                    p55.Visible = False
                    p66.Visible = False
                    btnloaiphong.Text = dich("Loại bàn")
                    btnloaiphong.Tooltip = dich("Lọc theo loại bàn")
                    sapxeptheophong.Text = dich("Bàn")
                    sapxeptheoloaiphong.Text = dich("Loại bàn")
                    RibbonBar5.Visible = False
                    btndothatlac.Visible = False
                    rbbPhong.Text = "QL Bàn"
                Case 5
                    Me.Text = dich("HỆ THỐNG QUẢN LÝ MASSAGE MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
                    btnThongTin.Text = "TT Cơ sở"
            End Select
        End If

        '************* - Thiết lập môi trường làm việc* 
        Call conn_str_mysql()
        Call laythongtinnhanghi()
        ' A file named debug in the startup folder skips the version check. Otherwise an outdated
        ' version triggers the update handler, passing on the load event's own sender and args.
        If File.Exists(Application.StartupPath + "\debug") = False Then

            If kiemtraphienban() = False Then
                MsgBox(dich("Vui lòng cập nhật phiên bản mới"))
                btnupdate_Click(sender, e)
            End If

        End If

        Call setmautrangthai()
        Call checklicense()
        Call kiemtraphienbanonline()

        ' This retries until the date and time are read into ngaygio. If lic.time is not 1, the
        ' app shows a message and End stops it. Otherwise a nonzero Autodetec result shows an
        ' error and the port-selection dialog before the next try. A zero result retries at once
        ' with no dialog.
        Do While MELVITRO_GetDateTime(ngaygio) = False
            If lic.time <> 1 Then
                MsgBox("Vui lòng kiểm tra lại đồng hồ máy tính")
                End
            ElseIf Autodetec() <> 0 Then
                MsgBox(dich("Lỗi ! Vui lòng cập nhật lại đồng hồ"))
                frmSelectCom.ShowDialog()
            End If
        Loop

        ' Slave detection runs only for hardware types 3 or 4 with lic.time 0, and only if the
        ' file khongdieukhien.txt does not exist.
        If (lic.phancung = 4 Or lic.phancung = 3) And lic.time = 0 And File.Exists(Application.StartupPath & "\khongdieukhien.txt") = False Then
            Call Autodetecslave()
        End If

        timer1s.Enabled = True

        ' ShowDialog blocks until the login form closes. The two labels below depend on the
        ' account and group it filled in.
        frmLOGIN.ShowDialog()
        frmLOGIN.Dispose()
        lblThong_tin_nha_nghi.Text = tennhanghi + " - " + dich("Điện thoại") + ": " + sdt + " - " + dich("Địa chỉ") + ": " + diachinn
        lblChuChay.Text = dich("Tên người dùng") + ": " + taikhoan.tennguoidung + " - " + dich("Thuộc nhóm") + ": " + nhomtaikhoan.tennhom
        phan_cap_quyen()
        ' The licence block check comes after login, so the licence dialog appears over an already
        ' signed-in session.
        If license.isBlock() = True Then
            frmgetlicense.ShowDialog()
            frmgetlicense.Dispose()
        End If


        reset_order(sapxep)
        ' The login is logged with the time read in the clock loop above, not the system clock.
        Call nhatky.Insert(taikhoan.taikhoan, "Đăng nhập hệ thống", ngaygio, 0, "", -1)
        lbldatetime.Text = ngaygio.ToString("HH:mm:ss dd/MM/yyyy tt")
        SliderItem1.Text = "100%"

        ' The panel-refresh thread starts only when timeupdatepanel is nonzero. The booking thread
        ' starts only when ota() is true.
        If timeupdatepanel <> 0 Then
            Dim th1 As New Threading.Thread(AddressOf Thread_update_panel_1p)
            th1.Start()
        End If

        If ota() = True Then
            Dim th2 As New Threading.Thread(AddressOf theard_getbooking)
            th2.Start()
        End If

        ' The audit timer is switched on if either option is set. Nothing here switches it off.
        If kiemtoandem = True Or tudongbaobanphongluu = True Then Timerkiemtoan.Enabled = True
        Rbbkiemtoan.Visible = kiemtoandem
        If tichhopLED = True Then Timerxinchao.Enabled = True
        Timer5p.Enabled = True
        Timerbackup.Enabled = tudongbackup
        Timersentmailngay.Enabled = mailngay
        Timersentmailtuan.Enabled = mailtuan
        Timersentmailthang.Enabled = mailthang
        Timerxinchao.Enabled = tichhopLED

        ' run is set to true only after the upload thread and all timers have been started.
        threadupload()
        run = True
        Call dichmain()
    End Sub

    ''' <summary>
    ''' This translates the form and all five ribbon panels, then sets the title again for the
    ''' current mode. For mode 4 it also reapplies the table captions and hidden controls, so they
    ''' keep their mode-specific form after translation.
    ''' </summary>
    Sub dichmain()
        dich(Me)
        dich(RibbonPanel1)
        dich(RibbonPanel2)
        dich(RibbonPanel3)
        dich(RibbonPanel4)
        dich(RibbonPanel5)


        Select Case quanlychinh
            Case 0
                Me.Text = dich("HỆ THỐNG QUẢN LÝ KHÁCH SẠN OHOTEL") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
            Case 1
                Me.Text = dich("PHẦN MỀM QUẢN LÝ QUÁN BI-A MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
            Case 2
                Me.Text = dich("PHẦN MỀM QUẢN LÝ PHÒNG HÁT KARAOKE MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
            Case 3
                Me.Text = dich("PHẦN MỀM QUẢN LÝ NHÀ HÀNG MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
            Case 4
                Me.Text = dich("PHẦN MỀM QUẢN LÝ QUÁN CAFE MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
                rbbPhong.Text = dich("Quản lý bàn")
                btnThongTin.Text = dich("Cafe")
                lbdatphong.Visible = False
                p33.Visible = False
                p44.Visible = False
                p55.Visible = False
                p66.Visible = False
                btnloaiphong.Text = dich("Loại bàn")
                btnloaiphong.Tooltip = dich("Lọc theo loại bàn")
                sapxeptheophong.Text = dich("Bàn")
                sapxeptheoloaiphong.Text = dich("Loại bàn")
                RibbonBar5.Visible = False
                btndothatlac.Visible = False
            Case 5
                Me.Text = dich("HỆ THỐNG QUẢN LÝ MASSAGE MELVITRO") & " " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
        End Select
    End Sub

    ''' <summary>
    ''' Permissions are looked up by index in phanquyen2, either as plain numbers or as Chuc_nang
    ''' members. Each button's Enabled state mirrors one flag, with the exceptions noted below.
    ''' </summary>
    Sub phan_cap_quyen()
        If lic.phancung = 0 Then
            Me.RibbonBarSOS.Visible = False
        Else
            Me.RibbonBarSOS.Visible = True
        End If

        If setting.chucnang(setting.type_chucnang.thietbiphu) = True Then
            Me.Rbbthietbiphu.Visible = True
        Else
            Me.Rbbthietbiphu.Visible = False
        End If
        Me.btnTai_khoan.Enabled = phanquyen2(0)
        Me.btnMail.Enabled = phanquyen2(1)
        Me.btn_thiet_lap_khac.Enabled = phanquyen2(2)
        Me.btnNhatKy.Enabled = phanquyen2(3)
        Me.btnThongTin.Enabled = phanquyen2(4)
        Me.btnUpdate_phong.Enabled = phanquyen2(5)
        Me.btn_nhap_hang.Enabled = phanquyen2(6)
        Me.btn_chi_phi.Enabled = phanquyen2(7)
        Me.btnCong_no.Enabled = phanquyen2(10)
        Me.btnIn_HD.Enabled = phanquyen2(12)
        Me.btn_bcnhaphang.Enabled = phanquyen2(13)
        Me.btn_xuat_kho.Enabled = phanquyen2(14)
        ' The stock button is disabled only when both the import-report right (13) and the
        ' stock-out right (14) are missing. It is never re-enabled here.
        If phanquyen2(13) = False And phanquyen2(14) = False Then Me.btnTon_kho.Enabled = False
        Me.btngd_noi_bo.Enabled = phanquyen2(16)
        Me.btn_ban_hang.Enabled = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)

        Me.lbdatphong.Enabled = phanquyen2(Chuc_nang.Cho_phep_dat_phong)
        Me.btntradoan.Enabled = phanquyen2(45)
        Me.btndatphong.Enabled = phanquyen2(47)
        Me.btnkhachdoan.Enabled = phanquyen2(47)
        Me.btnSOS.Enabled = phanquyen2(49)
        ' The value set on this line is overwritten by the If block below.
        Me.rbbkhoathetu.Visible = tichhopkhoatu()
        ' The card-lock ribbon shows only when the licence has card locks and a lock type is set.
        If setting.loaikhoatu = 0 Then
            rbbkhoathetu.Visible = False
        Else
            rbbkhoathetu.Visible = tichhopkhoatu()
        End If
        ' RibbonBar4 is widened from 80 to 150 pixels when btnphongao is shown, to make room for
        ' it.
        If phanquyen2(51) = True Then
            btnphongao.Visible = True
            RibbonBar4.Size = New Size(150, 95)
        Else
            btnphongao.Visible = False
            RibbonBar4.Size = New Size(80, 95)
        End If

        btn_ban_hang.ShowSubItems = phanquyen2(54)
        Rbbota.Visible = ota()
    End Sub


    ''' <summary>
    ''' Each counter's OnText is its prefix plus a number. The old status's counter is decremented
    ''' by stripping the prefix, parsing the remainder and subtracting 1. For example, phongtrong
    ''' &amp; "7" becomes phongtrong &amp; "6". Statuses 2 or above 6 have no counter and are not
    ''' decremented. The label text must still start with the same prefix string, or the Substring
    ''' length will not match.
    ''' </summary>
    Sub changetrangthaiphong(ByVal trangthaicu As Integer, ByVal trangthaimoi As Integer)
        Dim so As Integer
        Select Case trangthaicu
            Case 0
                so = strtoint(p00.OnText.Substring(phongtrong.Length, p00.OnText.Length - phongtrong.Length)) - 1
                p00.OnText = phongtrong & so
                ' OffText is kept equal to OnText so the switch shows the same count in either
                ' state.
                p00.OffText = p00.OnText
            Case 1
                so = strtoint(p11.OnText.Substring(phongcokhach.Length, p11.OnText.Length - phongcokhach.Length)) - 1
                p11.OnText = phongcokhach & so
                p11.OffText = p11.OnText
            Case 3
                so = strtoint(p33.OnText.Substring(phongdangdon.Length, p33.OnText.Length - phongdangdon.Length)) - 1
                p33.OnText = phongdangdon & so
                p33.OffText = p33.OnText
            Case 4
                so = strtoint(p44.OnText.Substring(khachrangoai.Length, p44.OnText.Length - khachrangoai.Length)) - 1
                p44.OnText = khachrangoai & so
                p44.OffText = p44.OnText
            Case 5
                so = strtoint(p55.OnText.Substring(phongdangsua.Length, p55.OnText.Length - phongdangsua.Length)) - 1
                p55.OnText = phongdangsua & so
                p55.OffText = p55.OnText
            Case 6
                so = strtoint(p66.OnText.Substring(phongchuadon.Length, p66.OnText.Length - phongchuadon.Length)) - 1
                p66.OnText = phongchuadon & so
                p66.OffText = p66.OnText
        End Select
        ' The new status is handed to changetrangthaiphong_new, and then a "reload" message is
        ' sent through seversend.
        changetrangthaiphong_new(trangthaimoi)
        seversend("reload")
    End Sub

    ''' <summary>
    ''' Sets all six counters to zero with their prefixes, for example phongtrong &amp; "0". This
    ''' gives changetrangthaiphong a parseable starting point.
    ''' </summary>
    Sub resettrangthaiphong()
        p00.OnText = phongtrong & "0"
        p11.OnText = phongcokhach & "0"
        p33.OnText = phongdangdon & "0"
        p44.OnText = khachrangoai & "0"
        p55.OnText = phongdangsua & "0"
        p66.OnText = phongchuadon & "0"
        p00.OffText = p00.OnText
        p11.OffText = p11.OnText
        p33.OffText = p33.OnText
        p44.OffText = p44.OnText
        p55.OffText = p55.OnText
        p66.OffText = p66.OnText
    End Sub

End Class
