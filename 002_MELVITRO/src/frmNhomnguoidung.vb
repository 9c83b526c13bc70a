' Option Compare Text makes string comparisons in this file ignore case. The form fills a grid
' from nhomnguoidung.filltb. Clicking a row copies its key, name and login flag into the editors,
' and saving writes those values back as an update or an insert. A click in the first column
' deletes the row after the user confirms.
Option Compare Text

Public Class frmNhomnguoidung
    Private Sub frmLoai_Phong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvloaiphong.DataSource = nhomnguoidung.filltb
        ' The row-click handler reads cells 1, 2 and 4, so any change to the data source's column
        ' order affects both that handler and this hidden column.
        dgvloaiphong.Columns(3).Visible = False
        dich(Me)
    End Sub

    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        ' When kiemtra returns True for the key, the existing record is loaded and updated;
        ' otherwise a new one is inserted with an empty string as its third value.
        If nhomnguoidung.kiemtra(txtmanhom.Value) Then
            Dim tmp As New nhomnguoidung(txtmanhom.Value)
            tmp.tennhom = txttennhom.Text
            tmp.dangnhap = cbdangnhap.Checked
            tmp.Update()
        Else
            Dim goc As New nhomnguoidung(txtmanhom.Value, txttennhom.Text, "", cbdangnhap.Checked)
            goc.Insert()
        End If

        ' Rerunning the load handler rebinds the grid so the saved values show, and it calls
        ' dich(Me) again.
        frmLoai_Phong_Load(sender, e)
    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvloaiphong_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvloaiphong.CellContentClick
        ' RowIndex >= 0 skips header clicks, so only data cells in column 0 act as delete.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            If MsgBox(dich("Bạn muốn xóa loại nhóm người dùng này phải không ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Xóa loại phòng")) = MsgBoxResult.Yes Then
                nhomnguoidung.Delete(dgvloaiphong.CurrentRow.Cells(1).Value)
                dgvloaiphong.Rows.RemoveAt(dgvloaiphong.CurrentRow.Index)
            End If
        End If
    End Sub

    Private Sub dgvloaiphong_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvloaiphong.CellClick
        ' The placeholder new row holds no values, so it is skipped before the cells are read.
        If dgvloaiphong.CurrentRow Is Nothing OrElse dgvloaiphong.CurrentRow.IsNewRow Then Exit Sub
        txttennhom.Text = dgvloaiphong.CurrentRow.Cells(2).Value.ToString
        txtmanhom.Value = dgvloaiphong.CurrentRow.Cells(1).Value
        cbdangnhap.Checked = dgvloaiphong.CurrentRow.Cells(4).Value
    End Sub
End Class
