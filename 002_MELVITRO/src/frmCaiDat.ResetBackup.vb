' Settings-form handlers that reset the online-sync state of local tables, save the lock settings,
' and archive then purge old records. Each reset handler first deletes this licence's rows from
' the remote table named with the license.lic.idonline prefix through dbonline.runquery_online,
' and only when that call returns True does it set online = 0 on the matching local table. The
' ckbreset checkbox and the dtp1 date picker are shared state. When ckbreset is checked, the
' date-aware resets touch only rows newer than dtp1, and LinkLabel1 archives and deletes rows
' older than dtp1. The purge path always runs a backup before asking for confirmation.
Option Compare Text

Imports DevComponents.DotNetBar
Imports System.IO
Imports DevComponents.WinForms
Imports MySql.Data.MySqlClient

Partial Public Class frmCaiDat
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Lets the user pick a single .bak file, starting in the application folder, and only shows
    ''' the chosen full path in a message box; nothing is restored here.
    ''' </summary>
    Private Sub btnrestorcsdl_Click(sender As Object, e As EventArgs)


        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.InitialDirectory = Application.StartupPath

        ' RestoreDirectory puts the process current directory back after the dialog closes, so
        ' relative paths used elsewhere are not shifted to the folder the user browsed to.
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Multiselect = False

        ' The filter string alternates description and pattern, giving two entries: backup files
        ' and all files.
        openFileDialog1.Filter = "Back up file (*.bak) | *.bak | All File | *.*"


        If (openFileDialog1.ShowDialog() = DialogResult.OK) Then
            MsgBox(openFileDialog1.FileName)

        End If

    End Sub

    ''' <summary>
    ''' Opens the invoice-template dialog modally, then rebinds cbngonngu from a fresh
    ''' mauhoadon.filltb() call, so templates added or edited in the dialog appear in the combo box
    ''' at once.
    ''' </summary>
    Private Sub btnaddkhach_Click(sender As Object, e As EventArgs) Handles btnaddkhach.Click
        Dim form As New frm_mauhoadon
        form.ShowDialog()
        form.Dispose()
        cbngonngu.DataSource = mauhoadon.filltb()
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu
    End Sub

    ''' <summary>
    ''' Sends each edit of the thank-you text to the LED display as a live preview, but only when
    ''' LED integration is enabled in settings.
    ''' </summary>
    Private Sub txtcaucamon_TextChanged(sender As Object, e As EventArgs) Handles txtcaucamon.TextChanged
        If setting.tichhopLED = True Then LED.viewLED(txtcaucamon.Text)
    End Sub

    Private Sub txtcauchao_TextChanged(sender As Object, e As EventArgs) Handles txtcauchao.TextChanged
        If setting.tichhopLED = True Then LED.viewLED(txtcauchao.Text)
    End Sub

    ''' <summary>
    ''' The remote table name is the online id joined to "_phong". For example, id 12 gives "delete
    ''' from 12_phong where online = 12". The local flags are cleared only after the remote delete
    ''' reports success, so a failed remote call leaves the local rows untouched.
    ''' </summary>
    Private Sub resetphong_Click(sender As Object, e As EventArgs) Handles resetphong.Click
        If dbonline.runquery_online("delete from " & license.lic.idonline & "_phong where online = " & license.lic.idonline) Then
            db.runquery("update phong set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi")
        End If
    End Sub

    Private Sub resetthuephong_Click(sender As Object, e As EventArgs) Handles resetthuephong.Click
        If ckbreset.Checked = True Then
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_thue_phong where nhan_phong > @datetime and online = " & license.lic.idonline, dtp1.Value) Then
                db.runquery("update thue_phong set online = 0 where nhan_phong > @datetime", dtp1.Value)
                Cac_ham_dung_chung.MsgBox("Reset thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        Else
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_thue_phong where online = " & license.lic.idonline) Then
                db.runquery("update thue_phong set online = 0")
                Cac_ham_dung_chung.MsgBox("Reset thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same checked/unchecked rule as the rental reset, filtering checkout invoices on
    ''' their date column.
    ''' </summary>
    Private Sub resethoadontraphong_Click(sender As Object, e As EventArgs) Handles resethoadontraphong.Click
        If ckbreset.Checked = True Then
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_hoa_don_tra_phong where date > @datetime and online = " & license.lic.idonline, dtp1.Value) Then
                db.runquery("update hoa_don_tra_phong set online = 0 where date > @datetime ", dtp1.Value)
                Cac_ham_dung_chung.MsgBox("Reset thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        Else
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_hoa_don_tra_phong where online = " & license.lic.idonline) Then
                db.runquery("update hoa_don_tra_phong set online = 0")
                Cac_ham_dung_chung.MsgBox("Reset thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets three tables in turn: chi_phi, then giao_ca, then nhat_ky_thu_tien. Each block is
    ''' independent, so a failure in one still lets the next run, and the user can see up to three
    ''' message boxes.
    ''' </summary>
    Private Sub resetchiphi_Click(sender As Object, e As EventArgs) Handles resetchiphi.Click
        If ckbreset.Checked = True Then
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_chi_phi where date > @datetime and online = " & license.lic.idonline, dtp1.Value) Then
                db.runquery("update chi_phi set online = 0 where date > @datetime ", dtp1.Value)
                Cac_ham_dung_chung.MsgBox("Reset thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        Else
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_chi_phi where online = " & license.lic.idonline) Then
                db.runquery("update chi_phi set online = 0")
                Cac_ham_dung_chung.MsgBox("Reset thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        End If


        ' The shift-handover reset repeats the same date-or-all choice, with its own success
        ' message.
        If ckbreset.Checked = True Then
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_giao_ca where date > @datetime and online = " & license.lic.idonline, dtp1.Value) Then
                db.runquery("update giao_ca set online = 0 where date > @datetime ", dtp1.Value)
                Cac_ham_dung_chung.MsgBox("Reset giao ca thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        Else
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_giao_ca where online = " & license.lic.idonline) Then
                db.runquery("update giao_ca set online = 0")
                Cac_ham_dung_chung.MsgBox("Reset giao_ca thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        End If
        ' The payment-log reset is the last step, again limited to dates after dtp1 when ckbreset
        ' is checked.
        If ckbreset.Checked = True Then
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_nhat_ky_thu_tien where date > @datetime and online = " & license.lic.idonline, dtp1.Value) Then
                db.runquery("update nhat_ky_thu_tien set online = 0 where date > @datetime ", dtp1.Value)
                Cac_ham_dung_chung.MsgBox("Reset nhat_ky_thu_tien thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        Else
            If dbonline.runquery_online("delete from  " & license.lic.idonline & "_nhat_ky_thu_tien where online = " & license.lic.idonline) Then
                db.runquery("update nhat_ky_thu_tien set online = 0")
                Cac_ham_dung_chung.MsgBox("Reset nhat_ky_thu_tien thành công")
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi")
            End If
        End If
    End Sub
  
    ''' <summary>
    ''' Copies the lock settings from the controls into the setting object and persists each one
    ''' through Update_value1, Update_value2 or Update_dk, using the numeric keys exactly as they
    ''' stand.
    ''' </summary>
    Private Sub luukhoaks()
        ''loại khoa tu

        setting.loaikhoatu = cbbloaikhoaks.SelectedIndex
        setting.Update_value1(79, setting.loaikhoatu)

        setting.makhoaks = txtmakhoaks.Text
        ' For lock type index 3, the lock code is forced to one of two values. Text that converts
        ' to 4 keeps 4, while any other entry, for example "7", is stored as 5.
        If setting.loaikhoatu = 3 Then
            If Cac_ham_dung_chung.strtoint(txtmakhoaks.Text) = 4 Then
                setting.makhoaks = 4
            Else
                setting.makhoaks = 5
            End If
        End If
        ' If makhoaks.txt exists beside the executable, the code is written to that file through
        ' ghifile instead of to the settings store, so the two sources are never both updated in
        ' one save.
        If File.Exists(Application.StartupPath & "\makhoaks.txt") Then
            ghifile("makhoaks.txt", setting.makhoaks)
        Else
            setting.Update_value2(79, setting.makhoaks)
        End If
        setting.idkhoaks = txtidkhoaks.Text
        setting.Update_value1(78, setting.idkhoaks.ToString)

        setting.giocheckout = txtgiocheckout.Value
        setting.Update_dk(78, setting.giocheckout)

        ' Drops the first three characters of the port text, so "COM3" becomes "3" and "COM12"
        ' becomes "12". Text shorter than four characters leaves portkhoatu unchanged, but it is
        ' still saved on the next step.
        If cbselectcom.Text.Length >= 4 Then
            setting.portkhoatu = (cbselectcom.Text.Substring(3, cbselectcom.Text.Length - 3))
        End If

        setting.Update_dk(79, setting.portkhoatu)

        luu_boolean(ckbmochot, setting.mochot, 80, 4, True)

    End Sub

    ''' <summary>
    ''' Always resets every batch row for this licence; neither ckbreset nor dtp1 is consulted.
    ''' </summary>
    Private Sub btnresetlohang_Click(sender As Object, e As EventArgs) Handles btnresetlohang.Click
        If dbonline.runquery_online("delete from  " & license.lic.idonline & "_lo_hang where online = " & license.lic.idonline) Then
            db.runquery("update lo_hang set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi")
        End If
    End Sub

    ''' <summary>
    ''' Resets batch detail rows with the same unconditional remote-then-local pattern.
    ''' </summary>
    Private Sub btnresetchitietlohang_Click(sender As Object, e As EventArgs) Handles btnresetchitietlohang.Click
        If dbonline.runquery_online("delete from  " & license.lic.idonline & "_chi_tiet_lo_hang where online = " & license.lic.idonline) Then
            db.runquery("update chi_tiet_lo_hang set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi")
        End If
    End Sub

    ''' <summary>
    ''' Resets seven catalogue-style tables in a fixed order, reusing resultit for each step. Every
    ''' table gets its own success or error message, and one failure does not stop the remaining
    ''' tables.
    ''' </summary>
    Private Sub btnresetkho_Click(sender As Object, e As EventArgs) Handles btnresetkho.Click
        Dim resultit = dbonline.runquery_online("delete from  " & license.lic.idonline & "_dich_vu where online = " & license.lic.idonline)
        If resultit Then
            db.runquery("update dich_vu set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset DV thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi DV")
        End If
        resultit = dbonline.runquery_online("delete from  " & license.lic.idonline & "_danhsachkho where online = " & license.lic.idonline)
        If resultit Then
            db.runquery("update danhsachkho set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset danhsachkho thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi danhsachkho")
        End If
        resultit = dbonline.runquery_online("delete from  " & license.lic.idonline & "_theloaihanghoa where online = " & license.lic.idonline)
        If resultit Then
            db.runquery("update theloaihanghoa set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset theloaihanghoa thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi theloaihanghoa")
        End If

        resultit = dbonline.runquery_online("delete from  " & license.lic.idonline & "_nhatky where online = " & license.lic.idonline)
        If resultit Then
            db.runquery("update nhatky set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset nhatky thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi nhatky")
        End If


        resultit = dbonline.runquery_online("delete from  " & license.lic.idonline & "_loai_phong where online = " & license.lic.idonline)
        If resultit Then
            db.runquery("update loai_phong set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset loai_phong thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi loai_phong")
        End If
        resultit = dbonline.runquery_online("delete from  " & license.lic.idonline & "_khuvuc where online = " & license.lic.idonline)
        If resultit Then
            db.runquery("update khuvuc set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset khuvuc thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi khuvuc")
        End If
        resultit = dbonline.runquery_online("delete from  " & license.lic.idonline & "_thuedo where online = " & license.lic.idonline)
        If resultit Then
            db.runquery("update thuedo set online = 0")
            Cac_ham_dung_chung.MsgBox("Reset thuedo thành công")
        Else
            Cac_ham_dung_chung.MsgBox("Lỗi thuedo")
        End If
    End Sub

    ''' <summary>
    ''' Runs the backup handler directly first. That handler returns no status, so the purge below
    ''' goes ahead whether or not the backup succeeded.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        btnbackup_Click(sender, e)
        If ckbreset.Checked Then
            ' Asks for confirmation, showing dtp1 as dd/MM/yyyy. Everything that follows, archive
            ' copies included, happens only on Yes.
            If MsgBox(dich("Bạn muốn xóa dữ liệu trước ngày " & dtp1.Value.ToString("dd/MM/yyyy") & " phải không ?"), vbQuestion + vbYesNo, dich("Đồng ý")) = vbYes Then

                ' DBtype 0 uses SELECT ... INTO and DBtype 1 uses CREATE TABLE ... SELECT to copy
                ' old rows into new tables named with a date prefix. Under DBtype 0, the
                ' chi_tiet_lo_hang copy uses the dd_MM_yyyy prefix while the other copies use
                ' dd_MM_yy. Under DBtype 1, all copies use dd_MM_yyyy. Any other DBtype value
                ' skips archiving but still deletes.
                If db.DBtype = 0 Then
                    ' Batch details have no date of their own. They are selected through a left
                    ' join on their parent lo_hang row and filtered by that batch's date.
                    db.runquery("select chi_tiet_lo_hang.* into " & dtp1.Value.ToString("dd_MM_yyyy") & "_chi_tiet_lo_hang from chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where date < @datetime ", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_lo_hang from lo_hang where date < @datetime ", dtp1.Value)
                    ' Rentals are archived only where kq <> 1, which matches the delete filter
                    ' used for this table below, so only rows that are copied get removed.
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_thue_phong from thue_phong where du_kien_tra < @datetime and kq <> 1", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_hoa_don_tra_phong from hoa_don_tra_phong where date < @datetime ", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_chi_phi from chi_phi where date < @datetime ", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_chitietthuephong from chitietthuephong where date2 < @datetime ", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_dat_phong from dat_phong where time < @datetime ", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_datloaiphong from datloaiphong where ketthuc < @datetime ", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_nhat_ky_thu_tien from nhat_ky_thu_tien where date < @datetime ", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_nhatky from nhatky where thoi_gian < @datetime ", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_thetu from thetu where hansudung < @datetime ", dtp1.Value)
                    db.runquery("select * into " & dtp1.Value.ToString("dd_MM_yy") & "_thuedo from thuedo where ketthuc < @datetime ", dtp1.Value)
                ElseIf db.DBtype = 1 Then
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_chi_tiet_lo_hang select chi_tiet_lo_hang.* from chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where date < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_lo_hang select * from lo_hang where date < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_thue_phong select *  from thue_phong where du_kien_tra < @datetime and kq <> 1", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_hoa_don_tra_phong select *  from hoa_don_tra_phong where date < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_chi_phi select *  from chi_phi where date < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_chitietthuephong select *  from chitietthuephong where date2 < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_dat_phong select *  from dat_phong where time < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_datloaiphong select *  from datloaiphong where ketthuc < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_nhat_ky_thu_tien select *  from nhat_ky_thu_tien where date < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_nhatky select *  from nhatky where thoi_gian < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_thetu select *  from thetu where hansudung < @datetime ", dtp1.Value)
                    db.runquery("CREATE TABLE " & dtp1.Value.ToString("dd_MM_yyyy") & "_thuedo select *  from thuedo where ketthuc < @datetime ", dtp1.Value)
                End If

                'lưu tạm ở lo_hang backup--------
                Dim dt As DataTable = db.filltb("select  ma_dich_vu, sum(so_luong * heso), makho from chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where date < @datetime  group by ma_dich_vu, makho ", dtp1.Value)
                ' Before anything is deleted, the quantities (so_luong * heso) of the batches
                ' about to be purged are summed per service and warehouse. When any groups exist,
                ' one batch labelled "Backup" and dated dtp1 is inserted, with one detail row per
                ' group, so the purged quantities live on in a single batch.
                If dt.Rows.Count > 0 Then
                    Dim lo As New lohang(0, "", 0, 0, "Backup", dtp1.Value, asset.taikhoan.taikhoan, 0, 0, 1, 0)
                    ' The detail rows use lo.malohang, which is read only after lo.Insert() has
                    ' run, so the insert must come before the loop.
                    lo.Insert()
                    For i = 0 To dt.Rows.Count - 1
                        ' The columns are read by position: 0 is ma_dich_vu, 1 is the summed
                        ' quantity and 2 is makho. Column 2 is passed in two argument positions.
                        Dim ctlh As New chitietlohang(CInt(dt.Rows(i)(0)), CDbl(dt.Rows(i)(1)), 0, lo.malohang, lo.malohang, 0, CInt(dt.Rows(i)(2)), "", "", CInt(dt.Rows(i)(2)), 1, 0)
                        ctlh.Insert()
                    Next
                End If


                ' The detail delete must come before the lo_hang delete, because it finds its rows
                ' through the join on lo_hang.date. Removing the parent batches first would leave
                ' those details unmatched and kept. Each cutoff column matches the one used for
                ' archiving, so the deleted rows are the ones copied above.
                db.runquery("delete chi_tiet_lo_hang.* from chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where date < @datetime ", dtp1.Value)
                db.runquery("delete from lo_hang where date < @datetime ", dtp1.Value)
                db.runquery("delete from thue_phong where du_kien_tra < @datetime and kq <> 1", dtp1.Value)
                db.runquery("delete from hoa_don_tra_phong where date < @datetime ", dtp1.Value)
                db.runquery("delete from chi_phi where date < @datetime ", dtp1.Value)
                db.runquery("delete from chitietthuephong where date2 < @datetime ", dtp1.Value)
                db.runquery("delete from dat_phong where time < @datetime ", dtp1.Value)
                db.runquery("delete from datloaiphong where ketthuc < @datetime ", dtp1.Value)
                db.runquery("delete from nhat_ky_thu_tien where date < @datetime ", dtp1.Value)
                db.runquery("delete from nhatky where thoi_gian < @datetime ", dtp1.Value)
                db.runquery("delete from thetu where hansudung < @datetime ", dtp1.Value)
                db.runquery("delete from thuedo where ketthuc < @datetime ", dtp1.Value)

                Cac_ham_dung_chung.MsgBox("xóa dữ liệu thành công")
            End If
        Else
            ' With ckbreset unchecked, deletion is handed to the frmxoadulieu dialog instead. The
            ' backup above has already run by this point.
            Dim form As New frmxoadulieu
            form.ShowDialog()
            form.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' backup.backupandupload returns the folder the backup was written to. An empty string is
    ''' treated as failure.
    ''' </summary>
    Private Sub btnbackup_Click(sender As Object, e As EventArgs) Handles btnbackup.Click
        Dim dir As String = backup.backupandupload()
        If dir <> "" Then
            MsgBox("Sao lưu dữ liệu thành công tại " & dir)
        Else
            MsgBox("Lỗi")
        End If

    End Sub

End Class
