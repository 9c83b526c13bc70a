' Shows the nightly audit for rooms whose status ends in 1 or 4, listing their rental detail rows
' with summed service charges, and lets the user run the audit, correct a room charge or remove an
' audit entry. Running the audit works out a cutoff time, calls kiemtoan, and then checks whether
' setting.thoigiankiemtoangannhat changed. Load fills the grid, the date picker and the
' permission-gated buttons. The edit and delete handlers read the selected row by column position,
' so those indexes must match the query's column order.
Option Compare Text
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Public Class frmkiemtoan
    Private Sub btnkiemtoan_Click(sender As Object, e As EventArgs) Handles btnkiemtoan.Click
        Dim date1 = frmMAIN.ngaygio.Date

        ' The cutoff is midnight today plus setting.mocchot_kiemtoandem hours.
        Dim date_1 As Date = date1 + New TimeSpan(setting.mocchot_kiemtoandem, 0, 0)
        ' If the cutoff is still ahead, yesterday's is used: with hour 6 at 03:00, 06:00 today is
        ' later than now, so yesterday 06:00 is passed.
        If date_1 > frmMAIN.ngaygio Then
            date_1 -= New TimeSpan(1, 0, 0, 0)
        End If

        kiemtoan(date_1)

        ' Success is judged only by the stored latest audit time differing from the picker, which
        ' Load set from that same setting; no change means an audit already ran today.
        If setting.thoigiankiemtoangannhat <> dtpkiemtoan.Value Then
            MsgBox("Kiểm toán thành công")
            dtpkiemtoan.Value = setting.thoigiankiemtoangannhat
            nhatky.Insert(asset.taikhoan.taikhoan, "Kiểm toán đêm thủ công", frmMAIN.ngaygio, 0, "", -1)

            frmkiemtoan_Load(sender, e)
        Else
            MsgBox("Bạn đã kiểm toán trong ngày ")
        End If

    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub btnsua_Click(sender As Object, e As EventArgs) Handles btnsua.Click
        If dgv.CurrentRow Is Nothing Then Exit Sub

        ' A reason of at least five non-space characters is required before any change.
        If txtghichu.Text.Trim.Length < 5 Then
            MsgBox("Vui lòng nhập rõ lý do sửa tiền phòng. Yêu cầu  > 5 ký tự.")
            Exit Sub
        End If

        If MsgBox(dich("Bạn chắc chắn muốn sửa tiền phòng này ko ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Đồng ý")) = MsgBoxResult.Yes Then
            ' Cell 1 is the rental code, cell 2 its start date, and cell 4 the current room
            ' charge.
            chitietthuephong.Update_tienphong(dgv.CurrentRow.Cells(1).Value.ToString, dgv.CurrentRow.Cells(2).Value, txttienphong.Value, txtghichu.Text)
            ' The log takes the old charge from cell 4, so it must run before the grid cell is
            ' overwritten.
            nhatky.Insert(asset.taikhoan.taikhoan, "Sửa tiền phòng kiểm toán đêm  " & dgv.CurrentRow.Cells(1).Value & " - " & dgv.CurrentRow.Cells(3).Value.ToString & " : " & Doc_so.themdau(dgv.CurrentRow.Cells(4).Value) & " => " & Doc_so.themdau(txttienphong.Value), frmMAIN.ngaygio, 0, dgv.CurrentRow.Cells(1).Value.ToString, -1)

            ' Only the grid cell is updated here; the grid is not reloaded.
            dgv.CurrentRow.Cells(4).Value = txttienphong.Value
            MsgBox("Sửa tiền phòng thành công thành công")
        End If

    End Sub

    Private Sub frmkiemtoan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The inner join keeps rentals of rooms with status mod 10 equal to 1 or 4. The left join
        ' sums lo_hang amounts for the same rental code within date1..date2, so a rental without
        ' services still appears.
        dgv.DataSource = db.filltb("select A.ten_phong as [Tên phòng], mathuephong as [Mã thuê phòng], date1 as [Từ] , date2 as [Đến], thanhtien as [Tiền phòng], sum( lo_hang.so_tien ) as [Tiền DV], chitietthuephong.ghichu as [Ghi chú] from  ( chitietthuephong inner join ( select ma_hd, ten_phong from phong where trang_thai  mod 10 = 1 or trang_thai mod 10 = 4 ) as A on A.ma_hd = chitietthuephong.mathuephong  ) left join lo_hang on ( lo_hang.ten_lo_hang = chitietthuephong.mathuephong and lo_hang.date >= chitietthuephong.date1 and lo_hang.date <= chitietthuephong.date2 ) group by A.ten_phong , mathuephong , date1, date2 ,  thanhtien, chitietthuephong.ghichu")

        dtpkiemtoan.Value = setting.thoigiankiemtoangannhat

        btnkiemtoan.Enabled = phanquyen2(56)
        btnsua.Enabled = phanquyen2(57)
        lblxoakiemtoan.Enabled = phanquyen2(57) 'cùng quyền với sửa

    End Sub


    Private Sub dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellContentClick
        ' Header clicks have row index -1.
        If e.RowIndex < 0 Then Exit Sub
        txttienphong.Value = dgv.CurrentRow.Cells(4).Value
        txtghichu.Text = dgv.CurrentRow.Cells(6).Value
    End Sub

    Private Sub dgv_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
        'định dạng dữ liệu dạng số
        dgv.Rows(e.RowIndex).HeaderCell.Value = e.RowIndex + 1 & "" ' stt

        Dim i As Integer
        i = e.ColumnIndex
        ' The style is set on the whole column for int or double types, for example 1500000 shows
        ' as 1,500,000 and null as 0.
        If (dgv.Columns(i).ValueType = Type.GetType("System.Int32") Or dgv.Columns(i).ValueType = Type.GetType("System.Double")) Then
            dgv.Columns(i).DefaultCellStyle.Format = "#,##0.###"
            dgv.Columns(i).DefaultCellStyle.NullValue = "0"
        End If

        If dgv.Columns(i).ValueType = Type.GetType("System.DateTime") Then
            dgv.Columns(i).DefaultCellStyle.Format = "HH:mm dd/MM/yy"
        End If
    End Sub

    Private Sub lblxoakiemtoan_Click(sender As Object, e As EventArgs) Handles lblxoakiemtoan.Click
        If dgv.CurrentRow Is Nothing Then Exit Sub
        If MsgBox(dich("Bạn chắc chắn xóa kiểm toán " & dgv.CurrentRow.Cells(0).Value.ToString & " không ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Đồng ý")) = MsgBoxResult.Yes Then
            Dim mathue = dgv.CurrentRow.Cells(1).Value.ToString
            ' The audit mark on the rental is cleared first, then its detail rows are deleted.
            thuephong.Update_huykiemtoan(mathue)
            chitietthuephong.Delete(mathue)
            MsgBox("Xóa kiểm toán thành công")
            ' This query must stay identical to the one in Load, because the cell indexes depend
            ' on its column order.
            dgv.DataSource = db.filltb("select A.ten_phong as [Tên phòng], mathuephong as [Mã thuê phòng], date1 as [Từ] , date2 as [Đến], thanhtien as [Tiền phòng], sum( lo_hang.so_tien ) as [Tiền DV], chitietthuephong.ghichu as [Ghi chú] from  ( chitietthuephong inner join ( select ma_hd, ten_phong from phong where trang_thai  mod 10 = 1 or trang_thai mod 10 = 4 ) as A on A.ma_hd = chitietthuephong.mathuephong  ) left join lo_hang on ( lo_hang.ten_lo_hang = chitietthuephong.mathuephong and lo_hang.date >= chitietthuephong.date1 and lo_hang.date <= chitietthuephong.date2 ) group by A.ten_phong , mathuephong , date1, date2 ,  thanhtien, chitietthuephong.ghichu")
        End If
    End Sub
End Class
