' Event handlers for the settings form. One handler drops and rebuilds primary keys on every
' listed table when DBtype is 1, and another replays the daily mail job from a chosen date up to
' now through the shared frmMAIN.ngaygio. Others toggle contract pricing, clear this site's online
' copies of three tables, and relabel the lock-configuration fields for each lock type. The rest
' keep dependent checkboxes consistent and open the help document. Option Compare Text makes
' string comparisons in this file case-insensitive.
Option Compare Text

Partial Public Class frmCaiDat
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub btnsetkhoachinh_Click(sender As Object, e As EventArgs) Handles btnsetkhoachinh.Click
        ' The statements use MySQL-style syntax (DROP PRIMARY KEY, MODIFY ... AUTO_INCREMENT), so
        ' they run only for DBtype 1. All drops come first because a table can hold only one
        ' primary key, and ADD PRIMARY KEY would fail while the old one still exists. The result
        ' of runquery is never checked, so every statement is attempted whether or not the ones
        ' before it succeeded.
        If DBtype = 1 Then
            db.runquery("ALTER TABLE chebien DROP PRIMARY KEY")
            db.runquery("ALTER TABLE chi_phi DROP PRIMARY KEY")
            db.runquery("ALTER TABLE chi_tiet_lo_hang DROP PRIMARY KEY")
            db.runquery("ALTER TABLE chitietthuephong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE danhsachkho DROP PRIMARY KEY")
            db.runquery("ALTER TABLE dat_phong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE datloaiphong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE dich_vu DROP PRIMARY KEY")
            db.runquery("ALTER TABLE docuakhach DROP PRIMARY KEY")
            db.runquery("ALTER TABLE giao_ca DROP PRIMARY KEY")
            db.runquery("ALTER TABLE giatheokhach DROP PRIMARY KEY")
            db.runquery("ALTER TABLE giakhach DROP PRIMARY KEY")
            db.runquery("ALTER TABLE giathoidiem DROP PRIMARY KEY")
            db.runquery("ALTER TABLE hdintamtinh DROP PRIMARY KEY")
            db.runquery("ALTER TABLE hinhthucnghi DROP PRIMARY KEY")
            db.runquery("ALTER TABLE hinhthucthanhtoan DROP PRIMARY KEY")
            db.runquery("ALTER TABLE hoa_don_tra_phong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE itemimagealign DROP PRIMARY KEY")
            db.runquery("ALTER TABLE itemimagesize DROP PRIMARY KEY")
            db.runquery("ALTER TABLE itemsize DROP PRIMARY KEY")
            db.runquery("ALTER TABLE itemtext DROP PRIMARY KEY")
            db.runquery("ALTER TABLE itemtitle DROP PRIMARY KEY")
            db.runquery("ALTER TABLE itemtitlealign DROP PRIMARY KEY")
            db.runquery("ALTER TABLE kieugiuong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE khach DROP PRIMARY KEY")
            db.runquery("ALTER TABLE khuvuc DROP PRIMARY KEY")
            db.runquery("ALTER TABLE lo_hang DROP PRIMARY KEY")
            db.runquery("ALTER TABLE loai_phong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE loaichiphi DROP PRIMARY KEY")
            db.runquery("ALTER TABLE lockho DROP PRIMARY KEY")
            db.runquery("ALTER TABLE ngonngu DROP PRIMARY KEY")
            db.runquery("ALTER TABLE ngonngudich DROP PRIMARY KEY")
            db.runquery("ALTER TABLE nguoi_dung DROP PRIMARY KEY")
            db.runquery("ALTER TABLE nhat_ky_thu_tien DROP PRIMARY KEY")
            db.runquery("ALTER TABLE nhatky DROP PRIMARY KEY")
            db.runquery("ALTER TABLE nhom_khach DROP PRIMARY KEY")
            db.runquery("ALTER TABLE nhomnguoidung DROP PRIMARY KEY")
            db.runquery("ALTER TABLE phong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE quydoingoaite DROP PRIMARY KEY")
            db.runquery("ALTER TABLE service DROP PRIMARY KEY")
            db.runquery("ALTER TABLE setting DROP PRIMARY KEY")
            db.runquery("ALTER TABLE tatdien DROP PRIMARY KEY")
            db.runquery("ALTER TABLE theloaihanghoa DROP PRIMARY KEY")
            db.runquery("ALTER TABLE theloaiphong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE thetu DROP PRIMARY KEY")
            db.runquery("ALTER TABLE thue_phong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE thuedo DROP PRIMARY KEY")
            db.runquery("ALTER TABLE trangthai DROP PRIMARY KEY")
            db.runquery("ALTER TABLE trangthaiphong DROP PRIMARY KEY")
            db.runquery("ALTER TABLE giakhach DROP PRIMARY KEY")
            ' Composite keys define what counts as a duplicate row. For example, chi_tiet_lo_hang
            ' is keyed on five columns, so one service in one batch may appear more than once if
            ' the price, warehouse or heso differs.
            db.runquery("ALTER TABLE chebien ADD PRIMARY KEY(masanpham, manguyenlieu)")
            db.runquery("ALTER TABLE chi_phi MODIFY id int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE chi_tiet_lo_hang ADD PRIMARY KEY(ma_dich_vu, ma_lo_hang, don_gia, makho, heso)")
            db.runquery("ALTER TABLE chitietthuephong ADD PRIMARY KEY(mathuephong, date1)")
            db.runquery("ALTER TABLE danhsachkho ADD PRIMARY KEY(makho)")
            db.runquery("ALTER TABLE dat_phong ADD PRIMARY KEY(ma_dat_phong)")
            db.runquery("ALTER TABLE datloaiphong ADD PRIMARY KEY(madatphong, maloaiphong)")
            db.runquery("ALTER TABLE dich_vu ADD PRIMARY KEY(ma_dich_vu)")
            db.runquery("ALTER TABLE docuakhach MODIFY id int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE giao_ca ADD PRIMARY KEY(date)")
            db.runquery("ALTER TABLE giatheokhach ADD PRIMARY KEY(maloaiphong1, magiakhach)")
            db.runquery("ALTER TABLE giakhach ADD PRIMARY KEY(magiakhach)")
            db.runquery("ALTER TABLE giathoidiem MODIFY id int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE hdintamtinh ADD PRIMARY KEY(mathuephong, timetext)")
            db.runquery("ALTER TABLE hinhthucnghi ADD PRIMARY KEY(hinhthuc)")
            db.runquery("ALTER TABLE hinhthucthanhtoan ADD PRIMARY KEY(mangoaite)")
            db.runquery("ALTER TABLE hoa_don_tra_phong ADD PRIMARY KEY(so_hoa_don)")
            db.runquery("ALTER TABLE itemimagealign ADD PRIMARY KEY(theloai)")
            db.runquery("ALTER TABLE itemimagesize ADD PRIMARY KEY(theloai)")
            db.runquery("ALTER TABLE itemsize ADD PRIMARY KEY(theloai)")
            db.runquery("ALTER TABLE itemtext ADD PRIMARY KEY(theloai)")
            db.runquery("ALTER TABLE itemtitle ADD PRIMARY KEY(theloai)")
            db.runquery("ALTER TABLE itemtitlealign ADD PRIMARY KEY(theloai)")
            db.runquery("ALTER TABLE kieugiuong ADD PRIMARY KEY(madatphong, loaiphong)")
            db.runquery("ALTER TABLE khach MODIFY makhach int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE khuvuc ADD PRIMARY KEY(makhuvuc)")
            db.runquery("ALTER TABLE lo_hang MODIFY id int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE loai_phong ADD PRIMARY KEY(ma_loai_phong)")
            db.runquery("ALTER TABLE loaichiphi MODIFY maloaichiphi int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE lockho ADD PRIMARY KEY(makho, madichvu)")
            db.runquery("ALTER TABLE ngonngu ADD PRIMARY KEY(kyhieu)")
            db.runquery("ALTER TABLE ngonngudich ADD PRIMARY KEY(kyhieu)")
            db.runquery("ALTER TABLE nguoi_dung ADD PRIMARY KEY(tai_khoan)")
            db.runquery("ALTER TABLE nhat_ky_thu_tien ADD PRIMARY KEY(date, nhan_vien)")
            db.runquery("ALTER TABLE nhatky MODIFY id int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE nhom_khach MODIFY manhomkhach int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE nhomnguoidung MODIFY manhomnguoidung int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE phong ADD PRIMARY KEY(ma_phong)")
            db.runquery("ALTER TABLE quydoingoaite ADD PRIMARY KEY(id)")
            db.runquery("ALTER TABLE service ADD PRIMARY KEY(madatphong, ngay, dichvu)")
            db.runquery("ALTER TABLE setting ADD PRIMARY KEY(id)")
            db.runquery("ALTER TABLE tatdien ADD PRIMARY KEY(idmaster, idslave)")
            db.runquery("ALTER TABLE theloaihanghoa ADD PRIMARY KEY(matheloaihanghoa)")
            db.runquery("ALTER TABLE theloaiphong ADD PRIMARY KEY(matheloai)")
            db.runquery("ALTER TABLE thetu ADD PRIMARY KEY(mathuephong, mathe)")
            db.runquery("ALTER TABLE thue_phong ADD PRIMARY KEY(hd_thue)")
            db.runquery("ALTER TABLE thuedo MODIFY mathue int AUTO_INCREMENT PRIMARY KEY")
            db.runquery("ALTER TABLE trangthai ADD PRIMARY KEY(theloai)")
            db.runquery("ALTER TABLE trangthaiphong ADD PRIMARY KEY(trangthai)")
            db.runquery("ALTER TABLE giakhach ADD PRIMARY KEY(magiakhach)")

        End If
    End Sub

    ''' <summary>
    ''' Calls sentmailngay once per day step, from the picked date up to the current time, and sets
    ''' frmMAIN.ngaygio to each step before the call. For example, if dtp1 is three days ago at
    ''' 08:00 and it is now 10:00, there are four calls (three past days plus today at 08:00), and
    ''' ngaygio ends at tomorrow 08:00. A date in the future gives zero calls.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        frmMAIN.ngaygio = dtp1.Value
        While frmMAIN.ngaygio < Date.Now
            sentmailngay()
            frmMAIN.ngaygio = frmMAIN.ngaygio + New TimeSpan(1, 0, 0, 0)
        End While
        ' ngaygio is left one day past the last step when the loop ends. If MELVITRO_GetDateTime
        ' rejects it, the user is told to reopen the software, and End terminates the whole
        ' process at once.
        If MELVITRO_GetDateTime(frmMAIN.ngaygio) = False Then
            MsgBox("Vui lòng mở lại phần mềm")
            End
        End If
    End Sub

    ''' <summary>
    ''' Works as a toggle: when kiemtragiahopdong reports that a contract price exists, it is
    ''' deleted; otherwise one is inserted. Each click reverses the previous one.
    ''' </summary>
    Private Sub btngiahopdong_Click(sender As Object, e As EventArgs) Handles btngiahopdong.Click
        If hinhthucnghi.kiemtragiahopdong() Then
            hinhthucnghi.Delete_giahopdong()
            thongbao("Xóa giá hợp đồng thành công")
        Else
            hinhthucnghi.Insert_giahopdong()
            thongbao("Thêm giá hợp đồng thành công")
        End If
    End Sub

    Private Sub btnresetgiakhach_Click(sender As Object, e As EventArgs) Handles btnresetgiakhach.Click
        ' The remote table name is prefixed with license.lic.idonline, and only rows whose online
        ' column equals that id are deleted. The local online flag is cleared only after the
        ' remote delete returns True, so a failed remote call leaves the local marks unchanged.
        Dim ketqua As Boolean = dbonline.runquery_online("delete from  " & license.lic.idonline & "_giakhach where online = " & license.lic.idonline)
        If ketqua Then
            db.runquery("update giakhach set online = 0")
            MsgBox("Reset giakhach thành công")
        Else
            MsgBox("Lỗi giakhach")
        End If
        ' Each of the three tables is handled on its own, so a failure on giakhach does not stop
        ' nguoi_dung or khach from being reset, and each result gets its own message.
        ketqua = dbonline.runquery_online("delete from  " & license.lic.idonline & "_nguoi_dung where online = " & license.lic.idonline)
        If ketqua Then
            db.runquery("update nguoi_dung set online = 0")
            MsgBox("Reset nguoi_dung thành công")
        Else
            MsgBox("Lỗi nguoi_dung")
        End If
        ketqua = dbonline.runquery_online("delete from  " & license.lic.idonline & "_khach where online = " & license.lic.idonline)
        If ketqua Then
            db.runquery("update khach set online = 0")
            MsgBox("Reset khach thành công")
        Else
            MsgBox("Lỗi khach")
        End If
    End Sub

    ''' <summary>
    ''' Unchecking also zeroes the time field, so a disabled room-view time does not keep its old
    ''' value.
    ''' </summary>
    Private Sub ckbxemphong_CheckedChanged(sender As Object, e As EventArgs) Handles ckbxemphong.CheckedChanged
        If ckbxemphong.Checked Then
            txttimexemphong.Enabled = True
        Else
            txttimexemphong.Enabled = False
            txttimexemphong.Value = 0
        End If
    End Sub

    Private Sub ckbtichdiem_CheckedChanged(sender As Object, e As EventArgs) Handles ckbtichdiem.CheckedChanged
        ' The points dialog opens only when run is True. Setting Checked while run is False
        ' changes the box without opening it. Unchecking never opens the dialog.
        If ckbtichdiem.Checked And run Then
            Dim f As New frmtichdiem
            f.ShowDialog()
            f.Dispose()
        End If
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' Shows the form's default instance modelessly, so this settings form stays usable while
        ' it is open.
        frmota_setting.Show()

    End Sub

    Private Sub cbbloaikhoaks_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbloaikhoaks.SelectedIndexChanged
        ' The index is shifted down by one, so the first list entry (index 0) gives -1 and falls
        ' to Case Else, and so does no selection (-2). For example, index 4 gives Case 3, which
        ' relabels the fields as hotel password and port. Each case renames the three shared
        ' inputs (pass, port, id) to what that lock type expects, with "None" marking an unused
        ' field.
        Select Case cbbloaikhoaks.SelectedIndex - 1
            Case 0
                lblpass.Text = "Hotel ID"
                lblport.Text = "None"
                lblid.Text = "None"
                ' ckbmochot is shown only for the lock types whose cases set it visible here.
                ckbmochot.Visible = True
                lblghichu.Text = "Ghi chú : Hotel id lấy trong file system.ini , V9RF"

            Case 1
                lblpass.Text = "Hotel ID"
                lblport.Text = "None"
                lblid.Text = "None"
                ckbmochot.Visible = True
                lblghichu.Text = "Ghi chú : Hotel id lấy trong file system.ini , proRFL"
            Case 2
                lblpass.Text = "Card type"
                lblport.Text = "None"
                lblid.Text = "None"
                ckbmochot.Visible = False
                lblghichu.Text = "Ghi chú : RF57 card = 4, RF50 card = 5"
            Case 3
                lblpass.Text = "Hotel password"
                lblport.Text = "Port"
                lblid.Text = "None"
                ckbmochot.Visible = False
                lblghichu.Text = "Ghi chú : mã khóa có stt, stt lớn đè stt bé"
            Case 4
                lblpass.Text = "none"
                lblport.Text = "none"
                lblid.Text = "None"
                ckbmochot.Visible = False
                lblghichu.Text = ""
            Case 5
                lblpass.Text = "none"
                lblport.Text = "none"
                lblid.Text = "None"
                ckbmochot.Visible = True
                lblghichu.Text = "getid qua thẻ phân quyền, phải auth trước mới sử dụng được"
            Case 6
                lblpass.Text = "Path"
                lblport.Text = "none"
                lblid.Text = "None"
                ckbmochot.Visible = False
                lblghichu.Text = "init path"
            Case 7
                lblpass.Text = "reg code"
                lblport.Text = "port"
                lblid.Text = "pin code"
                ckbmochot.Visible = False
                lblghichu.Text = ""
            Case 8
                lblpass.Text = "systemcode"
                lblport.Text = "port"
                lblid.Text = "Hotelcode"
                ckbmochot.Visible = True
                lblghichu.Text = "HUNE V20 : Mã systemcode và hotelcode gửi database cho bên cung cấp khóa nhờ họ cấp"
            Case 9
                lblpass.Text = "host"
                lblport.Text = "port"
                lblid.Text = "software"
                ckbmochot.Visible = False
                lblghichu.Text = "Adel interface phải mua.  Host: (local) | user MSSQL ,port:usb=COM0 | COM1 | COM2 | ..., Software : A93=18 | A30=11 | A50=14 "
            Case 10
                lblpass.Text = "systemcode"
                lblport.Text = "port"
                lblid.Text = "Hotelcode"
                ckbmochot.Visible = True
                lblghichu.Text = "HUNE V30 : Mã systemcode và hotelcode gửi database cho bên cung cấp khóa nhờ họ cấp"
            Case 11
                lblpass.Text = "Hotel ID"
                lblport.Text = "none"
                lblid.Text = "none"
                ckbmochot.Visible = True
                lblghichu.Text = " "
            Case 12
                lblpass.Text = "Path"
                lblport.Text = "none"
                lblid.Text = "none"
                ckbmochot.Visible = False
                lblghichu.Text = " Path : đường dẫn tới thư mục phần mềm khóa"
            ' Case Else restores the generic labels but does not set ckbmochot.Visible, so the
            ' checkbox keeps whatever visibility the previous selection gave it.
            Case Else
                lblpass.Text = "Pass"
                lblport.Text = "Port"
                lblid.Text = "ID bộ ghi"
                lblghichu.Text = "Ghi chú : "
        End Select
    End Sub

    ''' <summary>
    ''' Opens the machine settings modally and disposes of the form once it closes.
    ''' </summary>
    Private Sub lblthietlaplockno_Click(sender As Object, e As EventArgs) Handles lblthietlaplockno.Click
        Dim f As New frmMach
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' This handler and the one below make the two hand-over options mutually exclusive. Clearing
    ''' the other box raises its handler, but that handler acts only on True, so the events stop
    ''' after one step.
    ''' </summary>
    Private Sub ckbthanhkhoankhigiaoca_CheckedChanged(sender As Object, e As EventArgs) Handles ckbthanhkhoankhigiaoca.CheckedChanged
        If ckbthanhkhoankhigiaoca.Checked = True Then
            ckbsuatiengiaoca.Checked = False
        End If
    End Sub

    Private Sub ckbsuatiengiaoca_CheckedChanged(sender As Object, e As EventArgs) Handles ckbsuatiengiaoca.CheckedChanged
        If ckbsuatiengiaoca.Checked = True Then
            ckbthanhkhoankhigiaoca.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Online, one of three web help pages is chosen by license.quanlychinh: 1, 2, or any other
    ''' value. Offline, a PDF named help plus that value is tried first, then plain help.pdf in the
    ''' startup folder, and a message is shown if neither exists. For example, with quanlychinh 2
    ''' offline, help2.pdf is opened if present.
    ''' </summary>
    Private Sub frmCaiDat_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                Process.Start("https://help.example/hdbida/index.htm#t=T%C3%B9y_ch%E1%BB%89nh_c%C3%A0i_%C4%91%E1%BA%B7t.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://help.example/hdkara/index.htm#t=T%C3%B9y_ch%E1%BB%89nh_c%C3%A0i_%C4%91%E1%BA%B7t.htm")
            Else
                Process.Start("https://help.example/hdhotel/index.htm#t=T%C3%B9y_ch%E1%BB%89nh_c%C3%A0i_%C4%91%E1%BA%B7t.htm")
            End If
        Else
            If System.IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf System.IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub

End Class
