' Manages a guest grid, a sold-goods grid and a stock grid on a partial form. Guests can be
' removed or hidden, one can be marked as the main guest, and details can be edited through a
' dialog; after each guest click, the usable points are reset for the main guest. Goods rows are
' loaded for the current rental code and totalled into the service amount. Quantity edits are
' clamped against stock and against the quantity loaded from the database. Option Compare Text
' makes the string comparisons here case-insensitive.
Option Compare Text
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar.Controls
Partial Public Class frmtrabancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub dgvkhach_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhach.CellContentClick
        ' Each action's row check stops at Rows.Count - 1, so the grid's last row is never acted
        ' on.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1 Then
            Dim kt = dgvkhach.CurrentRow.Cells(6).Value
            ' Clearing the current cell first matters because a row holding the current cell
            ' cannot be hidden.
            dgvkhach.CurrentCell = Nothing
            ' A column 6 value of 0 means the row has nothing saved for it, so it is deleted; any
            ' other value only hides the row.
            If strtoint(dgvkhach.Rows(e.RowIndex).Cells(6).Value.ToString) = 0 Then
                dgvkhach.Rows.RemoveAt(e.RowIndex)
            Else
                dgvkhach.Rows(e.RowIndex).Visible = False
            End If

        End If
        ' Column 5 acts like a radio button: the clicked row becomes True and every other row,
        ' except the last, becomes False.
        If e.ColumnIndex = 5 And e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1 Then
            For i = 0 To dgvkhach.Rows.Count - 2
                If i = e.RowIndex Then
                    dgvkhach.Rows(i).Cells(5).Value = True
                Else
                    dgvkhach.Rows(i).Cells(5).Value = False
                End If

            Next

        End If
        If e.ColumnIndex = 8 And e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1 Then
            Dim makhach = strtoint(dgvkhach.CurrentRow.Cells(1).Value.ToString)
            ' The dialog opens only when khach.kiemtra accepts the guest code; on OK the ID, phone
            ' and address are copied back.
            If khach.kiemtra(makhach) = True Then
                Dim fk As New frmkhach
                fk.suamakhach = makhach
                fk.ShowDialog()
                If fk.OK = True Then
                    dgvkhach.Rows(e.RowIndex).Cells(2).Value = fk.txtcmnd.Text
                    dgvkhach.Rows(e.RowIndex).Cells(3).Value = fk.txtdienthoai.Text
                    dgvkhach.Rows(e.RowIndex).Cells(4).Value = fk.txtdiachi.Text
                    ' Rebinding the name combo lets an edited name show up in the list.
                    hoten.DataSource = khach.fillconbobox("")

                    hoten.ValueMember = "makhach"
                    hoten.DisplayMember = "hoten"

                End If
                fk.Dispose()
            End If

        End If
        ' This runs after a click on any column, and the points box is preset to the full balance
        ' of the main guest.
        txtsudungdiem.MaxValue = tichdiem.diemcuakhach(chonkhachchinh(dgvkhach))
        txtsudungdiem.Value = txtsudungdiem.MaxValue
    End Sub
    Private Sub loaddv()
        dgv_ban_hang.Rows.Clear()
        Dim dt = chitietlohang.filldv(txtmathuephong.Text)
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                ' Items with a stored quantity of 0 are skipped. The quantity is written both to
                ' column 2 (editable) and column 6, which later edits use as a floor.
                If dt.Rows(i)(2).ToString = 0 Then
                    Continue For
                End If
                dgv_ban_hang.Rows.Add(dt.Rows(i)(0).ToString, dt.Rows(i)(1).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(3).ToString, dt.Rows(i)(4).ToString, dt.Rows(i)(5).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(6).ToString, "", strtodouble(dt.Rows(i)(8).ToString), dt.Rows(i)(10).ToString, dt.Rows(i)(7).ToString, dt.Rows(i)(11).ToString)
            Next
        End If
        ' Rebuilding the grid also refreshes the service total.
        tong_tien()
    End Sub

    ''' <summary>
    ''' Adds column 5 of every row, e.g. rows of 20000 and 15000 give 35000. An empty grid gives 0.
    ''' </summary>
    Private Sub tong_tien()
        Dim tong As Double = 0
        If dgv_ban_hang.Rows.Count > 0 Then
            For i = 0 To dgv_ban_hang.Rows.Count - 1
                tong += dgv_ban_hang.Rows(i).Cells(5).Value
            Next
        End If
        txtdichvu.Value = tong
    End Sub

    Private Sub set_readonlykho()
        dgvkho.Columns(2).Width = 40
        dgvkho.Columns(7).Width = 40
        dgvkho.Columns(8).Width = 40
        If dgvkho.Rows.Count > 0 Then
            For i = 0 To dgvkho.Rows.Count - 1
                ' Columns 1 and 7 become editable and khaki only when column 4 is 1 or True and
                ' permission 53 is granted. Otherwise they are read-only and white.
                If (dgvkho.Rows(i).Cells(4).Value = 1 Or dgvkho.Rows(i).Cells(4).Value = True) And phanquyen2(53) Then
                    dgvkho.Rows(i).Cells(7).ReadOnly = False
                    dgvkho.Rows(i).Cells(7).Style.BackColor = Color.Khaki
                    dgvkho.Rows(i).Cells(1).ReadOnly = False
                    dgvkho.Rows(i).Cells(1).Style.BackColor = Color.Khaki
                Else
                    dgvkho.Rows(i).Cells(7).ReadOnly = True
                    dgvkho.Rows(i).Cells(7).Style.BackColor = Color.White
                    dgvkho.Rows(i).Cells(1).ReadOnly = True
                    dgvkho.Rows(i).Cells(1).Style.BackColor = Color.White
                End If
            Next
        End If
        ' Sorting is turned off for every stock column.
        For Each col As DataGridViewColumn In dgvkho.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    Private Sub txttimkiem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttimkiem.TextChanged
        dgvkho.CurrentCell = Nothing
        ' A row stays visible on an exact column 11 match, or when column 1 contains the search
        ' text after both pass through chuyensangkhongdau and ToUpper. Empty search text shows
        ' every row.
        If txttimkiem.Text <> "" Then
            If dgvkho.RowCount > 0 Then
                For i = 0 To dgvkho.RowCount - 1
                    If dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                        dgvkho.Rows(i).Visible = True
                    Else
                        If chuyensangkhongdau(dgvkho.Rows(i).Cells(1).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) Then
                            dgvkho.Rows(i).Visible = True
                        Else
                            dgvkho.Rows(i).Visible = False
                        End If
                    End If


                Next
            End If
        Else
            If dgvkho.RowCount > 0 Then
                For i = 0 To dgvkho.RowCount - 1
                    dgvkho.Rows(i).Visible = True
                Next
            End If
        End If
    End Sub



    Private Sub dgvkho_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
        ' The editing control is reused, so the handler is removed before being added. This keeps
        ' it from firing more than once per key.
        Dim txt As TextBox = e.Control
        txt.MaxLength = 7
        RemoveHandler txt.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
        AddHandler txt.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
    End Sub
    Private Sub txtdgvDiaryEdit_Keypress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim ch As Char = e.KeyChar
        ' Only digits and Backspace are let through.
        If IsNumeric((ch).ToString) Or e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' When the current cell's stored value is two characters long, Tab is sent to move on to
        ' the next cell.
        If Len(dgvkho.Rows(dgvkho.CurrentRow.Index).Cells(dgvkho.CurrentCell.ColumnIndex).Value) = 2 Then
            SendKeys.Send("{TAB}")
        End If

    End Sub


    Private Sub dgv_ban_hang_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_ban_hang.CellContentClick
        ' Column 8 lowers the quantity by one while it is above 0. The row is removed once both
        ' the quantity and the loaded quantity in column 6 are 0.
        If e.ColumnIndex = 8 And e.RowIndex >= 0 AndAlso dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value > 0 Then
            dgv_ban_hang.CurrentRow.Cells(2).Value = dgv_ban_hang.CurrentRow.Cells(2).Value - 1
            If dgv_ban_hang.CurrentRow.Cells(6).Value = 0 And dgv_ban_hang.CurrentRow.Cells(2).Value = 0 Then
                dgv_ban_hang.Rows.RemoveAt(e.RowIndex)
            End If
            tong_tien()
        End If
    End Sub

    Private Sub dgv_ban_hang_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_ban_hang.CellValueChanged
        ' Edits are ignored while run is False.
        If Not run Then
        Else
            If e.ColumnIndex = 2 Then
                Try
                    If Not setting.chophepbanam Then
                        ' When selling beyond stock is not allowed, the added amount (column 2
                        ' minus column 6) may not exceed stock in column 9. Example: loaded 2,
                        ' stock 3, typed 7 gives 5 > 3, so the quantity is reset to 5.
                        If dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value - dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value > dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value Then
                            thongbao("Không đủ mặt hàng " & dgv_ban_hang.Rows(e.RowIndex).Cells(1).Value.ToString & " trong kho")
                            dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value = dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value + dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value
                        End If
                    End If
                    ' Without this permission, the quantity cannot drop below the loaded quantity.
                    If Not phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) Then
                        If dgv_ban_hang.CurrentRow.Cells(2).Value < dgv_ban_hang.CurrentRow.Cells(6).Value Then
                            dgv_ban_hang.CurrentRow.Cells(2).Value = dgv_ban_hang.CurrentRow.Cells(6).Value
                        End If
                    End If
                    ' The amount is quantity times the column 4 price. Writing column 5 raises
                    ' this event again, and that pass updates the total.
                    dgv_ban_hang.CurrentRow.Cells(5).Value = CDbl(dgv_ban_hang.CurrentRow.Cells(2).Value.ToString) * CDbl(dgv_ban_hang.CurrentRow.Cells(4).Value.ToString)
                Catch ex As Exception

                End Try
            End If
            If e.ColumnIndex = 5 Then
                tong_tien()
            End If
        End If
    End Sub

End Class
