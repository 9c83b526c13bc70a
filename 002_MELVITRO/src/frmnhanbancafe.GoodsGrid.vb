' Moves goods from the stock grid into the sales grid and keeps each sales line's quantity and
' total consistent. Clicking the action column of a stock row adds one unit, or a chosen quantity
' at a chosen price, merging into an existing sales line when code, name, unit price and warehouse
' all match. Clicking the sales grid's action column removes a unit. Quantity edits are checked
' against stock and a floor in column 6, then the total is recomputed. The form's run flag gates
' this, and chophepbanam decides whether selling beyond stock is allowed.
Option Compare Text
Imports DevComponents.DotNetBar.Controls
Partial Public Class frmnhanbancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub dgvkho_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkho.CellContentClick
        tb.Text = ""
        ' Column 12 is the add action; RowIndex -1 is the header row and is ignored.
        If e.ColumnIndex = 12 And e.RowIndex >= 0 Then
            ' Unless selling past stock is allowed, a stock row with quantity 2 at zero or below
            ' cannot be added.
            If Not chophepbanam Then
                If strtodouble(dgvkho.Rows(e.RowIndex).Cells(2).Value.ToString) <= 0 Then
                    thongbao("Mặt hàng đã hết trong kho")
                    Exit Sub
                End If
            End If
            ' Rows flagged in column 4, when permission 53 is granted, go through the price dialog
            ' so name, price and quantity can be changed first.
            If (dgvkho.Rows(e.RowIndex).Cells(4).Value = 1 Or dgvkho.Rows(e.RowIndex).Cells(4).Value = True) And phanquyen2(53) Then
                Dim frm As New frmdoigia
                frm.txttenmathang.Text = dgvkho.Rows(e.RowIndex).Cells(1).Value
                frm.txtgia.Value = CInt(dgvkho.Rows(e.RowIndex).Cells(7).Value)
                frm.ShowDialog()
                If frm.ok = True Then
                    ' Matching uses the dialog's name and price, so a changed price gives a
                    ' separate line; e.g. an existing line at 20000 will not absorb an item
                    ' re-priced to 25000.
                    Dim k As Integer = dgv_find_str(dgvkho.CurrentRow.Cells(0).Value.ToString, frm.txttenmathang.Text, frm.txtgia.Value, cbloaikho.SelectedValue)
                    If k = -1 Then
                        dgv_ban_hang.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, frm.txttenmathang.Text, 0, dgvkho.CurrentRow.Cells(3).Value, frm.txtgia.Value, frm.txtgia.Value * frm.txtsoluong.Value, 0, cbloaikho.SelectedValue, "", dgvkho.CurrentRow.Cells(2).Value, dgvkho.CurrentRow.Cells(8).Value, dgvkho.CurrentRow.Cells(9).Value, dgvkho.CurrentRow.Cells(10).Value)
                        dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Selected = True
                        ' The current cell must move to the new row before the quantity is set,
                        ' because the CellValueChanged handler works on CurrentRow.
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(3)
                        ' Setting the quantity after the add fires dgv_ban_hang_CellValueChanged,
                        ' which checks stock and recomputes the line total.
                        dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(2).Value = frm.txtsoluong.Value

                    Else
                        dgv_ban_hang.Rows(k).Visible = True
                        dgv_ban_hang.Rows(k).Selected = True
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(k).Cells(3)
                        ' Stock snapshot columns are refreshed before the quantity grows, so the
                        ' stock check sees the current stock.
                        dgv_ban_hang.Rows(k).Cells(9).Value = dgvkho.CurrentRow.Cells(2).Value
                        dgv_ban_hang.Rows(k).Cells(10).Value = dgvkho.CurrentRow.Cells(8).Value
                        dgv_ban_hang.Rows(k).Cells(2).Value = dgv_ban_hang.Rows(k).Cells(2).Value + frm.txtsoluong.Value
                    End If

                End If
                frm.Dispose()
            Else
                Dim k As Integer = dgv_find_str(dgvkho.CurrentRow.Cells(0).Value.ToString, dgvkho.CurrentRow.Cells(1).Value.ToString, dgvkho.CurrentRow.Cells(7).Value.ToString, cbloaikho.SelectedValue)
                If k = -1 Then
                    ' Added with quantity 1 and a total equal to the unit price.
                    dgv_ban_hang.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, dgvkho.CurrentRow.Cells(1).Value, 1, dgvkho.CurrentRow.Cells(3).Value, dgvkho.CurrentRow.Cells(7).Value, dgvkho.CurrentRow.Cells(7).Value, 0, cbloaikho.SelectedValue, "", dgvkho.CurrentRow.Cells(2).Value, dgvkho.CurrentRow.Cells(8).Value, dgvkho.CurrentRow.Cells(9).Value, dgvkho.CurrentRow.Cells(10).Value)
                    dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Selected = True
                    dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(3)
                Else
                    dgv_ban_hang.Rows(k).Visible = True
                    dgv_ban_hang.Rows(k).Selected = True
                    dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(k).Cells(3)
                    dgv_ban_hang.Rows(k).Cells(9).Value = dgvkho.CurrentRow.Cells(2).Value
                    dgv_ban_hang.Rows(k).Cells(10).Value = dgvkho.CurrentRow.Cells(8).Value
                    dgv_ban_hang.Rows(k).Cells(2).Value = dgv_ban_hang.Rows(k).Cells(2).Value + 1
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Linear scan that returns the index of the last matching row, or -1 when none match.
    ''' String.Equals is ordinal, so Option Compare Text does not make this match case-insensitive.
    ''' </summary>
    Private Function dgv_find_str(ma_dich_vu As String, tendichvu As String, don_gia As String, makho As String) As Integer
        Dim vt As Integer = -1
        For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
            If dgv_ban_hang.Rows(i).Cells(0).Value.ToString.Equals(ma_dich_vu) And dgv_ban_hang.Rows(i).Cells(1).Value.ToString.Equals(tendichvu) And dgv_ban_hang.Rows(i).Cells(4).Value.ToString.Equals(don_gia) And dgv_ban_hang.Rows(i).Cells(7).Value.ToString.Equals(makho) Then
                vt = i
            End If
        Next
        Return vt
    End Function

    Private Sub dgvkho_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkho.CellValueChanged

    End Sub

    Private Sub dgvkho_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
        ' Restricts the stock grid's editor to at most 7 characters of digits and backspace.
        Dim tb As TextBox = CType(e.Control, TextBox)
        tb.MaxLength = 7
        ' Removing before adding keeps the handler from being attached twice when the grid reuses
        ' the same editing TextBox.
        RemoveHandler tb.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
        AddHandler tb.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
    End Sub
    Private Sub txtdgvDiaryEdit_Keypress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim key As Char = e.KeyChar
        e.Handled = Not (IsNumeric(key.ToString) Or e.KeyChar = ChrW(Keys.Back))
        ' Reads the committed cell value, not the text being typed; when it is two characters
        ' long, focus tabs to the next cell.
        If Len(dgvkho.Rows(dgvkho.CurrentRow.Index).Cells(dgvkho.CurrentCell.ColumnIndex).Value) = 2 Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub dgv_ban_hang_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_ban_hang.CellContentClick
        ' And binds tighter than AndAlso, so the row check runs before Rows(e.RowIndex) is read. A
        ' header click with -1 is therefore never indexed.
        If e.ColumnIndex = 8 And e.RowIndex >= 0 AndAlso dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value > 0 Then
            dgv_ban_hang.CurrentRow.Cells(2).Value -= 1
            ' The line is dropped only when both quantity and column 6 are zero. For example,
            ' quantity 1 and column 6 at 0 becomes 0 after one click and the row is removed.
            If dgv_ban_hang.CurrentRow.Cells(6).Value = 0 And dgv_ban_hang.CurrentRow.Cells(2).Value = 0 Then
                dgv_ban_hang.Rows.RemoveAt(e.RowIndex)
            End If
        End If
    End Sub

    Private Sub dgv_ban_hang_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_ban_hang.CellValueChanged
        ' While run is false, programmatic changes skip all checks.
        If Not run Then
            Exit Sub
        End If
        If e.ColumnIndex = 2 Then
            If Not chophepbanam Then
                ' Example: quantity 5, column 6 at 2, stock 2 gives 3 > 2, so quantity is reset to
                ' 4. That assignment re-enters the handler, where 2 > 2 fails and it stops.
                If dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value - dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value > dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value Then
                    thongbao("Không đủ mặt hàng " + dgv_ban_hang.Rows(e.RowIndex).Cells(1).Value.ToString + " trong kho")
                    dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value = dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value + dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value
                End If
            End If
            Try
                ' Without this permission the quantity cannot fall below column 6.
                If Not phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) Then
                    If dgv_ban_hang.CurrentRow.Cells(2).Value < dgv_ban_hang.CurrentRow.Cells(6).Value Then
                        dgv_ban_hang.CurrentRow.Cells(2).Value = dgv_ban_hang.CurrentRow.Cells(6).Value
                    End If
                End If

                ' Total equals quantity times unit price, e.g. 3 × 20000 = 60000. If the
                ' conversion fails, the exception is swallowed and the old total stays.
                dgv_ban_hang.CurrentRow.Cells(5).Value = CDbl(dgv_ban_hang.CurrentRow.Cells(2).Value.ToString) * CDbl(dgv_ban_hang.CurrentRow.Cells(4).Value.ToString)
            Catch ex As Exception

            End Try

        End If
    End Sub

End Class
