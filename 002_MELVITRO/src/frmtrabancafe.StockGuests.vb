' Saves a table's order from the sales grid into stock batches, lets the user pick customers and
' edit the note, and finishes with the save-and-exit button. btnluuvathoat_Click drives the save:
' it checks the table status and the note rule, then calls luukho. luukho writes a sale batch, can
' write an automatic processing batch that uses up recipe ingredients, and then writes the sale
' lines, after which the rental record is updated and may be printed. The ghichuchange flag links
' the note box and the save: the first typed character clears the old text from the box, and the
' save puts the old note back in front. Grid columns are read by index: column 2 minus column 6 is
' the quantity to save, column 4 is the price and column 11 is the unit cost.
Option Compare Text
Imports Raltavik

Partial Public Class frmtrabancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs only when at least one row has quantity to save. The processing step runs before the
    ''' sale lines are written, so that any cost it recalculates into column 11 is the cost stored
    ''' on the sale lines.
    ''' </summary>
    Private Sub luukho()
        If luukq() Then
            Dim tonggiacon As Integer = 0
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                ' Total of (column 2 - column 6) * price over all rows; e.g. rows (3-1)*20000 and
                ' (1-0)*15000 give 55000.
                tonggiacon += (dgv_ban_hang.Rows(i).Cells(2).Value - ((dgv_ban_hang.Rows(i).Cells(6).Value))) * (dgv_ban_hang.Rows(i).Cells(4).Value)
            Next
            ' Sale batch header of type 2, linked to the current rental and room; its malohang
            ' becomes the parent of every sale line inserted below.
            Dim hd As New lohang(0, thuephog.mathuephong, 0, tonggiacon, "Bán hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 2, thuephog.maphong)
            hd.Insert()
            nhatky.Insert(asset.taikhoan.taikhoan, "Cập nhật dịch vụ " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, thuephog.mathuephong, -1)
            If setting.tudongchebien Then
                For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                    ' The outer loop only finds the first row that qualifies for processing; the
                    ' inner loop then handles every qualifying row, and Exit For stops any repeat.
                    If kiemtrachebien(dgv_ban_hang.Rows(i).Cells(2).Value - ((dgv_ban_hang.Rows(i).Cells(6).Value)) - strtodouble(dgv_ban_hang.Rows(i).Cells(9).Value.ToString())) And (Not strtoint(dgv_ban_hang.Rows(i).Cells(10).Value) = 0 Or dgv_ban_hang.Rows(i).Cells(10).Value) Then
                        ' Processing batch of type 3. It is inserted only when a product actually
                        ' has recipe rows, so products without recipes never create an empty
                        ' header.
                        Dim CBC As New lohang(0, hd.mathuephong, 0, 0, "Chế biến tự động", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 3, phong.maphong)
                        For ii As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                            If kiemtrachebien(dgv_ban_hang.Rows(ii).Cells(2).Value - ((dgv_ban_hang.Rows(ii).Cells(6).Value)) - strtodouble(dgv_ban_hang.Rows(ii).Cells(9).Value.ToString())) And (Not strtoint(dgv_ban_hang.Rows(ii).Cells(10).Value) = 0 Or dgv_ban_hang.Rows(ii).Cells(10).Value) Then

                                Dim masp As Object = dgv_ban_hang.Rows(ii).Cells(0).Value
                                ' Recipe rows for the product: ingredient id, quantity per unit,
                                ' name, unit and ingredient cost; rows with zero quantity are left
                                ' out.
                                Dim tbcb As DataTable = filltb("select manguyenlieu, soluong, ten_dich_vu, don_vi, giavon  from chebien inner join dich_vu on chebien.manguyenlieu = dich_vu.ma_dich_vu where masanpham = " & CInt(masp) & " and soluong <> 0")
                                If tbcb.Rows.Count > 0 Then
                                    ' Processed quantity also subtracts column 9, so for example 5
                                    ' ordered, 1 already saved and 2 in column 9 gives 2.
                                    Dim soluongbanra As Integer = dgv_ban_hang.Rows(ii).Cells(2).Value - ((dgv_ban_hang.Rows(ii).Cells(6).Value)) - strtodouble(dgv_ban_hang.Rows(ii).Cells(9).Value.ToString())

                                    Dim tendv As Object = dgv_ban_hang.Rows(ii).Cells(1).Value
                                    Dim dv As Object = dgv_ban_hang.Rows(ii).Cells(3).Value
                                    Dim gia As Object = dgv_ban_hang.Rows(ii).Cells(4).Value
                                    Dim sol As Object = dgv_ban_hang.Rows(ii).Cells(7).Value
                                    Dim gvsp As Integer = 0
                                    ' malohang stays 0 until the first Insert, so several products
                                    ' share a single processing header.
                                    If CBC.malohang = 0 Then
                                        CBC.Insert()
                                    End If
                                    For i1 As Integer = 0 To tbcb.Rows.Count - 1
                                        ' Ingredient removal line (direction -1): per-unit
                                        ' quantity times the processed amount.
                                        Dim ct As New chitietlohang(tbcb.Rows(i1)(0), tbcb.Rows(i1)(1) * soluongbanra, 0, CBC.malohang, 0, sol, 0, tbcb.Rows(i1)(2), tbcb.Rows(i1)(3), sol, -1, tbcb.Rows(i1)(4))
                                        ct.Insert()
                                        ' gvsp builds up the cost of one unit of product: the sum
                                        ' of ingredient quantity times ingredient cost.
                                        If setting.tudongtinhgiavongsp Then gvsp += (tbcb.Rows(i1)(1) * tbcb.Rows(i1)(4))
                                    Next
                                    If setting.tudongtinhgiavongsp Then
                                        ' Current stock of the product itself, taken as the sum of
                                        ' so_luong * heso over all its batch lines, together with
                                        ' its stored cost.
                                        Dim dt As DataTable = filltb("Select dich_vu.ma_dich_vu, sum(so_luong * heso) as [tonkho], dich_vu.giavon from (( chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang where dich_vu.ma_dich_vu = " & CInt(masp) & " group by dich_vu.ma_dich_vu, dich_vu.giavon ")
                                        If dt.Rows.Count > 0 Then
                                            ' Weighted average cost: stock 10 at 5000 plus 2 new
                                            ' units at gvsp 6000 gives (50000+12000)/12 ≈ 5166.67,
                                            ' which the grid cell rounds to 5167. A zero total is
                                            ' skipped so there is no division by zero.
                                            If dt.Rows(0)(1) + soluongbanra <> 0 Then
                                                dichvu.Updategiavon(masp, (dt.Rows(0)(1) * dt.Rows(0)(2) + gvsp * soluongbanra) / (dt.Rows(0)(1) + soluongbanra))
                                                dgv_ban_hang.Rows(ii).Cells(11).Value = CInt((dt.Rows(0)(1) * dt.Rows(0)(2) + gvsp * soluongbanra) / (dt.Rows(0)(1) + soluongbanra))
                                            End If
                                        Else
                                            ' With no stock history, the recipe cost becomes the
                                            ' product's cost.
                                            dichvu.Updategiavon(masp, gvsp)
                                            dgv_ban_hang.Rows(ii).Cells(11).Value = gvsp
                                        End If
                                    End If


                                    ' Input line (direction 1) that adds the processed product to
                                    ' stock at unit cost gvsp, balancing the ingredient removals
                                    ' above.
                                    Dim ctnhap As New chitietlohang(masp, soluongbanra, 0, CBC.malohang, 0, 0, sol, tendv, dv, sol, 1, gvsp)
                                    ctnhap.Insert()
                                End If
                            End If
                        Next

                        Exit For
                    End If
                Next

            End If
            ' Sale lines go into the sale batch for every row with unsaved quantity, with
            ' direction -1 and the column 11 cost.
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                    Dim ma As Object = dgv_ban_hang.Rows(i).Cells(0).Value

                    Dim ctban As New chitietlohang(ma, (dgv_ban_hang.Rows(i).Cells(2).Value - ((dgv_ban_hang.Rows(i).Cells(6).Value))), dgv_ban_hang.Rows(i).Cells(4).Value, hd.malohang, 0, dgv_ban_hang.Rows(i).Cells(7).Value, 0, dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(3).Value, dgv_ban_hang.Rows(i).Cells(7).Value, -1, dgv_ban_hang.Rows(i).Cells(11).Value)
                    ctban.Insert()
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Returns False on an empty grid or when every row has column 2 equal to column 6.
    ''' </summary>
    Private Function luukq() As Boolean
        luukq = False
        If dgv_ban_hang.Rows.Count > 0 Then

            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                    Return True

                End If
            Next
        End If

    End Function

    Private Sub btnaddkhach_Click(sender As Object, e As EventArgs) Handles btnaddkhach.Click
        Dim f As New frmkhach
        f.khachhang = True
        f.chonkhach = True
        f.ShowDialog()
        If f.OK Then
            hoten.DataSource = khach.fillconbobox("")
            hoten.ValueMember = "makhach"
            hoten.DisplayMember = "hoten"
            Dim k As New khach(CInt(f.dgvdskhach.CurrentRow.Cells(2).Value))
            f.Dispose()
            Dim index As Integer = -1
            ' The last grid row is the new-row placeholder, so the search stops at Rows.Count - 2.
            If dgvkhach.Rows.Count > 1 Then
                For i As Integer = 0 To dgvkhach.Rows.Count - 2
                    If k.makhach = strtoint(Convert.ToString(dgvkhach.Rows(i).Cells(1).Value)) Then
                        index = i
                        Exit For
                    End If
                Next
            End If

            ' A new customer row lands just above the placeholder at Rows.Count - 2; an existing
            ' one is shown again and selected, so no duplicate row is added.
            If index = -1 Then
                dgvkhach.Rows.Add("", k.makhach, k.cmnd, k.dienthoai, k.diachi, 0, 0, 0)

                dgvkhach.ClearSelection()

                dgvkhach.Rows(dgvkhach.Rows.Count - 2).Cells(1).Selected = True
                dgvkhach.CurrentCell = dgvkhach.Rows(dgvkhach.Rows.Count - 2).Cells(1)
            Else
                dgvkhach.Rows(index).Visible = True
                dgvkhach.ClearSelection()
                dgvkhach.Rows(index).Cells(1).Selected = True
                dgvkhach.CurrentCell = dgvkhach.Rows(index).Cells(1)
            End If

        Else
            f.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the group checkout for the same booking; if the dialog made a change, this form closes
    ''' because its data no longer holds.
    ''' </summary>
    Private Sub btntranhom_Click(sender As Object, e As EventArgs)
        Dim f As New frmtradoan
        f.madatphong = thuephog.madatphong
        f.ShowDialog()
        If f.thaydoi Then

            Me.Close()

        End If
        f.Dispose()
    End Sub

    Private Sub txtghichu_TextChanged(sender As Object, e As EventArgs) Handles txtghichu.TextChanged
        ' On the first typed change only, the box keeps just the character before the caret.
        ' Setting the flag first stops the Text assignment from running this code again.
        If Not ghichuchange And txtghichu.Focused Then
            ghichuchange = True
            If txtghichu.Text.Length > 0 Then
                ' For example, "abc" with "x" typed at the end has SelectionStart 4, so
                ' Substring(3,1) leaves "x".
                txtghichu.Text = txtghichu.Text.Substring(Math.Max(txtghichu.SelectionStart - 1, 0), 1)
                txtghichu.SelectionLength = 0
                txtghichu.SelectionStart = txtghichu.Text.Length
            Else
                txtghichu.Text = ""

            End If

        End If
    End Sub

    Private Sub dgvkhach_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhach.CellDoubleClick
        ' Skips the header, the first two columns and the new-row placeholder.
        If e.RowIndex >= 0 And e.ColumnIndex > 1 And e.RowIndex < dgvkhach.Rows.Count - 1 Then

            Dim makhach As Integer = 0

            ' Column 6 wins when it is positive. Otherwise the clicked text counts only if it
            ' equals strtoint's result turned back into a string.
            If dgvkhach.Rows(e.RowIndex).Cells(6).Value > 0 Then
                makhach = dgvkhach.Rows(e.RowIndex).Cells(6).Value
            Else
                Dim tk As String = dgvkhach.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                Select Case tk
                    Case strtoint(tk).ToString
                        makhach = CInt(tk)

                End Select
            End If

            If khach.kiemtra(makhach) Then
                Dim f As New frmchitietkhach
                f.makhach = CInt(dgvkhach.Rows(e.RowIndex).Cells(1).Value.ToString)
                f.ShowDialog()
                f.Dispose()
            End If
        End If
    End Sub

    Private Sub btntratheonhom_Click(sender As Object, e As EventArgs) Handles btntratheonhom.Click
        Dim f As New frmtradoan
        f.madatphong = thuephog.madatphong
        f.ShowDialog()
        If f.thaydoi Then
            Me.Close()

        End If
        f.Dispose()
    End Sub

    Private Sub btnluuvathoat_Click(sender As Object, e As EventArgs) Handles btnluuvathoat.Click
        tb.Text = ""
        ' If the table's status is no longer 1, the form closes without saving anything.
        If Not phong.gettrangthai = 1 Then
            thongbao("Bàn đã thay đổi trạng thái")
            Me.Close()
        Else
            ' When the setting is on and discount or surcharge changed, at least 10 newly typed
            ' note characters are required; the old note does not count.
            If setting.kiemtraghichu And (txtgiamtru.Value <> thuephog.giamtru Or txtphuthu.Value <> thuephog.phuthu) And (ghichuchange = False Or (ghichuchange And txtghichu.Text.Length < 10)) Then
                tb.Text = dich("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
                txtghichu.Focus()
            Else

                luukho()
                ' The box holds only new text since the first keystroke, so the old note is put
                ' back in front before saving.
                If ghichuchange Then txtghichu.Text = thuephog.ghichu & txtghichu.Text
                If ghichuchange Then thuephog.ghichu = txtghichu.Text
                thuephog.giamtru = txtgiamtru.Value
                thuephog.phuthu = txtphuthu.Value
                ' luukhach stores the grid's customers for this rental and returns the customer id
                ' saved on the record.
                thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong)
                thuephog.Update()
                If ckbinchitiet.Checked Then
                    Dim f As New frminorder
                    f.tp = thuephog
                    f.p = phong
                    f.lp = lp
                    f.ShowDialog()
                    f.Dispose()
                End If

                Me.Close()
            End If
        End If


    End Sub

End Class
