' Holds the ribbon and menu event handlers of the main form, plus its clock and its background
' upload loop. Most buttons open a child form, either modally with ShowDialog followed by Dispose,
' or modelessly with Show, leaving the form to close itself. The on-screen clock ngaygio is
' advanced by timer1s and resynchronised by Timer5p, and the same value is used to timestamp the
' nhatky log entries written at logout, login and exit. threadupload starts Upload on its own
' thread. Upload then loops while setting.chedoonline is set, pushing the server address and each
' table online with pauses between them. Option Compare Text makes the = and <> string comparisons
' in this file case-insensitive, including the IP and connection-string checks in Upload.
Option Compare Text

Imports DevComponents.DotNetBar

Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Raises by one the count shown on the status label that matches trangthai. The count is the
    ''' number written after that status's prefix. For example, if p00.OnText is phongtrong &amp;
    ''' "3", the Substring skips the prefix, strtoint gives 3, and the label becomes phongtrong
    ''' &amp; "4". OffText is kept equal to OnText so the label reads the same in both states.
    ''' Status 2 and any value outside the listed cases change nothing. Each label's text must start
    ''' with its prefix; Substring throws if the text is shorter than the prefix.
    ''' </summary>
    Public Sub changetrangthaiphong_new(ByVal trangthai As Integer)
        Dim sothutu As Integer = 0
        Select Case trangthai
            Case 0
                sothutu = strtoint(p00.OnText.Substring(phongtrong.Length, p00.OnText.Length - phongtrong.Length)) + 1
                p00.OnText = phongtrong & sothutu
                p00.OffText = p00.OnText
            Case 1
                sothutu = strtoint(p11.OnText.Substring(phongcokhach.Length, p11.OnText.Length - phongcokhach.Length)) + 1
                p11.OnText = phongcokhach & sothutu
                p11.OffText = p11.OnText
            Case 3
                sothutu = strtoint(p33.OnText.Substring(phongdangdon.Length, p33.OnText.Length - phongdangdon.Length)) + 1
                p33.OnText = phongdangdon & sothutu
                p33.OffText = p33.OnText
            Case 4
                sothutu = strtoint(p44.OnText.Substring(khachrangoai.Length, p44.OnText.Length - khachrangoai.Length)) + 1
                p44.OnText = khachrangoai & sothutu
                p44.OffText = p44.OnText
            Case 5
                sothutu = strtoint(p55.OnText.Substring(phongdangsua.Length, p55.OnText.Length - phongdangsua.Length)) + 1
                p55.OnText = phongdangsua & sothutu
                p55.OffText = p55.OnText
            Case 6
                sothutu = strtoint(p66.OnText.Substring(phongchuadon.Length, p66.OnText.Length - phongchuadon.Length)) + 1
                p66.OnText = phongchuadon & sothutu
                p66.OffText = p66.OnText
        End Select
    End Sub

    Private Sub timer1s_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer1s.Tick
        ' The clock moves forward one second per tick instead of reading the system time.
        ' Timer5p_Tick resets it from MELVITRO_GetDateTime.
        ngaygio += New System.TimeSpan(0, 0, 1)
        ' "HH" gives a 24-hour time, and "tt" still appends the AM/PM designator. Adding the
        ' TimeSpan rolls the date over as well, so 23:59:59 becomes 00:00:00 of the next day.
        lbldatetime.Text = ngaygio.ToString("HH:mm:ss dd/MM/yyyy tt")
        GC.Collect()
    End Sub
    Private Sub SliderItem1_ValueChanging(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CancelIntValueEventArgs) Handles SliderItem1.ValueChanging
        SliderItem1.Text = SliderItem1.Value.ToString & "%"
    End Sub
    ''' <summary>
    ''' Refreshes the percentage text on each pointer move and calls update_size, so the layout
    ''' follows the slider while it is dragged.
    ''' </summary>
    Private Sub SliderItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SliderItem1.MouseMove
        SliderItem1.Text = SliderItem1.Value.ToString & "%"
        update_size()
    End Sub
   
    Private Sub btnbanquyen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbanquyen.Click
        Dim rp As New frmgetlicense
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btndanhsachKH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndanhsachKH.Click
        Dim rp As New frmkhach
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btn_giao_ca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_giao_ca.Click
        Dim rp As New frmgiaoca
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btn_chi_phi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_chi_phi.Click
        Dim rp As New frmchi_phi
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    ''' <summary>
    ''' Cycles the layout setting 1 → 3 → 2 → 1, and any other stored value restarts at 1. For
    ''' example, a value of 3 becomes 2. The new value is saved under setting key 8 before
    ''' reset_panel rebuilds the room panel, so the choice survives a restart.
    ''' </summary>
    Private Sub btngiaodien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndoigiaodien.Click
        If setting.giaodien = 1 Then
            setting.giaodien = 3
        ElseIf setting.giaodien = 3 Then
            setting.giaodien = 2
        Else
            setting.giaodien = 1
        End If
        setting.Update_value1(8, setting.giaodien)
        reset_panel()
    End Sub

    ''' <summary>
    ''' Opened with Show rather than ShowDialog, so the main form stays usable and the booking form
    ''' is not disposed here.
    ''' </summary>
    Private Sub btndatphong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndatphong.Click
        Dim rp As New frmdatphong_grid
        rp.Show()
    End Sub
    Private Sub btntradatphong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rp As New frmtradoan
        rp.Show()
    End Sub
    Private Sub btntamtru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntamtru.Click
        Dim rp As New frmbaocaokhachhang
        rp.Show()
    End Sub

    ''' <summary>
    ''' Help depends on license.quanlychinh. When online, values 0, 1 and 2 each open their own
    ''' guide page, and any other value opens the site root. When offline, it looks in the startup
    ''' folder for help&lt;value&gt;.pdf (for example, help2.pdf when the value is 2), then falls
    ''' back to help.pdf. If neither exists it shows a message.
    ''' </summary>
    Private Sub btnhuongdan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhuongdan.Click
        If IsConnectedToInternet() Then
            If license.quanlychinh = 0 Then
                System.Diagnostics.Process.Start("https://huongdan.melvitro.example/hdhotel/index.htm")
            ElseIf license.quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://huongdan.melvitro.example/hdbida/index.htm")
            ElseIf license.quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://huongdan.melvitro.example/hdkara/index.htm")
            Else
                System.Diagnostics.Process.Start("https://huongdan.melvitro.example/")
            End If
        Else
            If System.IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                ' Process.Start on a file path opens the PDF with whatever program Windows
                ' associates with it.
                System.Diagnostics.Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf System.IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
       
    End Sub

    Private Sub btnphanmem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnphanmem.Click
        ' Values 3 and 4 open the same page, and any value beyond 5 falls back to the value 0
        ' page.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 0 Then
                System.Diagnostics.Process.Start("https://hotel.melvitro.example")
            ElseIf license.quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://bida.melvitro.example/")
            ElseIf license.quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://kara.melvitro.example/")
            ElseIf license.quanlychinh = 3 Then
                System.Diagnostics.Process.Start("https://hotel.melvitro.example/phan-mem-qua%CC%89n-ly-cafe/")
            ElseIf license.quanlychinh = 4 Then
                System.Diagnostics.Process.Start("https://hotel.melvitro.example/phan-mem-qua%CC%89n-ly-cafe/")
            ElseIf license.quanlychinh = 5 Then
                System.Diagnostics.Process.Start("https://massage.melvitro.example/")
            Else
                System.Diagnostics.Process.Start("https://hotel.melvitro.example")
            End If
        Else
            ' Uses the form's default instance. Because VB builds a new default instance after the
            ' old one is disposed, the next use still works.
            frmlien_he.ShowDialog()
            frmlien_he.Dispose()
        End If
    End Sub
    Private Sub lbbanquyen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsConnectedToInternet() Then
            System.Diagnostics.Process.Start("https://hotel.melvitro.example")
        Else
            ' Offline, this shows the notice and then the license form's default instance, which
            ' is not disposed here.
            thongbao("Bạn đang dùng thử. Vui lòng đặt mua bản quyền để sử dụng đầy đủ tính năng. Xin cảm ơn")
            frmgetlicense.ShowDialog()
        End If
    End Sub

    Private Sub Timer5p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5p.Tick
        ' dt starts at the local clock but is only copied into ngaygio when the call reports
        ' success.
        Dim dt As DateTime = Date.Now
        ' When MELVITRO_GetDateTime fails, ngaygio keeps counting from its last value.
        If MELVITRO_GetDateTime(dt) Then ngaygio = dt

        ' checkforuatdate runs on a new thread on every tick, so the UI thread is not held while
        ' it works.
        Dim threadexit As New System.Threading.Thread(AddressOf checkforuatdate)
        threadexit.Start()
    End Sub

    Private Sub lbdatphongnhanh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbdatphong.Click
        ' Any exception from creating or showing the quick-booking form is caught and ignored, so
        ' the main form keeps running.
        Try
            Dim rp As New frmdatphognhanh
            rp.ShowDialog()
            rp.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdate.Click
        checkupdate()
    End Sub

    Private Sub btncopygiaphong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rp As New frmCopygiaphong
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btngiathoidiem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rp As New frmgiathoidiem
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btngialoaikhac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rp As New frmgiaBiA
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btngd_noi_bo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngd_noi_bo.Click
        Dim rp As New frm_gd_noi_bo
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btnNhatKy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhatKy.Click
        Dim rp As New frmnhatky
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btnnhaphang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_nhap_hang.Click
        Dim rp As New frmNhapHang
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btnContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContact.Click
        Dim rp As New frmlien_he
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btnBao_cao_chuyen_phong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rp As New frmbaocaochuyenphong
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btnThong_tin_nguoi_dung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThong_tin_nguoi_dung.Click
        Dim frm As New frmthongtin_canhan
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btn_thiet_lap_khac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_thiet_lap_khac.Click
        Dim frm As New frmCaiDat
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btnbanhang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBanHang.Click, btn_ban_hang.Click
        Dim rp As New frmBanHang()
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    ''' <summary>
    ''' The import report and the export report share one form. loaibaocao must be set before
    ''' ShowDialog; 1 selects import here and 2 selects export in btn_xuat_kho_Click.
    ''' </summary>
    Private Sub btn_nhap_kho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_bcnhaphang.Click
        Dim rp As New frmbaocaokhotonghop
        rp.loaibaocao = 1
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btn_xuat_kho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_xuat_kho.Click
        Dim rp As New frmbaocaokhotonghop
        rp.loaibaocao = 2
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btnTon_kho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTon_kho.Click
        Dim rp As New frmQLkho()
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btnIn_HD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIn_HD.Click
        Dim rp As New frmbaocao_doanhthu
        ' loaibaocao 0, together with the replaced title, makes the revenue report form serve as
        ' the invoice-printing screen.
        rp.loaibaocao = 0
        rp.Text = "In hóa đơn"
        rp.Show()
    End Sub

    Private Sub btnCong_no_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCong_no.Click
        Dim rp As New frmbaocaocongno
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub BtnSystem_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSystem_Exit.Click
        If MessageBox.Show(dich("Thoát khỏi hệ thống!"), dich("Thông báo"), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ' The exit is logged with the form's clock ngaygio, and checkupdate runs before End.
            ' End stops the process at once, without raising the form's closing events.
            nhatky.Insert(taikhoan.taikhoan, "Thoát", ngaygio, 0, "", -1)
            checkupdate()
            End
        End If
    End Sub
    Private Sub btnUpdate_phong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate_phong.Click
        Dim rp As New frmqlphong
        rp.ShowDialog()
        rp.Dispose()
        ' The panel is rebuilt after the room-management dialog closes, so added or edited rooms
        ' appear immediately.
        reset_panel()
    End Sub
    Private Sub btnBao_Cao_phong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbao_cao_doanh_thu.Click
        Dim rp As New frmthongkebaocao
        rp.Show()
    End Sub

    Private Sub btnTai_khoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTai_khoan.Click
        Dim rp As New frmquanlynguoidung
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btnMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMail.Click
        Dim rp As New frmthietlap_Mail
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btnThongTin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThongTin.Click
        Dim rp As New frmthongtinks
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btn_thong_tin_Ca_nhan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim o As New frmthongtin_canhan
        o.ShowDialog()
        o.Dispose()
    End Sub

    ''' <summary>
    ''' Logs the logout, then shows the login form modally. The login entry is written with whatever
    ''' account taikhoan holds once that dialog closes. The user label, permissions from
    ''' phan_cap_quyen and interface text from dichmain are refreshed for that account. rp is
    ''' disposed only at the end, because okloadlai is read from it first.
    ''' </summary>
    Private Sub btn_Dang_xuat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDang_xuat.Click
        nhatky.Insert(taikhoan.taikhoan, "Đăng xuất hệ thống", ngaygio, 0, "", -1)
        Dim rp As New frmLOGIN
        rp.ShowDialog()
        nhatky.Insert(taikhoan.taikhoan, "Đăng nhập hệ thống", ngaygio, 0, "", -1)
        lblChuChay.Text = dich("Tên người dùng") & ": " & taikhoan.tennguoidung & " - " & dich("Thuộc nhóm:") & " " & nhomtaikhoan.tennhom
        phan_cap_quyen()
        dichmain()
        ' Only when the login form sets okloadlai are the establishment details reloaded into the
        ' header and the room panel rebuilt.
        If rp.okloadlai Then
            setting.laythongtinnhanghi()
            lblThong_tin_nha_nghi.Text = setting.tennhanghi & " - " & dich("Điện thoại") & ": " & setting.sdt & " - " & dich("Địa chỉ") & ": " & setting.diachinn
            reset_panel()
        End If
       
        rp.Dispose()
    End Sub

    Private Sub BtnRoom_Loai_phong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmLoaiPhong.ShowDialog()
        frmLoaiPhong.Dispose()
    End Sub

    Private Sub MenuDichVu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDichVu.Click
        ' The selected tile's Name holds the room id; CInt throws if it is not numeric. The sales
        ' form opens only when the room's trangthai is 1, and it is given that room's mathuephong.
        ' The tile is refreshed with update_item either way.
        Dim p As New phong(CInt(selectItem.Name))
        If p.trangthai = 1 Then
            Dim rp As New frmBanHang()
            rp.mathuephong = p.mathuephong
            rp.ShowDialog()
            rp.Dispose()
        End If
        p = Nothing
        update_item(selectItem)
        GC.Collect()
    End Sub

    Private Sub Btnmach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rp As New frmMach
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btngiaphongkhachsan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rp As New frmBangGia
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    Private Sub btndothatlac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndothatlac.Click
        Dim rp As New frmdokhachquen
        rp.ShowDialog()
        rp.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and waits 10 s before its first pass. setting.chedoonline is checked
    ''' only at the top of each pass, so turning it off takes effect after the current pass ends.
    ''' When setting.kiemtraupload holds, a pass sleeps 23 × 10 s plus 186 s, about 416 s. Otherwise
    ''' it sleeps only 186 s. These figures exclude the time the upload calls themselves take.
    ''' </summary>
    Public Sub Upload()
        Threading.Thread.Sleep(10000)
        Do While setting.chedoonline
            ' Called at the start of every pass so the kiemtraupload flag reflects current
            ' conditions before anything is sent.
            kiemtra_upload()
            If setting.kiemtraupload Then dbonline.kiemtraphienbanonline()
            ' Only for a DBtype of 1, the remote IP, local IP and MySQL connection string are
            ' compared with the stored settings. Each changed value is saved: keys 74 and 75
            ' through Update_value1, and 74 through Update_value2 for the local IP. Any change
            ' marks hasupdatekadoc.
            If setting.kiemtraupload And db.DBtype = 1 Then
                Dim hasupdatekadoc As Boolean = False
                If getIPremote() <> setting.ipremote Then
                    setting.ipremote = getIPremote()
                    hasupdatekadoc = True
                    setting.Update_value1(74, setting.ipremote)
                End If
                If GetIPlocal() <> setting.iplocal Then
                    setting.iplocal = GetIPlocal()
                    hasupdatekadoc = True
                    setting.Update_value2(74, setting.iplocal)
                End If
                If setting.chuoi_mysql <> db.connstr_mysql Then
                    setting.chuoi_mysql = db.connstr_mysql
                    hasupdatekadoc = True
                    setting.Update_value1(75, setting.chuoi_mysql)
                End If
                ' upload_ipks = 2 records that the last address upload succeeded. The query is
                ' sent when something changed or that flag is not 2. On success the flag becomes 2
                ' and is saved with Update_dk(75, 2). On failure a 2 drops back to 1, so the next
                ' pass retries. For example, with the flag at 1 and nothing changed, the query is
                ' sent; if it succeeds, later passes skip it until a value changes.
                If hasupdatekadoc Or setting.upload_ipks <> 2 Then
                    ' The connection string is passed as the second argument, in the same position
                    ' as the name in the tenks update where @str is used.
                    Dim ok As Boolean = runquery_online("update khach_san set iplocal = '" & GetIPlocal() & "', ipremote = '" & getIPremote() & "', conn = @str where online = " & license.lic.idonline, db.connstr_mysql)
                    If ok Then
                        If setting.upload_ipks <> 2 Then
                            setting.Update_dk(75, 2)
                            setting.upload_ipks = 2
                        End If
                    Else
                        If setting.upload_ipks = 2 Then
                            setting.Update_dk(75, 1)
                            setting.upload_ipks = 1
                        End If
                    End If
                End If
            End If

            If setting.kiemtraupload Then
                ' upload_tenks = 1 marks the establishment name as pending. It is cleared to 2,
                ' and saved with Update_dk(74, 2), only after the query succeeds; a failed upload
                ' stays pending for the next pass.
                If setting.upload_tenks = 1 Then
                    Dim ok As Boolean = runquery_online("update khach_san set tenks = @str where online = " & license.lic.idonline, setting.tennhanghi)
                    If ok Then
                        setting.upload_tenks = 2
                        setting.Update_dk(74, 2)
                    End If
                End If
                ' Tables are pushed one at a time with a 10 s pause between most of them.
                ' runonline is set to 1 on phong, lohang and chitietlohang just before their
                ' Update_online calls.
                Threading.Thread.Sleep(10000)
                xoa.Update_online()
                Threading.Thread.Sleep(10000)
                phong.runonline = 1
                phong.Update_online()
                Threading.Thread.Sleep(10000)
                lohang.runonline = 1
                lohang.Update_online()
                Threading.Thread.Sleep(10000)
                chitietlohang.runonline = 1
                chitietlohang.Update_online()
                Threading.Thread.Sleep(10000)
                thuephong.Update_online()
                Threading.Thread.Sleep(10000)
                hoadontraphong.Update_online()
                Threading.Thread.Sleep(10000)
                chiphi.Update_online()
                Threading.Thread.Sleep(10000)
                dichvu.Update_online()
                Threading.Thread.Sleep(10000)
                danhsachkho.Update_online()
                Threading.Thread.Sleep(10000)
                theloaihanghoa.Update_online()
                Threading.Thread.Sleep(10000)
                nhatky.Update_online()
                Threading.Thread.Sleep(10000)
                loaiphong.Update_online()
                Threading.Thread.Sleep(10000)
                khuvuc.Update_online()
                Threading.Thread.Sleep(10000)
                ' thuedo and chitietthuephong are sent back to back with no pause between them.
                thuedo.Update_online()
                chitietthuephong.Update_online()
                Threading.Thread.Sleep(10000)
                datphong.Update_online()
                Threading.Thread.Sleep(10000)
                datloaiphong.Update_online()
                Threading.Thread.Sleep(10000)
                nhom_khach.Update_online()
                Threading.Thread.Sleep(10000)
                khach.Update_online()
                Threading.Thread.Sleep(10000)
                giaoca.Update_online()
                Threading.Thread.Sleep(10000)
                nhatkythutien.Update_online()
                Threading.Thread.Sleep(10000)
                giakhach.Update_online()
                Threading.Thread.Sleep(10000)
                nguoidung.Update_online()
                Threading.Thread.Sleep(10000)

            End If
            Threading.Thread.Sleep(186000)
        Loop
    End Sub
    ''' <summary>
    ''' Calls kiemtra_upload once on the caller's thread, then starts Upload on a new thread so its
    ''' long sleeps never block the UI. Each call starts a separate thread running Upload.
    ''' </summary>
    Sub threadupload()
        kiemtra_upload()
        Dim thupload As New System.Threading.Thread(AddressOf Upload)
        thupload.Start()
    End Sub
End Class
