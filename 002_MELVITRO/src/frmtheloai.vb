' Manages product categories through a grid plus a code box and a name box. Clicking a row copies
' its code and name into the boxes, and saving either updates or inserts that category and then
' reloads the grid. Clicking column 0 deletes the row's category, but only after confirmation and
' only when no dich_vu row refers to it.
Option Compare Text
Public Class frmtheloai

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvkhuvuc.DataSource = db.filltb("select matheloaihanghoa as [Mã Thể Loại], tentheloaihanghoa as [Tên Thể Loại] from theloaihanghoa order by matheloaihanghoa ASC")
        Cac_ham_dung_chung.dich(Me)
    End Sub

    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        ' An existing code means the name is overwritten for that code, otherwise a new category
        ' is added.
        If theloaihanghoa.kiemtra(txtmakhuvuc.Value) = True Then
            theloaihanghoa.Update(txttenkhuvuc.Text, txtmakhuvuc.Value)
        Else
            theloaihanghoa.Insert(txttenkhuvuc.Text, txtmakhuvuc.Value)
        End If
        ' Re-running the load handler re-queries the grid and re-applies dich to the form.
        Form1_Load(sender, e)
    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Close()
    End Sub

    Private Sub dgvkhuvuc_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhuvuc.CellContentClick
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            ' Any dich_vu row whose the_loai equals this code blocks deletion.
            If db.filltb("select * from dich_vu where the_loai = " & CInt(dgvkhuvuc.CurrentRow.Cells(1).Value)).Rows.Count > 0 Then
                Cac_ham_dung_chung.thongbao("Bạn không thể xóa thể loại hàng hóa này vì nó có thể gây lỗi dữ liệu. Vui lòng chuyển hàng hóa sang thể loại khác trước khi xóa")
            Else
                If Cac_ham_dung_chung.MsgBox(Cac_ham_dung_chung.dich("Bạn muốn xóa thể loại hàng hóa này phải không ?"), vbQuestion + vbYesNo, Cac_ham_dung_chung.dich("Xóa thể loại")) = vbYes Then
                    theloaihanghoa.Delete(CInt(dgvkhuvuc.CurrentRow.Cells(1).Value))
                    ' Removes the grid row directly instead of re-querying.
                    dgvkhuvuc.Rows.RemoveAt(dgvkhuvuc.CurrentRow.Index)
                End If
            End If
        End If
    End Sub

    Private Sub dgvkhuvuc_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhuvuc.CellClick
        ' Cells 2 and 1 supply the name and code.
        If dgvkhuvuc.CurrentRow Is Nothing Then Exit Sub
        txttenkhuvuc.Text = dgvkhuvuc.CurrentRow.Cells(2).Value.ToString
        txtmakhuvuc.Value = CInt(dgvkhuvuc.CurrentRow.Cells(1).Value)
    End Sub
End Class
