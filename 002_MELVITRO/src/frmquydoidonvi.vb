' Lets users edit each service's second unit and count in a grid and saves only changed rows.
' Loading keeps copies of unit and count in columns 5 and 6 as a baseline. Saving compares against
' them and reloads afterward to reset it. The endload flag mutes the cell-change check during
' filling and reverting.
Option Compare Text
Imports DevComponents.DotNetBar
Public Class frmquydoidonvi
    ''' <summary>
    ''' False while the grid is being filled or a cell reverted, so CellValueChanged ignores those
    ''' writes.
    ''' </summary>
    Dim endload = False
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If dgvnguyenlieu.Rows.Count > 0 Then
            For i As Integer = 0 To dgvnguyenlieu.Rows.Count - 1

                ' Option Compare Text makes these comparisons case-insensitive, so a unit changed
                ' only in letter case is not saved.
                If dgvnguyenlieu.Rows(i).Cells(2).Value.ToString() <> dgvnguyenlieu.Rows(i).Cells(5).Value.ToString() Or dgvnguyenlieu.Rows(i).Cells(3).Value.ToString() <> dgvnguyenlieu.Rows(i).Cells(6).Value.ToString() Then
                    ' Passes id, count (column 3) and unit (column 2), in that order.
                    dichvu.Update(dgvnguyenlieu.Rows(i).Cells(0).Value, dgvnguyenlieu.Rows(i).Cells(3).Value, dgvnguyenlieu.Rows(i).Cells(2).Value)
                End If

            Next
        End If
        thongbao("Cập nhật đơn vị thành công")
        frmquydoidonvi_Load(sender, e)
    End Sub

    Private Sub frmquydoidonvi_Load(sender As Object, e As EventArgs) Handles Me.Load
        endload = False
        Dim dtt = db.filltb("select ma_dich_vu, ten_dich_vu, donvi2, solan, don_vi from dich_vu")
        dgvnguyenlieu.Rows.Clear()
        If dtt.Rows.Count > 0 Then
            For i As Integer = 0 To dtt.Rows.Count - 1
                dgvnguyenlieu.Rows.Add({dtt.Rows(i).Item(0).ToString(), dtt.Rows(i).Item(1).ToString(), dtt.Rows(i).Item(2), dtt.Rows(i).Item(3), dtt.Rows(i).Item(4).ToString(), dtt.Rows(i).Item(2), dtt.Rows(i).Item(3)})
            Next
        Else
            thongbao("Chưa có mặt hàng nào")
            Me.Close()
        End If
        dich(Me)
        endload = True
    End Sub

    Private Sub dgvnguyenlieu_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvnguyenlieu.CellValueChanged
        If Not endload Then Return
        ' When strtoint yields 0 for the new count, the cell is reset to its loaded value in
        ' column 6.
        If e.ColumnIndex = 3 And strtoint(dgvnguyenlieu.Rows(e.RowIndex).Cells(3).Value.ToString()) = 0 Then
            thongbao("Vui lòng nhập số lần chính xác")
            endload = False
            dgvnguyenlieu.Rows(e.RowIndex).Cells(3).Value = dgvnguyenlieu.Rows(e.RowIndex).Cells(6).Value
            endload = True
        End If
    End Sub
End Class
