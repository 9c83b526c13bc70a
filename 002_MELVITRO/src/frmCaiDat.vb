' Shows and saves the application's settings form. On load, it copies every in-memory `setting`
' value and several `license` flags into the form's controls. It also reads the Windows Run
' registry key to fill the start-up checkbox and splits a semicolon-separated string from setting
' row 48 into the custom-line grid. On save, it writes the start-up entry and, when online mode is
' being switched on, creates or updates this site's record in the online `khach_san` table. It
' then writes every changed value back to the in-memory `setting` members and to the setting table
' through `luu_boolean` or direct `Update_value1`/`Update_value2`/`Update_dk` calls, each
' addressed by row number and column, and finally reloads the settings and closes the form.
Option Compare Text
Imports DevComponents.DotNetBar
Imports MELVITRO.Modules
Imports System.Text.RegularExpressions
Imports MELVITRO.C
Partial Public Class frmCaiDat
    Inherits OfficeForm

    ''' <summary>
    ''' Fills the controls in a fixed order. Translation with `dich` and the `run` flag come last,
    ''' so they apply only after every control already holds its value.
    ''' </summary>
    Private Sub frmThiet_lap_khac_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' When `license.quanlychinh` is 4, the first tab page and the clean-room checkbox are
        ' hidden. Their stored values are still loaded and saved below.
        If license.quanlychinh = 4 Then
            SuperTabItem1.Visible = False
            cbdonphongsach.Visible = False
        End If

        ckbkogiamgiathuedo.Checked = setting.kogiamgiathuedo
        txtgiocheckout.Value = setting.giocheckout
        txtphongsaptra.Value = setting.phongsaptra

        ckbquydoi.Checked = setting.quydoidonvi
        ckbchitiethoadon.Checked = setting.chitiethoadon

        ckbLED.Checked = setting.tichhopLED
        txtcaucamon.Text = setting.cauchao

        ' Offers the serial port names present right now. Assigning `Text` afterwards selects the
        ' saved port, or just shows its name if that port is not in the list.
        cbcomled.DataSource = System.IO.Ports.SerialPort.GetPortNames()
        cbcomled.Text = LED.comLED

        txttgdonphong.Text = setting.timerdonphong
        txttglamtron.Text = setting.thoigiantrongio
        txttgtre.Text = setting.thoigiantre
        ckonline.Checked = setting.chedoonline
        Label5.Text = "( ID : " & license.lic.idonline & " )"
        ckbxemtruocin.Checked = setting.xemtruocin
        txtsobanin.Value = setting.sobanin
        ckbgettimeonline.Checked = setting.gettimeonine
        cbdonphongsach.Checked = setting.donphongsach

        ckinmacdinh.Checked = setting.inhoadon

        cbngonngu.DataSource = mauhoadon.filltb
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu

        cbtudongnhan.Checked = setting.tudongnhan1000
        ckintamtinh.Checked = setting.intamtinh

        cbtudongchebien.Checked = setting.tudongchebien
        txtcaucamon.Text = setting.camon
        txtcauchao.Text = setting.cauchao
        txtdatphongsom.Value = setting.datphongsom
        txtdatphongmuon.Value = setting.datphongmuon
        ckblockho.Checked = setting.lockho
        ckbgoiygia.Checked = setting.goiygia
        ckbgiamtruchitiet.Checked = setting.giamtruchitiet
        ckblayvat.Checked = setting.layvat
        ckbinorder.Checked = setting.inorder
        ckbmacdinhinorder.Checked = setting.macdinhinorder
        ckbtinhgiavon.Checked = setting.tudongtinhgiavon
        ckbtinhgiavonsp.Checked = setting.tudongtinhgiavongsp
        ckbdoubleclick.Checked = setting.chophepdoubleclick
        ckbboquadonphong.Checked = setting.boquadonphong
        ckbsuatiengiaoca.Checked = setting.suatiengiaoca
        ckbthanhkhoankhigiaoca.Checked = setting.thanhkhoankhigiaoca
        ckbguimailthanhtoan.Checked = setting.guimailthutien
        ckbdonphongluu.Checked = setting.donphongluu
        ckbsuaphongluu.Checked = setting.suaphongluu
        ckbbaobandonphong.Checked = setting.baobanphongluu
        ckbphanloaidonphong.Checked = setting.phanloaidonphong
        cbbloaikhoaks.SelectedIndex = setting.loaikhoatu
        txtmakhoaks.Text = setting.makhoaks
        txtgioihaninhoadon.Value = setting.gioihaninhoadon
        ckbsuaghichu.Checked = setting.suaghichu

        txttimeupdatepanel.Value = setting.timeupdatepanel
        ckblocdichvutheotheloai.Checked = setting.locdichvutheotheloai

        txtsuagiahd.Value = setting.thoigiansuagiahd

        ckbluuintamtinh.Checked = setting.luuintamtinh
        ckbchophepbanam.Checked = setting.chophepbanam
        ckbghinhieuthe.Checked = setting.ghinhieuthe
        ckbkiemtoandem.Checked = setting.kiemtoandem
        txtgiokiemtoan.Value = setting.mocchot_kiemtoandem
        ckbtab1dong.Checked = setting.tabsingleline

        ckbtudongbaobanphongluu.Checked = setting.tudongbaobanphongluu

        ckbchuyenphongtheotime.Checked = setting.chuyenphongtheotime
        ckbchuyenphongtheotien.Checked = setting.chuyenphongtheotien

        ' Each feature checkbox reads one entry of `setting.chucnang`, indexed by the
        ' `type_chucnang` enum. On save they are written back as one digit string in the order of
        ' the `getcb` calls.
        ckbgiatheosonguoi.Checked = setting.chucnang(setting.type_chucnang.giatheosonguoi)
        ckbgiathoidiem.Checked = setting.chucnang(setting.type_chucnang.giaothoidiem)
        ckbchothuedo.Checked = setting.chucnang(setting.type_chucnang.thuedo)
        ckbquanlyquy.Checked = setting.chucnang(setting.type_chucnang.quanlyquy)
        ckbtichdiem.Checked = setting.chucnang(setting.type_chucnang.tichdiem)
        ckbquetmavach.Checked = setting.chucnang(setting.type_chucnang.mavach)
        ckbota.Checked = setting.chucnang(setting.type_chucnang.ota)
        ckbthietbiphu.Checked = setting.chucnang(setting.type_chucnang.thietbiphu)
        ckbsetkhomau.Checked = setting.chucnang(setting.type_chucnang.setkhomau)

        ckbtudongbackup.Checked = setting.tudongbackup

        txtthoigianbackup.Value = setting.thoigianbackup

        ckbkhoiphucchebien.Checked = setting.khoiphucchebientudong
        ckbtralaihangcosoluong.Checked = setting.tralaihangcosoluong

        ckbtudongtramassage.Checked = setting.tudongtraphongmassage
        ckbnhaydenhetgiomassage.Checked = setting.nhaydenhetgiomassa

        ckbinhoadontheochungloai.Checked = setting.inhoadontheochungloai
        txtclosetraphong.Value = setting.thoigianclosetraphong
        txttenksrutgon.Text = setting.tenksrutgon
        txtidappzalo.Text = setting.zalo_user_id
        txtsolandonphongsach.Value = setting.solandonphongsachtoida
        ckbkiemtraghichu.Checked = setting.kiemtraghichu
        ckbxuatpdf.Checked = setting.xuatpdf

        ckbmochot.Checked = setting.mochot

        ckbkhoadvsauintamtinh.Checked = setting.khoahangcafesauintamtinh
        ckbnhatkykhach.Checked = setting.nhatkykhach
        txttattrekara.Value = setting.tattrekaraoke
        txttattrehotel.Value = setting.tattrehotel
        ' A positive `timexemphong` means the room-view timer is on, so the box is enabled and
        ' ticked. Zero or a negative value shows it disabled and unticked.
        If setting.timexemphong > 0 Then
            txttimexemphong.Value = setting.timexemphong
            txttimexemphong.Enabled = 1
            ckbxemphong.Checked = 1
        Else
            txttimexemphong.Value = setting.timexemphong
            txttimexemphong.Enabled = 0
            ckbxemphong.Checked = 0
        End If

        ' The lock-port list is filled only when the licence includes door-lock integration. The
        ' stored port number is shown with a "COM" prefix, so a stored 3 selects "COM3".
        If license.tichhopkhoatu Then
            cbselectcom.DataSource = System.IO.Ports.SerialPort.GetPortNames()
            cbselectcom.Text = "COM" & setting.portkhoatu
        End If
        ' Trial licences cannot turn online mode on: the checkbox is disabled and the ID label is
        ' replaced by a translated "feature locked" message.
        If license.dangdungthu = True Then
            ckonline.Enabled = 0
            Label5.Text = Cac_ham_dung_chung.dich("( Tính năng bị khóa ) ")
        End If
        ' Any failure while opening or reading the Run key, including a missing key, falls into
        ' the empty Catch and leaves the start-up checkbox at its designer default.
        Try

            Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", True)
            ' Under `Option Compare Text` this comparison ignores letter case, so a stored path
            ' that differs only in case still counts as a start-up entry for this executable.
            If rk.GetValue("OHOTEL") = Windows.Forms.Application.ExecutablePath.ToString Then
                ckbkhoidong.Checked = True
            Else
                ckbkhoidong.Checked = False
            End If
            End Using
        Catch ex As Exception
        End Try
        ' Row 48's `value2` holds the custom lines joined by ";". For example, "Line A;Line B"
        ' becomes two grid rows with headers "1" and "2". An empty string leaves the grid empty.
        Dim ds = DB.filltb("select value2 from setting where id = 48").Rows(0)
        Dim str As String = ds(0).ToString
        If str <> "" Then
            Dim _str As String() = Regex.Split(str, ";")
            For i = 0 To _str.Length - 1
                dgvcustom.Rows.Add(_str(i))
                dgvcustom.Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
        End If

        ' The `ktvoxu` control is shown only to accounts whose permission string is "ktvoxu".
        If asset.taikhoan.phanquyen = "ktvoxu" Then ktvoxu.Visible = True
        tabkhoatu.Visible = license.tichhopkhoatu
        txtidkhoaks.Text = setting.idkhoaks
        ckbposcafe.Checked = setting.poscafe
        ckbposnhahang.Checked = setting.posnhahang

        dich(Me)
        dich(SuperTabControlPanel1)
        dich(SuperTabControlPanel2)
        dich(SuperTabControlPanel3)
        dich(SuperTabControlPanel4)
        dich(SuperTabControlPanel5)
        dich(SuperTabControlPanel6)
        run = True
    End Sub
    ''' <summary>
    ''' The start-up registry entry is written first. `luukhoaks` then saves the door-lock settings
    ''' before any other value is stored.
    ''' </summary>
    Private Sub btnluu_Click(sender As Object, e As System.EventArgs) Handles btnluu.Click
        Try
            If ckbkhoidong.Checked = True Then
                ' Ticked: the "OHOTEL" value is set to the current executable path, creating or
                ' overwriting it.
                Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", True)

                rk.SetValue("OHOTEL", Windows.Forms.Application.ExecutablePath.ToString)
                End Using
            Else
                ' Unticked: the "OHOTEL" value is removed. With `False` as the second argument,
                ' `DeleteValue` does not throw when the value is already absent.
                Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", True)
                rk.DeleteValue("OHOTEL", False)
                End Using
            End If
        Catch ex As Exception
        End Try
        luukhoaks()
        luu_boolean(ckbgettimeonline, setting.gettimeonine, 1, 4)
        luu_boolean(ckblayvat, setting.layvat, 70, 2)
        luu_boolean(ckbinorder, setting.inorder, 71, 2)
        luu_boolean(ckbmacdinhinorder, setting.macdinhinorder, 71, 3)
        ' The online registration runs only on the transition from off to on. The test reads
        ' `setting.chedoonline` before `luu_boolean` updates it, so the order here matters.
        ' Staying on, staying off, or switching off all go to the Else branch, which only stores
        ' the flag.
        If setting.chedoonline = False And ckonline.Checked = True Then
            luu_boolean(ckonline, setting.chedoonline, 14, 2)
            Dim dt As New DataTable
            ' `filltbonline` returning False means the online query itself failed. A successful
            ' query with no rows means this licence ID has no site record yet, so one is inserted.
            If dbonline.filltbonline(dt, "select * from khach_san where online = " & license.lic.idonline) = True Then
                If dt.Rows.Count > 0 Then
                    ' Updates the existing record's name, address and phone, bound in array order
                    ' to `@str1`, `@str2` and `@str3`. On success the online version is checked,
                    ' `phong.runonline` is set and uploads are started.
                    If dbonline.runquery_online("update khach_san set tenks = @str1, diachi = @str2, sdt = @str3 where online = " & license.lic.idonline, New String() {setting.tennhanghi, setting.diachinn, setting.sdt}) = True Then
                        MsgBox("Update KS thành công.")
                        dbonline.kiemtraphienbanonline()
                        phong.runonline = 1
                        phong.Upload()
                        frmMAIN.threadupload()
                    Else
                        MsgBox("Update KS thất bại.")
                    End If
                Else
                    ' Array order binds `@str1` to the site name, `@str2` to the MySQL connection
                    ' string (`conn`), `@str3` to the address and `@str4` to the phone. The remote
                    ' IP, the local IP and the version 0 are placed directly in the SQL text.
                    If dbonline.runquery_online("insert into khach_san (`online`, `tenks`, `ipremote`, `iplocal`, `conn`, `phienban`, `diachi`, `sdt`) values (" & license.lic.idonline & ",@str1,'" & dbonline.getIPremote & "','" & dbonline.GetIPlocal & "', @str2, 0, @str3, @str4 )", New String() {setting.tennhanghi, db.connstr_mysql, setting.diachinn, setting.sdt}) = True Then
                        MsgBox("Thêm KS thành công.")
                        dbonline.kiemtraphienbanonline()
                        phong.runonline = 1
                        phong.Upload()
                        frmMAIN.threadupload()
                    Else
                        MsgBox("Thêm KS thất bại.")
                    End If
                End If
            Else
                MsgBox("Thêm KS thất bại.")
            End If
        Else
            luu_boolean(ckonline, setting.chedoonline, 14, 2)
        End If

        ' The numbers passed to `luu_boolean` are the setting row and the target column: 2 is
        ' `value1`, 3 is `value2` and 4 is `dk`.
        luu_boolean(ckintamtinh, setting.intamtinh, 0, 3)

        ' The maximum count of clean-room cleanings is stored in the `dk` column of row 0, and
        ' only when it changed.
        If setting.solandonphongsachtoida <> txtsolandonphongsach.Value Then
            setting.solandonphongsachtoida = txtsolandonphongsach.Value
            setting.Update_dk(0, setting.solandonphongsachtoida)
        End If

        luu_boolean(ckinmacdinh, setting.inhoadon, 17, 3)
        luu_boolean(ckbxemtruocin, setting.xemtruocin, 16, 2)

        luu_boolean(ckbnhatkykhach, setting.nhatkykhach, 16, 4)

        ' The cleaning timer, rounding time and late-time values are written as text on every
        ' save, whether or not they changed.
        setting.Update_value1(0, txttgdonphong.Text)
        setting.Update_value1(1, txttglamtron.Text)

        setting.Update_value1(18, txttgtre.Text)
        setting.Update_dk(17, txtsobanin.Value)

        luu_boolean(cbtudongnhan, setting.tudongnhan1000, 27, 3)
        luu_boolean(cbdonphongsach, setting.donphongsach, 5, 2)
        luu_boolean(ckbLED, setting.tichhopLED, 33, 2)
        ' The LED port and the two LED texts are saved only while LED integration is ticked. The
        ' port is written only when it differs from `LED.comLED`, while both texts are rewritten
        ' every time.
        If ckbLED.Checked = True Then
            If cbcomled.Text <> LED.comLED Then
                LED.comLED = cbcomled.Text
                setting.Update_value2(33, LED.comLED)
            End If
            setting.Update_dk(33, txtcaucamon.Text)
            setting.Update_dk(48, txtcauchao.Text)
        End If
        luu_boolean(cbtudongchebien, setting.tudongchebien, 34, 2)
        luu_boolean(ckbchitiethoadon, setting.chitiethoadon, 48, 2)
        luu_boolean(ckbquydoi, setting.quydoidonvi, 54, 4)
        mauhoadon.Update_defaul(cbngonngu.SelectedValue)
        ' The grid always ends with an empty new-entry row, so the loop stops at `RowCount - 2` to
        ' skip it. Any ";" typed inside a line is replaced by ".," so it cannot split the line on
        ' the next load. For example, rows "A" and "B;C" are stored as "A;B.,C".
        Dim str As String = ""
        If dgvcustom.Rows.Count > 1 Then

            For i As Integer = 0 To dgvcustom.RowCount - 2
                If i = 0 Then
                    str = str & dgvcustom.Rows(i).Cells(0).Value.ToString.Replace(";", ".,")
                Else
                    str = str & ";" & dgvcustom.Rows(i).Cells(0).Value.ToString.Replace(";", ".,")
                End If
            Next
        End If
        ' Written even when the string is empty, which clears the saved custom lines once every
        ' row has been removed.
        setting.Update_value2(48, str)

        ' The early and late booking margins share row 53 (`value1` and `value2`) and are written
        ' together when either one changes. The main form's booking items are then refreshed.
        If txtdatphongmuon.Value <> setting.datphongmuon Or txtdatphongsom.Value <> setting.datphongsom Then
            setting.Update_value1(53, txtdatphongsom.Value)
            setting.Update_value2(53, txtdatphongmuon.Value)
            setting.datphongsom = txtdatphongsom.Value
            setting.datphongmuon = txtdatphongmuon.Value
            frmMAIN.update_item_datphong()
        End If
        If txtphongsaptra.Value <> setting.phongsaptra Then
            setting.Update_value1(62, txtphongsaptra.Value)
        End If

        If txttattrekara.Value <> setting.tattrekaraoke Then
            setting.tattrekaraoke = txttattrekara.Value
            setting.Update_value1(66, setting.tattrekaraoke)
        End If

        If txttattrehotel.Value <> setting.tattrehotel Then
            setting.tattrehotel = txttattrehotel.Value
            setting.Update_dk(66, setting.tattrehotel)
        End If

        luu_boolean(ckblockho, setting.lockho, 67, 2)

        luu_boolean(ckbgoiygia, setting.goiygia, 69, 2)
        luu_boolean(ckbgiamtruchitiet, setting.giamtruchitiet, 69, 3)
        luu_boolean(ckbkogiamgiathuedo, setting.kogiamgiathuedo, 69, 4, 0)

        luu_boolean(ckbtinhgiavon, setting.tudongtinhgiavon, 72, 2)
        luu_boolean(ckbtinhgiavonsp, setting.tudongtinhgiavongsp, 72, 3)
        luu_boolean(ckbdoubleclick, setting.chophepdoubleclick, 73, 3)
        luu_boolean(ckbboquadonphong, setting.boquadonphong, 73, 2)

        luu_boolean(ckbguimailthanhtoan, setting.guimailthutien, 76, 4)
        luu_boolean(ckbsuatiengiaoca, setting.suatiengiaoca, 76, 2)
        luu_boolean(ckbthanhkhoankhigiaoca, setting.thanhkhoankhigiaoca, 76, 3)

        luu_boolean(ckbdonphongluu, setting.donphongluu, 77, 2)
        luu_boolean(ckbsuaphongluu, setting.suaphongluu, 78, 2)

        luu_boolean(ckbbaobandonphong, setting.baobanphongluu, 77, 3)
        luu_boolean(ckbphanloaidonphong, setting.phanloaidonphong, 77, 4)

        If txtgioihaninhoadon.Value <> setting.gioihaninhoadon Then
            setting.gioihaninhoadon = txtgioihaninhoadon.Value
            setting.Update_value2(78, setting.gioihaninhoadon)
        End If
        luu_boolean(ckbsuaghichu, setting.suaghichu, 81, 2)

        luu_boolean(ckblocdichvutheotheloai, setting.locdichvutheotheloai, 81, 4)

        If setting.thoigiansuagiahd <> txtsuagiahd.Value Then
            setting.thoigiansuagiahd = txtsuagiahd.Value
            setting.Update_value1(82, setting.thoigiansuagiahd)
        End If

        If txttimeupdatepanel.Value <> setting.timeupdatepanel Then
            setting.timeupdatepanel = txttimeupdatepanel.Value
            setting.Update_value2(81, setting.timeupdatepanel.ToString)
        End If
        luu_boolean(ckbluuintamtinh, setting.luuintamtinh, 82, 3)

        luu_boolean(ckbchophepbanam, setting.chophepbanam, 82, 4)
        luu_boolean(ckbghinhieuthe, setting.ghinhieuthe, 83, 2)

        ' When night audit is being newly switched on, the last audit time is set to two days
        ' before `frmMAIN.ngaygio` and saved as "HH:mm dd/MM/yyyy". This must run before
        ' `luu_boolean` below, which overwrites `setting.kiemtoandem`.
        If ckbkiemtoandem.Checked = True And setting.kiemtoandem = False Then
            setting.thoigiankiemtoangannhat = frmMAIN.ngaygio - New TimeSpan(2, 0, 0, 0)
            setting.Update_dk(85, setting.thoigiankiemtoangannhat.ToString("HH:mm dd/MM/yyyy"))
        End If
        luu_boolean(ckbkiemtoandem, setting.kiemtoandem, 85, 2)
        If setting.mocchot_kiemtoandem <> txtgiokiemtoan.Value Then
            setting.mocchot_kiemtoandem = txtgiokiemtoan.Value
            setting.Update_value2(85, setting.mocchot_kiemtoandem)
        End If

        luu_boolean(ckbtab1dong, setting.tabsingleline, 86, 2)
        luu_boolean(ckbtudongbackup, setting.tudongbackup, 87, 2)
        ' The backup interval is stored as at least 60. For example, an entry of 30 is saved and
        ' kept as 60, while an entry of 90 is kept as 90.
        If txtthoigianbackup.Value <> setting.thoigianbackup Then
            setting.thoigianbackup = Math.Max(txtthoigianbackup.Value, 60)
            setting.Update_value2(87, setting.thoigianbackup)
        End If

        luu_boolean(ckbkhoiphucchebien, setting.khoiphucchebientudong, 88, 2)
        luu_boolean(ckbtralaihangcosoluong, setting.tralaihangcosoluong, 88, 3)

        luu_boolean(ckbtudongtramassage, setting.tudongtraphongmassage, 89, 3)
        luu_boolean(ckbnhaydenhetgiomassage, setting.nhaydenhetgiomassa, 89, 4)

        luu_boolean(ckbtudongbaobanphongluu, setting.tudongbaobanphongluu, 90, 3)
        luu_boolean(ckbinhoadontheochungloai, setting.inhoadontheochungloai, 91, 2)

        luu_boolean(ckbchuyenphongtheotime, setting.chuyenphongtheotime, 91, 3)
        luu_boolean(ckbchuyenphongtheotien, setting.chuyenphongtheotien, 91, 4)

        ' Rebuilds the feature code as one "0"/"1" digit per checkbox. The position of each digit
        ' is fixed by the order of these lines, so ticking only the first and third boxes gives
        ' "101000000". Reordering the lines changes which feature each digit controls.
        setting.machucnang_setting = ""
        setting.machucnang_setting = setting.machucnang_setting & getcb(ckbgiatheosonguoi)
        setting.machucnang_setting = setting.machucnang_setting & getcb(ckbgiathoidiem)
        setting.machucnang_setting = setting.machucnang_setting & getcb(ckbchothuedo)
        setting.machucnang_setting = setting.machucnang_setting & getcb(ckbquanlyquy)
        setting.machucnang_setting = setting.machucnang_setting & getcb(ckbtichdiem)
        setting.machucnang_setting = setting.machucnang_setting & getcb(ckbquetmavach)
        setting.machucnang_setting = setting.machucnang_setting & getcb(ckbota)
        setting.machucnang_setting = setting.machucnang_setting & getcb(ckbthietbiphu)
        setting.machucnang_setting = setting.machucnang_setting & getcb(ckbsetkhomau)

        setting.Update_value2(84, setting.machucnang_setting)

        If txtclosetraphong.Value <> setting.thoigianclosetraphong Then
            setting.thoigianclosetraphong = txtclosetraphong.Value
            setting.Update_value1(90, setting.thoigianclosetraphong)
        End If

        If txttenksrutgon.Text <> setting.tenksrutgon Then
            setting.tenksrutgon = txttenksrutgon.Text
            setting.Update_value2(92, setting.tenksrutgon)
        End If

        If txtidappzalo.Text <> setting.zalo_user_id Then
            setting.zalo_user_id = txtidappzalo.Text
            setting.Update_value1(92, setting.zalo_user_id)
        End If

        If setting.timexemphong <> txttimexemphong.Value Then
            setting.timexemphong = txttimexemphong.Value
            setting.Update_value1(94, setting.timexemphong)
        End If

        luu_boolean(ckbkiemtraghichu, setting.kiemtraghichu, 94, 4)

        ' `true_1` is False here and for the no-discount-on-rental option, so these two checkboxes
        ' are stored inverted: "0" when ticked and "1" when cleared.
        luu_boolean(ckbxuatpdf, setting.xuatpdf, 95, 2, 0)

        luu_boolean(ckbkhoadvsauintamtinh, setting.khoahangcafesauintamtinh, 95, 3)
        luu_boolean(ckbposcafe, setting.poscafe, 95, 4)

        luu_boolean(ckbposnhahang, setting.posnhahang, 98, 4)

        ' After all writes, `laythongtinnhanghi` reloads the settings before the form closes, so
        ' the rest of the program sees the newly stored values.
        thongbao("Cập nhật thành công")
        setting.laythongtinnhanghi()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Converts a checkbox to the single digit used in the feature code: "1" when ticked, otherwise
    ''' "0".
    ''' </summary>
    Private Function getcb(cb As CheckBox) As String
        If cb.Checked = True Then Return "1"
        Return "0"
    End Function
    ''' <summary>
    ''' Writes a checkbox only when its state differs from the passed setting member. `ByRef` writes
    ''' the new state back into that member, so later code sees the change. `hang` is the setting
    ''' row and `cot` selects the column. A `cot` other than 2, 3 or 4 updates only the in-memory
    ''' value and writes nothing to the table.
    ''' </summary>
    Public Sub luu_boolean(ckb As CheckBox, ByRef bien As Boolean, hang As Integer, cot As Integer, Optional true_1 As Boolean = 1)
        If ckb.Checked <> bien Then
            bien = ckb.Checked ' update giá trị 
            Dim v As String = ""
            ' `true_1` (default 1, which converts to True) picks the polarity. With True, ticked
            ' gives "1" and cleared gives "0". With False the result is reversed, so ticked gives
            ' "0".
            If (bien And true_1) Or ((bien = False) And true_1 = False) Then
                v = "1"
            Else
                v = "0"
            End If
            Select Case cot
                Case 2
                    setting.Update_value1(hang, v)
                Case 3
                    setting.Update_value2(hang, v)
                Case 4
                    setting.Update_dk(hang, v)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Closes the form without saving. The in-memory settings and the table are left untouched.
    ''' </summary>
    Private Sub btnthoat_Click(sender As Object, e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
