Option Compare Text

''' <summary>
''' Time-based prices (table giathoidiem): while a rule applies, a stay in room type maloaiphong1
''' is priced with the price string of room type maloaiphong2 (see Cac_ham_dung_chung.chuoigia).
''' kieu 0 is a fixed span of dates, 1 a time span every day, 2 a span in every week; hinhthuc says
''' whether the check-in time (0), the check-out time (1) or any part of the stay (2) must fall in
''' it. The highest uutien wins.
''' </summary>
Public Class frmgiathoidiem
    Dim thu As String() = {"Chủ nhật", "Thứ 2", "Thứ 3", "Thứ 4", "Thứ 5", "Thứ 6", "Thứ 7"}

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmgiathoidiem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbmaloaiphong1.DataSource = loaiphong.filltb
        cbbmaloaiphong1.DisplayMember = loaiphong._tenloaiphong
        cbbmaloaiphong1.ValueMember = loaiphong._maloaiphong
        cbbmaloaiphong2.DataSource = loaiphong.filltb
        cbbmaloaiphong2.DisplayMember = loaiphong._tenloaiphong
        cbbmaloaiphong2.ValueMember = loaiphong._maloaiphong
        cbbkieu.Items.AddRange({dich("Theo khoảng ngày"), dich("Hằng ngày"), dich("Hằng tuần")})
        cbbhinhthuc.Items.AddRange({dich("Giờ nhận phòng"), dich("Giờ trả phòng"), dich("Thời gian ở")})
        For i = 0 To 6
            cbbthu1.Items.Add(dich(thu(i)))
            cbbthu2.Items.Add(dich(thu(i)))
        Next
        cbbkieu.SelectedIndex = 0
        cbbhinhthuc.SelectedIndex = 0
        cbbthu1.SelectedIndex = 6
        cbbthu2.SelectedIndex = 0
        dtp1.Value = frmMAIN.ngaygio.Date
        dtp2.Value = frmMAIN.ngaygio.Date + New TimeSpan(23, 59, 0)
        loaddgv()
        dich(Me)
    End Sub

    Private Sub loaddgv()
        Dim tb As DataTable = db.filltb("select giathoidiem.id, A.ten_loai_phong, B.ten_loai_phong, kieu, hinhthuc, nhanphong, traphong, nhanphong2, traphong2, uutien from ( giathoidiem left join loai_phong as A on giathoidiem.maloaiphong1 = A.ma_loai_phong ) left join loai_phong as B on giathoidiem.maloaiphong2 = B.ma_loai_phong order by uutien desc")
        dgvgiathoidiem.Rows.Clear()
        For i As Integer = 0 To tb.Rows.Count - 1
            Dim kieu As Integer = strtoint(tb.Rows(i)(3).ToString)
            Dim hinhthuc As Integer = strtoint(tb.Rows(i)(4).ToString)
            Dim tu As Date = CDate(tb.Rows(i)(5))
            Dim den As Date = CDate(tb.Rows(i)(6))
            Dim stu, sden As String
            If kieu = 0 Then
                stu = tu.ToString("HH:mm dd/MM/yyyy") : sden = den.ToString("HH:mm dd/MM/yyyy")
            ElseIf kieu = 1 Then
                stu = tu.ToString("HH:mm") : sden = den.ToString("HH:mm")
            Else
                stu = dich(thu(strtoint(tb.Rows(i)(7).ToString) Mod 7)) & " " & tu.ToString("HH:mm")
                sden = dich(thu(strtoint(tb.Rows(i)(8).ToString) Mod 7)) & " " & den.ToString("HH:mm")
            End If
            dgvgiathoidiem.Rows.Add("", tb.Rows(i)(0), tb.Rows(i)(1), tb.Rows(i)(2), cbbkieu.Items(kieu Mod 3), cbbhinhthuc.Items(hinhthuc Mod 3), stu, sden, tb.Rows(i)(9))
        Next
    End Sub

    Private Sub cbbkieu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbkieu.SelectedIndexChanged
        ' Dates matter for a span of dates only; the weekly kind takes its days from the lists.
        If cbbkieu.SelectedIndex = 0 Then
            dtp1.CustomFormat = "HH:mm dd/MM/yyyy" : dtp2.CustomFormat = "HH:mm dd/MM/yyyy"
        Else
            dtp1.CustomFormat = "HH:mm" : dtp2.CustomFormat = "HH:mm"
        End If
        cbbthu1.Visible = cbbkieu.SelectedIndex = 2
        cbbthu2.Visible = cbbkieu.SelectedIndex = 2
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        Dim kieu As Integer = cbbkieu.SelectedIndex
        Dim nhanphong2 As Integer = 0
        Dim traphong2 As Integer = 0
        If kieu = 1 Then
            ' traphong2 = 1 marks a daily span that runs past midnight, e.g. 22:00 to 06:00.
            If dtp1.Value.TimeOfDay > dtp2.Value.TimeOfDay Then traphong2 = 1
        ElseIf kieu = 2 Then
            nhanphong2 = cbbthu1.SelectedIndex
            traphong2 = cbbthu2.SelectedIndex
        End If
        giathoidiem.Insert(CInt(cbbmaloaiphong1.SelectedValue), CInt(cbbmaloaiphong2.SelectedValue), cbbhinhthuc.SelectedIndex, kieu, dtp1.Value, dtp2.Value, traphong2, nhanphong2, txtuutien.Value)
        nhatky.Insert(asset.taikhoan.taikhoan, "Thêm giá theo thời điểm loại phòng " & cbbmaloaiphong1.Text, frmMAIN.ngaygio, 0, "", -1)
        loaddgv()
    End Sub

    Private Sub dgvgiathoidiem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvgiathoidiem.CellContentClick
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            If MsgBox(dich("Bạn muốn xóa giá này phải không ?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, dich("Xóa")) = MsgBoxResult.Yes Then
                db.runquery("delete from giathoidiem where id = @str1", {dgvgiathoidiem.Rows(e.RowIndex).Cells(1).Value.ToString})
                nhatky.Insert(asset.taikhoan.taikhoan, "Xóa giá theo thời điểm mã " & dgvgiathoidiem.Rows(e.RowIndex).Cells(1).Value.ToString, frmMAIN.ngaygio, 0, "", -1)
                dgvgiathoidiem.Rows.RemoveAt(e.RowIndex)
            End If
        End If
    End Sub
End Class
