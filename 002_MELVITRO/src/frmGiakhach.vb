' Shows the giakhach records in a grid and saves or deletes them through giakhach. Clicking a row
' copies cell 1 into txtmagiakhach and cell 2 into txttengiakhach. Saving chooses Update or Insert
' from kiemtra, then reloads the grid. A click in column 0, once confirmed with Yes, deletes that
' row's record.
Option Compare Text

Public Class frmGiakhach
    Private Sub frmkhuvuc_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        dgvkhuvuc.DataSource = giakhach.filltb
        Cac_ham_dung_chung.dich(Me)
    End Sub

    Private Sub btnluu_Click(sender As System.Object, e As System.EventArgs) Handles btnluu.Click
        ' When kiemtra returns True for the key, the existing record is updated; otherwise a new
        ' one is inserted.
        If giakhach.kiemtra(txtmagiakhach.Value) = True Then
            giakhach.Update(txttengiakhach.Text, txtmagiakhach.Value)
        Else
            giakhach.Insert(txttengiakhach.Text, txtmagiakhach.Value)
        End If
        ' Re-running the Load handler rebinds the grid so the saved row appears.
        frmkhuvuc_Load(sender, e)
    End Sub

    Private Sub btnthoat_Click(sender As System.Object, e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvloaiphong_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhuvuc.CellContentClick
        ' RowIndex -1 is the header row, so header clicks never delete.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            If Cac_ham_dung_chung.MsgBox(Cac_ham_dung_chung.dich("Bạn muốn xóa mã này phải không ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, Cac_ham_dung_chung.dich("Xóa")) = MsgBoxResult.Yes Then
                giakhach.Delete(dgvkhuvuc.CurrentRow.Cells(1).Value)
                ' The grid drops the row in place rather than reloading from giakhach.
                dgvkhuvuc.Rows.RemoveAt(dgvkhuvuc.CurrentRow.Index)
            End If
        End If
    End Sub

    Private Sub dgvloaiphong_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhuvuc.CellClick
        txttengiakhach.Text = dgvkhuvuc.CurrentRow.Cells(2).Value.ToString
        txtmagiakhach.Value = dgvkhuvuc.CurrentRow.Cells(1).Value
    End Sub

End Class
