' Lets the user browse, add, edit and delete area records shown in a grid. Saving picks update or
' insert by area code, and every change is written to the activity log through nhatky.Insert.
' Delete is refused while any room still uses the area.
Option Compare Text
Imports DevComponents.DotNetBar, DevComponents.DotNetBar.Controls
Imports System.Drawing.Drawing2D

Public Class frmKhuVuc


    Private Sub frmkhuvuc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Grid cell index 0 is treated as the delete trigger by the click handler, so code, name
        ' and phankhu are read from cells 1 to 3.
        dgvkhuvuc.DataSource = db.filltb("select makhuvuc as [Mã Khu Vực], tenkhuvuc as [Tên Khu Vực], phankhu from khuvuc order by makhuvuc ASC")
        dich(Me)
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' An existing code means the save edits that record; a new code creates one.
        If khuvuc.kiemtra(txtmakhuvuc.Value) = True Then
            khuvuc.Update(txttenkhuvuc.Text, txtmakhuvuc.Value, txtphankhu.Value)
            nhatky.Insert(asset.taikhoan.taikhoan, "Sửa khu vực mã " & txtmakhuvuc.Value, frmMAIN.ngaygio, 0, "", -1)
        Else

            khuvuc.Insert(txttenkhuvuc.Text, txtmakhuvuc.Value, txtphankhu.Value)
            nhatky.Insert(asset.taikhoan.taikhoan, "Thêm khu vực mã " & txtmakhuvuc.Value, frmMAIN.ngaygio, 0, "", -1)
        End If
        ' Reloading rebinds the grid so the saved values show.
        frmkhuvuc_Load(sender, e)
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvloaiphong_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhuvuc.CellContentClick
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            ' A single room row with this area code is enough to block the delete.
            If db.filltb("select * from phong where makhuvuc = " & CInt(dgvkhuvuc.CurrentRow.Cells(1).Value)).Rows.Count > 0 Then
                thongbao("Bạn không thể xóa khu vực này vì nó có thể gây lỗi dữ liệu. Vui lòng chuyển phòng sang khu vực khác trước khi xóa")
                Exit Sub
            End If
            If MsgBox(dich("Bạn muốn xóa khu vực này phải không ?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, dich("Xóa khu vực")) = MsgBoxResult.Yes Then
                khuvuc.Delete(dgvkhuvuc.CurrentRow.Cells(1).Value)
                nhatky.Insert(asset.taikhoan.taikhoan, "Xóa khu vực mã " & dgvkhuvuc.CurrentRow.Cells(1).Value, frmMAIN.ngaygio, 0, "", -1)
                ' The row is removed from the grid directly instead of reloading.
                dgvkhuvuc.Rows.RemoveAt(dgvkhuvuc.CurrentRow.Index)
            End If
        End If
    End Sub

    Private Sub dgvloaiphong_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhuvuc.CellClick
        ' A click with no current row, or on the new row, leaves the text boxes unchanged.
        If dgvkhuvuc.CurrentRow Is Nothing OrElse dgvkhuvuc.CurrentRow.IsNewRow Then Exit Sub
        txttenkhuvuc.Text = dgvkhuvuc.CurrentRow.Cells(2).Value.ToString
        txtmakhuvuc.Value = dgvkhuvuc.CurrentRow.Cells(1).Value()
        txtphankhu.Value = dgvkhuvuc.CurrentRow.Cells(3).Value
    End Sub
End Class
