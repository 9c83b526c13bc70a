' Event handlers for a room form cover the sales grid, the rental grid, the guest grid, the note
' box and the tab strip. A click on the stock grid's button column sends the item to the rental
' grid or to the sales grid, depending on the strip tab whose text equals dich("Cho thuê"). Sales
' lines are merged by code, name, price and warehouse through dgv_find_str. A quantity change
' recomputes the line amount, and that change in turn calls tong_tien. Option Compare Text makes
' the = comparisons on strings here, such as unit names and tab texts, ignore case.
Option Compare Text
Partial Public Class frmphongao
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub dgv_ban_hang_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_ban_hang.CellValueChanged
        ' Column 2 holds the quantity and column 4 the unit price. The handler works on CurrentRow
        ' rather than e.RowIndex, so callers must make the edited row current before changing its
        ' quantity. Any conversion error is swallowed.
        If e.ColumnIndex = 2 Then
            Try
                If Not phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) Then
                    ' Without that permission, the quantity cannot drop below column 6, which new
                    ' lines set to 0. Writing the cell re-enters this handler for column 2.
                    If dgv_ban_hang.CurrentRow.Cells(2).Value < dgv_ban_hang.CurrentRow.Cells(6).Value Then dgv_ban_hang.CurrentRow.Cells(2).Value = dgv_ban_hang.CurrentRow.Cells(6).Value
                End If
                ' Writing the amount raises this event again for column 5, which is what refreshes
                ' the totals.
                dgv_ban_hang.CurrentRow.Cells(5).Value = CDbl(dgv_ban_hang.CurrentRow.Cells(2).Value.ToString) * CDbl(dgv_ban_hang.CurrentRow.Cells(4).Value.ToString)
            Catch ex As Exception
            End Try
        End If

        If e.ColumnIndex = 5 Then tong_tien()

    End Sub


    Private Sub btnaddkhach_Click(sender As Object, e As EventArgs) Handles btnaddkhach.Click
        Dim frm As New frmkhach
        frm.khachhang = True
        frm.chonkhach = True
        frm.ShowDialog()
        If frm.OK Then
            hoten.DataSource = khach.fillconbobox("")
            hoten.ValueMember = "makhach"
            hoten.DisplayMember = "hoten"
            ' The customer code is read from cell 2 of the picker's current row before the picker
            ' is disposed.
            Dim k As New khach(CInt(frm.dgvdskhach.CurrentRow.Cells(2).Value))


            frm.Dispose()

            Dim find = -1
            ' The last grid row is the empty new row, so the scan stops at Count - 2. Only codes
            ' that pass khach.kiemtra are compared.
            If dgvkhach.Rows.Count > 1 Then
                For i As Integer = 0 To dgvkhach.Rows.Count - 2
                    Dim makh As Integer = strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)
                    If khach.kiemtra(makh) Then
                        If k.makhach = makh Then
                            find = i
                            Exit For
                        End If
                    End If
                Next
            End If

            ' A customer already in the grid is selected rather than added twice. A new row sits
            ' just above the empty new row, at Count - 2.
            If find = -1 Then
                dgvkhach.Rows.Add("", k.makhach, k.cmnd, k.dienthoai, k.diachi)
                dgvkhach.ClearSelection()
                dgvkhach.Rows(dgvkhach.Rows.Count - 2).Cells(1).Selected = True
                dgvkhach.CurrentCell = dgvkhach.Rows(dgvkhach.Rows.Count - 2).Cells(1)
            Else
                dgvkhach.ClearSelection()
                dgvkhach.Rows(find).Cells(1).Selected = True
                dgvkhach.CurrentCell = dgvkhach.Rows(find).Cells(1)
            End If
        End If
    End Sub

    Private Sub btntranhom_Click(sender As Object, e As EventArgs)
        Dim frm As New frmtradoan
        frm.madatphong = madatphong

        frm.ShowDialog()
        ' This form closes only when the dialog reports a change.
        If frm.thaydoi Then Me.Close()
        frm.Dispose()
    End Sub

    Private Sub txtghichu_TextChanged(sender As Object, e As EventArgs) Handles txtghichu.TextChanged
        ' On the first keyboard edit, the loaded note is replaced by the typed character. The
        ' flag is set before Text is assigned, so the re-entrant TextChanged does nothing. Loads
        ' done in code do not trigger this because the box is not focused.
        If Not ghichuchange And txtghichu.Focused Then
            ghichuchange = True
            If txtghichu.Text.Length > 0 Then
                ' The kept character is the one just before the caret, which is the one just
                ' typed. For example, typing "x" at the end of "abc" gives "abcx" with
                ' SelectionStart 4, and Substring(3, 1) keeps "x".
                txtghichu.Text = txtghichu.Text.Substring(Math.Max(txtghichu.SelectionStart - 1, 0), 1)
                txtghichu.SelectionLength = 0
                txtghichu.SelectionStart = txtghichu.Text.Length

            Else
                txtghichu.Text = ""

            End If


        End If
    End Sub

    Private Sub dgvkhach_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhach.CellDoubleClick
        ' Header cells, the first two columns and the empty new row are ignored.
        If e.RowIndex >= 0 And e.ColumnIndex > 1 And e.RowIndex < dgvkhach.Rows.Count - 1 Then
            Dim makk = strtoint(dgvkhach.CurrentRow.Cells(1).Value.ToString)
            If khach.kiemtra(makk) Then
                Dim k = New frmchitietkhach
                k.makhach = dgvkhach.Rows(e.RowIndex).Cells(1).Value.ToString
                k.ShowDialog()
                k.Dispose()
            End If
        End If

    End Sub

    Private Sub btntratheonhom_Click(sender As Object, e As EventArgs) Handles btntranhomphong.Click
        ' This form is closed before the group dialog opens, so the dialog is shown whatever its
        ' outcome.
        Me.Close()
        Dim frm = New frmtradoan
        frm.madatphong = madatphong


        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub txtdattruoc_DoubleClick(sender As Object, e As EventArgs) Handles txtdattruoc.DoubleClick
        ' The details dialog opens only when the prepaid amount is non-zero. It is preset to its
        ' first filter and to the rental code.
        If txtdattruoc.Value <> 0 Then
            Dim frm As New frmchitiet
            frm.cbb_chon.SelectedIndex = 0
            frm.txtvalue.Text = txtmathuephong.Text
            frm.ShowDialog()
            frm.Dispose()
        End If

    End Sub

    Private Sub dgvkho_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkho.CellContentClick
        tb.Text = ""

        If e.ColumnIndex = 12 And e.RowIndex >= 0 Then
            Dim hd As Boolean = SuperTabStrip1.SelectedTab.Text = dich("Cho thuê")
            If hd Then

                ' The rental price is looked up with the same moment as both start and end.
                Dim giathue As Integer = giachothue(dgvkho.CurrentRow.Cells(0).Value, frmMAIN.ngaygio, frmMAIN.ngaygio)
                Dim sl As Integer = 1
                Dim serial = dgvkho.CurrentRow.Cells(7).Value
                ' For units "Lần", "Giờ" or "Ngày" with a non-zero column 7, the quantity is the
                ' rental price divided by that value. The result is rounded when stored in an
                ' Integer; for example, 60000 / 20000 gives 3.
                If (dgvkho.CurrentRow.Cells(3).Value.ToString = "Lần" Or dgvkho.CurrentRow.Cells(3).Value.ToString = "Giờ" Or dgvkho.CurrentRow.Cells(3).Value.ToString = "Ngày") And dgvkho.CurrentRow.Cells(7).Value <> 0 Then
                    sl = giathue / serial
                End If

                dgvchothue.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, dgvkho.CurrentRow.Cells(1).Value, sl, serial, dgvkho.CurrentRow.Cells(3).Value, giathue, frmMAIN.ngaygio, frmMAIN.ngaygio, "Hủy", "Chưa cho thuê", 0, "", True, cbloaikho.SelectedValue, dgvkho.CurrentRow.Cells(9).Value, dgvkho.CurrentRow.Cells(10).Value)

            Else
                ' Items flagged in column 4, as 1 or True, open a price dialog if permission 53 is
                ' granted. The dialog lets the user change the name, price and quantity before the
                ' line is added.
                If (dgvkho.Rows(e.RowIndex).Cells(4).Value = 1 Or dgvkho.Rows(e.RowIndex).Cells(4).Value = True) And phanquyen2(53) Then
                    Dim k = New frmdoigia
                    k.txttenmathang.Text = dgvkho.Rows(e.RowIndex).Cells(1).Value
                    k.txtgia.Value = dgvkho.Rows(e.RowIndex).Cells(7).Value
                    k.ShowDialog()
                    If k.ok Then
                        ' The edited name and price are part of the match key, so a changed price
                        ' starts a separate line.
                        Dim tim = dgv_find_str(dgvkho.CurrentRow.Cells(0).Value.ToString, k.txttenmathang.Text, k.txtgia.Value, cbloaikho.SelectedValue)
                        If tim = -1 Then
                            dgv_ban_hang.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, k.txttenmathang.Text, k.txtsoluong.Value, dgvkho.CurrentRow.Cells(3).Value, k.txtgia.Value, k.txtgia.Value * k.txtsoluong.Value, 0, cbloaikho.SelectedValue, "", dgvkho.CurrentRow.Cells(2).Value, dgvkho.CurrentRow.Cells(8).Value, dgvkho.CurrentRow.Cells(9).Value)
                            dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Selected = True
                            dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(3)
                        Else
                            ' The row is shown before it becomes current, because a hidden row
                            ' cannot hold the current cell. It becomes current before the quantity
                            ' changes, because the quantity handler acts on CurrentRow.
                            dgv_ban_hang.Rows(tim).Visible = True
                            dgv_ban_hang.Rows(tim).Selected = True
                            dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(tim).Cells(3)
                            dgv_ban_hang.Rows(tim).Cells(2).Value += k.txtsoluong.Value
                            dgv_ban_hang.Rows(tim).Cells(9).Value = dgvkho.CurrentRow.Cells(2).Value
                            dgv_ban_hang.Rows(tim).Cells(10).Value = dgvkho.CurrentRow.Cells(8).Value
                        End If


                    End If
                    k.Dispose()
                Else
                    ' Without the dialog, one unit is added at the stock grid's price from column
                    ' 7. The amount starts equal to that price.
                    Dim tim = dgv_find_str(dgvkho.CurrentRow.Cells(0).Value.ToString, dgvkho.CurrentRow.Cells(1).Value.ToString, dgvkho.CurrentRow.Cells(7).Value.ToString, cbloaikho.SelectedValue)
                    If tim = -1 Then
                        dgv_ban_hang.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, dgvkho.CurrentRow.Cells(1).Value, 1, dgvkho.CurrentRow.Cells(3).Value, dgvkho.CurrentRow.Cells(7).Value, dgvkho.CurrentRow.Cells(7).Value, 0, cbloaikho.SelectedValue, "", dgvkho.CurrentRow.Cells(2).Value, dgvkho.CurrentRow.Cells(8).Value, dgvkho.CurrentRow.Cells(9).Value)
                        dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Selected = True
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(3)
                    Else
                        dgv_ban_hang.Rows(tim).Visible = True
                        dgv_ban_hang.Rows(tim).Selected = True
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(tim).Cells(3)
                        dgv_ban_hang.Rows(tim).Cells(2).Value += 1
                        dgv_ban_hang.Rows(tim).Cells(9).Value = dgvkho.CurrentRow.Cells(2).Value
                        dgv_ban_hang.Rows(tim).Cells(10).Value = dgvkho.CurrentRow.Cells(8).Value
                    End If
                End If
            End If

            ' Totals are recomputed after every path, including rental additions.
            tong_tien()
        End If
    End Sub

    Private Function dgv_find_str(ByVal ma_dich_vu As String, ByVal tendichvu As String, ByVal don_gia As String, ByVal makho As String) As Integer
        ' The loop does not stop at a match, so the last matching row wins; -1 means no match.
        ' String.Equals compares exactly and case-sensitively, unaffected by Option Compare Text,
        ' and numbers are compared by their ToString form.
        Dim str As Integer = -1
        For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
            If dgv_ban_hang.Rows(i).Cells(0).Value.ToString.Equals(ma_dich_vu) And dgv_ban_hang.Rows(i).Cells(1).Value.ToString.Equals(tendichvu) And dgv_ban_hang.Rows(i).Cells(4).Value.ToString.Equals(don_gia) And dgv_ban_hang.Rows(i).Cells(7).Value.ToString.Equals(makho) Then
                str = i
            End If
        Next
        Return str
    End Function

    Private Sub SuperTabStrip1_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabStrip1.SelectedTabChanged
        ' Nothing happens until the run flag is set. After that, the warehouse list is reloaded
        ' and the content tab follows the strip tab's translated text.
        If run Then
            cbloaikho_SelectedIndexChanged(sender, e)

            If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
                SuperTabControl1.SelectedTab = tabchothue

            Else
                SuperTabControl1.SelectedTab = tabdichvu


            End If
        End If
    End Sub
End Class
