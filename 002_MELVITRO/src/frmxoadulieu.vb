Option Compare Text

''' <summary>
''' Deletes the data dated before the chosen day. With ckbluutru the rows are first copied into
''' archive tables named after the day (dd_MM_yyyy_table), as the settings form's purge does; the
''' stock on hand before that day is kept as one "Backup" batch dated at the cutoff.
''' </summary>
Public Class frmxoadulieu
    ''' <summary>
    ''' Table and date column of each purge; the stays still open (kq = 1) are kept.
    ''' </summary>
    Dim bang As String()() = {
        New String() {"thue_phong", "du_kien_tra < @datetime and kq <> 1"},
        New String() {"hoa_don_tra_phong", "date < @datetime"},
        New String() {"chi_phi", "date < @datetime"},
        New String() {"chitietthuephong", "date2 < @datetime"},
        New String() {"dat_phong", "time < @datetime"},
        New String() {"datloaiphong", "ketthuc < @datetime"},
        New String() {"nhat_ky_thu_tien", "date < @datetime"},
        New String() {"nhatky", "thoi_gian < @datetime"},
        New String() {"thetu", "hansudung < @datetime"},
        New String() {"thuedo", "ketthuc < @datetime"}}

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmxoadulieu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtp1.Value = frmMAIN.ngaygio.Date.AddMonths(-12)
        dich(Me)
    End Sub

    Private Sub btnxoa_Click(sender As Object, e As EventArgs) Handles btnxoa.Click
        Dim ngay As Date = dtp1.Value.Date
        If MsgBox(dich("Bạn muốn xóa dữ liệu trước ngày " & ngay.ToString("dd/MM/yyyy") & " phải không ?"), vbQuestion + vbYesNo, dich("Đồng ý")) <> vbYes Then Exit Sub
        xoa(ngay)
        Cac_ham_dung_chung.MsgBox("xóa dữ liệu thành công")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Archives (with ckbluutru) and deletes the data dated before ngay.
    ''' </summary>
    Friend Sub xoa(ngay As Date)
        Dim tien As String = ngay.ToString("dd_MM_yyyy")
        If ckbluutru.Checked Then
            If db.DBtype = 0 Then
                db.runquery("select chi_tiet_lo_hang.* into " & tien & "_chi_tiet_lo_hang from chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where date < @datetime ", ngay)
                db.runquery("select * into " & tien & "_lo_hang from lo_hang where date < @datetime ", ngay)
                For Each b In bang
                    db.runquery("select * into " & tien & "_" & b(0) & " from " & b(0) & " where " & b(1), ngay)
                Next
            Else
                db.runquery("CREATE TABLE " & tien & "_chi_tiet_lo_hang select chi_tiet_lo_hang.* from chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where date < @datetime ", ngay)
                db.runquery("CREATE TABLE " & tien & "_lo_hang select * from lo_hang where date < @datetime ", ngay)
                For Each b In bang
                    db.runquery("CREATE TABLE " & tien & "_" & b(0) & " select * from " & b(0) & " where " & b(1), ngay)
                Next
            End If
        End If

        ' The stock before the cutoff is summed per item and store into one batch dated at the
        ' cutoff, which the purge below (strictly before) keeps.
        Dim dt As DataTable = db.filltb("select ma_dich_vu, sum(so_luong * heso), makho from chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where date < @datetime group by ma_dich_vu, makho ", ngay)
        If dt.Rows.Count > 0 Then
            Dim lo As New lohang(0, "", 0, 0, "Backup", ngay, asset.taikhoan.taikhoan, 0, 0, 1, 0)
            lo.Insert()
            For i = 0 To dt.Rows.Count - 1
                Dim ctlh As New chitietlohang(CInt(dt.Rows(i)(0)), CDbl(dt.Rows(i)(1)), 0, lo.malohang, lo.malohang, 0, CInt(dt.Rows(i)(2)), "", "", CInt(dt.Rows(i)(2)), 1, 0)
                ctlh.Insert()
            Next
        End If

        ' Details go first: once their batches are gone the date no longer reaches them.
        db.runquery("delete chi_tiet_lo_hang.* from chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where date < @datetime ", ngay)
        db.runquery("delete from lo_hang where date < @datetime ", ngay)
        For Each b In bang
            db.runquery("delete from " & b(0) & " where " & b(1), ngay)
        Next
        nhatky.Insert(asset.taikhoan.taikhoan, "Xóa dữ liệu trước ngày " & ngay.ToString("dd/MM/yyyy"), frmMAIN.ngaygio, 0, "", -1)
    End Sub
End Class
