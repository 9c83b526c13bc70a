' Maintains customer groups: the grid and discount-code list load from the database, clicking a
' row fills the editors, saving updates or inserts by group id and then reloads, and clicking grid
' column 0 deletes a group after checks. Because column 0 is the delete trigger, id, name and
' discount code sit at cells 1, 2 and 3.
Option Compare Text
Public Class frmnhomkhach

    Private Sub frmkhuvuc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgvnhomkhach.DataSource = db.filltb("select manhomkhach as [Mã nhóm khách], tennhomkhach as [Tên nhóm khách], magg as [Mã giảm giá] from nhomkhach")
        cbbmagiamgia.DataSource = db.filltb("select magg from magiamgia")
        cbbmagiamgia.ValueMember = "magg"
        cbbmagiamgia.DisplayMember = "magg"
        dich(Me)
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' A True kiemtra result for the id picks Update, otherwise Insert; rerunning the load
        ' handler afterwards refreshes the grid and combo.
        If nhomkhach.kiemtra(txtmanhomkhach.Value) = True Then
            nhomkhach.Update(txttenhomkhach.Text, txtmanhomkhach.Value, cbbmagiamgia.Text)
        Else
            nhomkhach.Insert(txttenhomkhach.Text, txtmanhomkhach.Value, cbbmagiamgia.Text)
        End If
        frmkhuvuc_Load(sender, e)
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvloaiphong_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvnhomkhach.CellContentClick

        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            ' Deletion is refused while any khach row references this group, and group 1 is never
            ' deletable.
            If db.filltb("select * from khach where manhomkhach = " & CInt(dgvnhomkhach.CurrentRow.Cells(1).Value)).Rows.Count > 0 Or dgvnhomkhach.CurrentRow.Cells(1).Value = 1 Then
                thongbao("Bạn không thể xóa nhóm khách này vì nó có thể gây lỗi dữ liệu. Vui lòng chuyển khách sang nhóm khác trước khi xóa")
            Else
                If MsgBox(dich("Bạn muốn xóa nhóm này phải không ?"), vbQuestion + vbYesNo, dich("Xóa nhóm khách")) = vbYes Then
                    nhomkhach.Delete(dgvnhomkhach.CurrentRow.Cells(1).Value)
                    ' The row is removed locally rather than by reloading the grid.
                    dgvnhomkhach.Rows.RemoveAt(dgvnhomkhach.CurrentRow.Index)
                End If
            End If
        End If

    End Sub

    Private Sub dgvloaiphong_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvnhomkhach.CellClick
        ' Copies the selected row into the editors so a later save targets that id.
        txttenhomkhach.Text = dgvnhomkhach.CurrentRow.Cells(2).Value.ToString
        txtmanhomkhach.Value = dgvnhomkhach.CurrentRow.Cells(1).Value
        cbbmagiamgia.Text = dgvnhomkhach.CurrentRow.Cells(3).Value.ToString
    End Sub
End Class
