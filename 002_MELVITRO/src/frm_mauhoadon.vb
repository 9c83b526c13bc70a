' Keeps records in a grid bound to mauhoadon.filltb. Clicking a row copies its column 1 and 2
' values into the text boxes. Saving updates the record when kiemtra finds the txtkyhieu code and
' inserts it otherwise, then rebinds the grid. Clicking column 0 deletes a row after confirmation.
Option Compare Text
Imports DevComponents.DotNetBar
Imports MELVITRO.Cac_ham_dung_chung
Public Class frm_mauhoadon
    Private Sub frmngonngu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvkhuvuc.DataSource = mauhoadon.filltb
        dich(Me)
    End Sub

    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        If mauhoadon.kiemtra(txtkyhieu.Text) = True Then
            mauhoadon.Update(txtkyhieu.Text, txtngonngu.Text)
        Else
            mauhoadon.Insert(txtkyhieu.Text, txtngonngu.Text)
        End If

        ' Calling the load handler rebinds the grid and runs dich(Me) again.
        frmngonngu_Load(sender, e)
    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvloaiphong_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhuvuc.CellContentClick
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            If MsgBox(dich("Bạn muốn xóa mẫu này này phải không ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Xóa")) = MsgBoxResult.Yes Then
                ' The key passed to Delete comes from column 1, the same column that fills
                ' txtkyhieu.
                mauhoadon.Delete(dgvkhuvuc.CurrentRow.Cells(1).Value)
                dgvkhuvuc.Rows.RemoveAt(dgvkhuvuc.CurrentRow.Index)
            End If
        End If
    End Sub

    Private Sub dgvloaiphong_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhuvuc.CellClick
        If dgvkhuvuc.CurrentRow Is Nothing Then Exit Sub
        txtngonngu.Text = dgvkhuvuc.CurrentRow.Cells(2).Value.ToString
        txtkyhieu.Text = dgvkhuvuc.CurrentRow.Cells(1).Value
    End Sub
End Class
