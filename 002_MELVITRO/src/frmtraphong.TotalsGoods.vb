' Handles the checkout form's money totals and its goods, customer and stock grids. Surcharge and
' deduction changes rebuild txttongtien, a total change refreshes the foreign-currency view and
' the LED, and a payment change recomputes txtkhachno. Grid edits change each line's amount in
' column 5, and tong_tien sums those amounts into txtdichvu, which feeds the total. Several
' handlers exit early while the shared run flag is False. Option Compare Text makes the string
' comparisons below case-insensitive.
Option Compare Text
Imports DevComponents.DotNetBar
Partial Public Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs the VAT checkbox handler first, so the sum reads txtvat after that handler has run.
    ''' </summary>
    Private Sub txtphuthu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtphuthu.ValueChanged
        ckbvattongtien_CheckedChanged(sender, e)

        ' The total adds service, room transfer, room charge, VAT and surcharge, then subtracts
        ' the deduction. For example, 100 + 0 + 500 + 60 + 20 - 30 gives 650.
        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txttienphong.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub
    ''' <summary>
    ''' Uses the same formula as the surcharge handler, so a change to one must also be made in the
    ''' other.
    ''' </summary>
    Private Sub txtgiamtru_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgiamtru.ValueChanged
        ckbvattongtien_CheckedChanged(sender, e)

        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txttienphong.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub
    Private Sub txttongtien_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttongtien.ValueChanged
        If Not run Then Exit Sub
        cbbngoaite_SelectedIndexChanged(sender, e)
        If setting.tichhopLED = True Then
            ' CInt rounds the payment to a whole number for the LED display.
            LED.viewLED(CInt(txtthanhtoan.Value), "")
        End If
    End Sub
    Private Sub txtthantoan_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtthanhtoan.ValueChanged
        If run Then
            Dim tam As Integer = 0
            ' The points value is the point count times the per-point value kept in Tag, and it is
            ' stored as an Integer.
            If ckbsudungdiem.Checked = True Then tam = (txtsudungdiem.Value * txtsudungdiem.Tag)
            If ckbcongno.Checked = True Then
                ' Amount owed is total minus prepaid plus the earlier debt, minus the points used
                ' and the payment times tygia. For example, 1000 - 200 + 50 - 300 × 2 gives 250.
                txtkhachno.Value = txttongtien.Value - txtdattruoc.Value + txtcongno.Value - tam - txtthanhtoan.Value * tygia
            Else
                ' Without earlier debt, 1000 - 200 - 0 - 300 × 2 gives 200.
                txtkhachno.Value = txttongtien.Value - txtdattruoc.Value - tam - txtthanhtoan.Value * tygia
            End If

        End If
    End Sub
    Private Sub dgvkhach_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhach.CellContentClick
        ' The row check leaves out the grid's last row, the empty new-row entry. Column 0 deletes
        ' a customer row outright when cell 6 is 0 and hides it otherwise.
        If e.ColumnIndex = 0 And (e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1) Then
            Dim gt = dgvkhach.CurrentRow.Cells(6).Value
            ' The current cell is cleared first because a DataGridView cannot hide the row that
            ' holds the current cell.
            dgvkhach.CurrentCell = Nothing
            If gt = 0 Then
                dgvkhach.Rows.RemoveAt(e.RowIndex)
            Else
                dgvkhach.Rows(e.RowIndex).Visible = False
            End If
        End If
        ' Column 5 works like a radio button: only the clicked row is left True.
        If e.ColumnIndex = 5 And (e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1) Then
            For i = 0 To dgvkhach.Rows.Count - 2
                If i = e.RowIndex Then
                    dgvkhach.Rows(i).Cells(5).Value = True
                Else
                    dgvkhach.Rows(i).Cells(5).Value = False
                End If
            Next
        End If
        ' Column 8 opens the customer editor for the id in cell 1. On OK it copies back three
        ' fields and rebinds the name combo so the edited name shows.
        If e.ColumnIndex = 8 And (e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1) Then
            Dim t As Int32
            t = strtoint(dgvkhach.CurrentRow.Cells(1).Value.ToString)
            If khach.kiemtra(t) = True Then

                Dim f = New frmkhach
                f.suamakhach = t
                f.ShowDialog()
                If f.OK = True Then
                    dgvkhach.Rows(e.RowIndex).Cells(2).Value = f.txtcmnd.Text
                    dgvkhach.Rows(e.RowIndex).Cells(3).Value = f.txtdienthoai.Text
                    dgvkhach.Rows(e.RowIndex).Cells(4).Value = f.txtdiachi.Text
                    hoten.DataSource = khach.fillconbobox("")
                    hoten.ValueMember = "makhach"
                    hoten.DisplayMember = "hoten"
                End If
                f.Dispose()
            End If
        End If
        ' After any click, the points limit follows the chosen main customer, and the points used
        ' are reset to that full limit.
        txtsudungdiem.MaxValue = tichdiem.diemcuakhach(Cac_ham_dung_chung.chonkhachchinh(dgvkhach))
        txtsudungdiem.Value = txtsudungdiem.MaxValue
    End Sub

    Private Sub loaddv()
        dgv_ban_hang.Rows.Clear()
        Dim dv = chitietlohang.filldv(txtmathuephong.Text)
        If dv.Rows.Count > 0 Then
            For i = 0 To dv.Rows.Count - 1
                If CDbl(dv.Rows(i)(2).ToString) <> 0 Then 'cái này để tránh load với số lương =0
                    ' Source column 2, the quantity, goes into both cell 2 and cell 6. Cell 6
                    ' keeps the loaded quantity, which the return and edit handlers later compare
                    ' against.
                    dgv_ban_hang.Rows.Add(dv.Rows(i)(0).ToString, dv.Rows(i)(1).ToString, dv.Rows(i)(2).ToString, dv.Rows(i)(3).ToString, dv.Rows(i)(4).ToString, dv.Rows(i)(5).ToString, dv.Rows(i)(2).ToString, dv.Rows(i)(6).ToString, "", strtodouble(dv.Rows(i)(8).ToString), dv.Rows(i)(10).ToString, dv.Rows(i)(7).ToString, dv.Rows(i)(11).ToString)
                End If
            Next
        End If
        ' loadchothue runs before tong_tien, so the rental grid is filled when it is summed.
        loadchothue()
        tong_tien()
    End Sub
    Private Sub tong_tien()
        'Dùng tạm
        Dim tong As Int32 = 0
        If dgv_ban_hang.Rows.Count > 0 Then
            For j As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                tong += dgv_ban_hang.Rows(j).Cells(5).Value
            Next
        End If
        ' Rental lines count toward the service total only when the thuedo feature is on.
        If setting.chucnang(setting.type_chucnang.thuedo) = True Then
            If dgvchothue.Rows.Count > 0 Then
                For j As Integer = 0 To dgvchothue.Rows.Count - 1
                    tong += dgvchothue.Rows(j).Cells(5).Value
                Next
            End If

        End If

        txtdichvu.Value = tong
    End Sub
    Private Sub set_readonlykho()
        dgvkho.Columns(2).Width = 40
        dgvkho.Columns(7).Width = 40
        dgvkho.Columns(8).Width = 40
        If dgvkho.Rows.Count > 0 Then
            For i = 0 To dgvkho.Rows.Count - 1
                ' A stock row's columns 1 and 7 become editable, and are shaded khaki, only when
                ' cell 4 is 1 or True and permission 53 is granted.
                If ((dgvkho.Rows(i).Cells(4).Value = 1 Or dgvkho.Rows(i).Cells(4).Value = True) And phanquyen2(53)) Then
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
        ' Sorting is turned off, so rows keep the order the other handlers index by.
        For Each column As DataGridViewColumn In dgvkho.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub
    Private Sub txttimkiem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttimkiem.TextChanged
        dgvkho.CurrentCell = Nothing
        If txttimkiem.Text <> "" Then
            If dgvkho.RowCount > 0 Then
                For i = 0 To dgvkho.RowCount - 1
                    ' An exact match on cell 11 shows the row. Under Option Compare Text this
                    ' match ignores case.
                    If dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                        dgvkho.Rows(i).Visible = True

                    ElseIf chuyensangkhongdau(dgvkho.Rows(i).Cells(1).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) Then
                        dgvkho.Rows(i).Visible = True
                    Else
                        dgvkho.Rows(i).Visible = False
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
    ''' <summary>
    ''' The editing control is reused between edits, so the handler is removed before it is added to
    ''' avoid attaching it twice. CType fails if the editor is not a TextBox.
    ''' </summary>
    Private Sub dgvkho_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
        Dim aTextBox As TextBox = CType(e.Control, TextBox)
        aTextBox.MaxLength = 7
        RemoveHandler aTextBox.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
        AddHandler aTextBox.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
    End Sub
    Private Sub txtdgvDiaryEdit_Keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim b As Char = e.KeyChar
        ' Only digits and backspace are allowed through.
        If IsNumeric(b.ToString) Or e.KeyChar = ChrW(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        ' This checks the cell's committed Value, not the text being typed, and moves on with TAB
        ' once that value is two characters long.
        If Len(dgvkho.Rows(dgvkho.CurrentRow.Index).Cells(dgvkho.CurrentCell.ColumnIndex).Value) = 2 Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub dgv_ban_hang_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_ban_hang.CellContentClick
        If e.ColumnIndex = 8 And (e.RowIndex >= 0) Then
            ' One unit is returned unless the setting asks for a quantity. Cancelling the dialog
            ' keeps 1.
            Dim soluong As Integer = 1
            If setting.tralaihangcosoluong = True Then
                Dim f = New frmdoigia
                f.txttenmathang.Text = dgv_ban_hang.CurrentRow.Cells(1).Value.ToString
                f.txtgia.Value = CInt(dgv_ban_hang.CurrentRow.Cells(4).Value)
                f.txttenmathang.ReadOnly = True
                f.txtgia.IsInputReadOnly = True
                f.ShowDialog()
                If f.ok = True Then
                    soluong = CInt(f.txtsoluong.Value)
                End If
                f.Dispose()
            End If
            ' The quantity is floored at 0. For example, 3 minus a return of 5 gives 0.
            dgv_ban_hang.CurrentRow.Cells(2).Value = Math.Max(0.0, CDbl(dgv_ban_hang.CurrentRow.Cells(2).Value) - soluong)
            ' A line with no loaded quantity (cell 6 = 0) is removed, while a loaded line is
            ' hidden so it remains in the grid.
            If dgv_ban_hang.CurrentRow.Cells(2).Value = 0 And dgv_ban_hang.CurrentRow.Cells(6).Value = 0 Then
                dgv_ban_hang.Rows.RemoveAt(e.RowIndex)
            ElseIf dgv_ban_hang.CurrentRow.Cells(2).Value = 0 Then
                dgv_ban_hang.Rows(e.RowIndex).Visible = False
            End If
            tong_tien()
        End If
    End Sub
    Private Sub dgv_ban_hang_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_ban_hang.CellValueChanged
        If Not run Then Exit Sub
        If e.ColumnIndex = 2 Then
            If setting.chophepbanam = False Then
                ' The added amount, cell 2 minus cell 6, must not exceed the stock in cell 9. With
                ' 2 loaded, 5 in stock and 10 entered, 8 > 5, so the quantity is set to 7. That
                ' assignment fires this handler again, and the second pass passes the check.
                If dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value - dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value > dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value Then
                    Cac_ham_dung_chung.thongbao("Không đủ mặt hàng " + dgv_ban_hang.Rows(e.RowIndex).Cells(1).Value.ToString + " trong kho")
                    dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value = dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value + dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value
                End If
            End If
            Try
                If phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) = False Then
                    ' Without this permission, the quantity cannot drop below the loaded quantity.
                    If dgv_ban_hang.CurrentRow.Cells(2).Value < dgv_ban_hang.CurrentRow.Cells(6).Value Then dgv_ban_hang.CurrentRow.Cells(2).Value = dgv_ban_hang.CurrentRow.Cells(6).Value
                End If
                ' The line amount is quantity times unit price. A conversion error leaves the old
                ' amount in place.
                dgv_ban_hang.CurrentRow.Cells(5).Value = CDbl(dgv_ban_hang.CurrentRow.Cells(2).Value.ToString) * CDbl(dgv_ban_hang.CurrentRow.Cells(4).Value.ToString)
            Catch ex As Exception
            End Try
            tong_tien()
        End If
    End Sub
End Class
