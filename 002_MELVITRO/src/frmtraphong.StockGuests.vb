' Saves a room rental's goods grid into stock lots and finishes editing the rental, and adds
' handlers for adding, viewing and group-processing guests. The save path runs
' btnluuvathoat_Click, then luukho, then luuchothue, then thuephog.Update. luukho asks luukq
' whether any grid row has column 2 different from column 6. If so, it writes one sales lot with a
' detail per changed row, plus at most one auto-processing lot that consumes recipe ingredients
' and may recompute product cost. The ghichuchange flag, set by the note box handler, decides how
' the note is saved. Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text
Imports Raltavik
Imports DevComponents.Editors
Partial Public Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Lots are written only when luukq reports a changed row, but luuchothue runs in every case,
    ''' so callers need not call it separately.
    ''' </summary>
    Private Sub luukho()
        If luukq() Then
            ' sl sums (column 2 − column 6) × column 4 over all rows, so unchanged rows add
            ' nothing. For example, rows (5−2)×1000 and (1−1)×3000 give 3000. Being Integer, it
            ' takes a rounded result.
            Dim sl As Integer = 0
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                sl += (dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value) * dgv_ban_hang.Rows(i).Cells(4).Value
            Next
            ' This lot is inserted first because the final loop links every sales detail to
            ' lh.malohang, and the processing lot reuses lh.mathuephong.
            Dim lh As New lohang(0, thuephog.mathuephong, 0, sl, "Bán hàng", dtp2.Value, asset.taikhoan.taikhoan, 0, 0, 2, thuephog.maphong)
            lh.Insert()
            nhatky.Insert(asset.taikhoan.taikhoan, "Cập nhật dịch vụ " & phong.tenphong, dtp2.Value, phong.maphong, thuephog.mathuephong, -1)
            ' The outer loop only finds the first qualifying row. The inner loop then handles
            ' every qualifying row, and Exit For ends the outer loop, so one save creates at most
            ' one processing lot.
            If setting.tudongchebien Then
                For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                    ' A row qualifies when kiemtrachebien accepts its net quantity (column 2 −
                    ' column 6 − column 9) and column 10 is nonzero or true.
                    If Cac_ham_dung_chung.kiemtrachebien(dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(i).Cells(9).Value.ToString)) And (strtoint(dgv_ban_hang.Rows(i).Cells(10).Value) <> 0 Or dgv_ban_hang.Rows(i).Cells(10).Value) Then
                        ' chebien is only built here. It is inserted later and only when some
                        ' product actually has recipe rows, so no empty processing lot is stored.
                        Dim chebien As New lohang(0, lh.mathuephong, 0, 0, "Chế biến tự động", dtp2.Value, asset.taikhoan.taikhoan, 0, 0, 3, thuephog.maphong)
                        For j As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                            If Cac_ham_dung_chung.kiemtrachebien(dgv_ban_hang.Rows(j).Cells(2).Value - dgv_ban_hang.Rows(j).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(j).Cells(9).Value.ToString)) And (strtoint(dgv_ban_hang.Rows(j).Cells(10).Value) <> 0 Or dgv_ban_hang.Rows(j).Cells(10).Value) Then
                                Dim masanpham = dgv_ban_hang.Rows(j).Cells(0).Value
                                ' Recipe rows with zero quantity are excluded. The product code
                                ' passes through CInt, so only an integer reaches the SQL text.
                                Dim chebiennguyenlieu = db.filltb("select manguyenlieu, soluong, ten_dich_vu, don_vi, giavon  from chebien inner join dich_vu on chebien.manguyenlieu = dich_vu.ma_dich_vu where masanpham = " & CInt(masanpham).ToString & " and soluong <> 0")
                                If chebiennguyenlieu.Rows.Count > 0 Then
                                    ' Declared Integer, so a fractional net quantity is rounded.
                                    Dim soluongdoi As Integer = dgv_ban_hang.Rows(j).Cells(2).Value - dgv_ban_hang.Rows(j).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(j).Cells(9).Value.ToString)
                                    Dim tendichvu = dgv_ban_hang.Rows(j).Cells(1).Value
                                    Dim dvt = dgv_ban_hang.Rows(j).Cells(3).Value
                                    Dim giavon = dgv_ban_hang.Rows(j).Cells(4).Value
                                    Dim giavongiaodoi = dgv_ban_hang.Rows(j).Cells(7).Value
                                    Dim tongtiennguyenlieu As Integer = 0
                                    If chebien.malohang = 0 Then chebien.Insert()
                                    For k As Integer = 0 To chebiennguyenlieu.Rows.Count - 1
                                        ' Each ingredient line's quantity is recipe quantity ×
                                        ' soluongdoi, e.g. 0.5 per unit × 4 = 2. It is entered
                                        ' with direction -1, against 1 for the product line below.
                                        Dim ctlhnl As New chitietlohang(chebiennguyenlieu.Rows(k).Item(0), chebiennguyenlieu.Rows(k).Item(1) * soluongdoi, 0, chebien.malohang, 0, giavongiaodoi, 0, chebiennguyenlieu.Rows(k).Item(2), chebiennguyenlieu.Rows(k).Item(3), giavongiaodoi, -1, chebiennguyenlieu.Rows(k).Item(4))
                                        ctlhnl.Insert()
                                        ' This accumulates ingredient cost for one unit of product
                                        ' (recipe quantity × ingredient giavon). Because the total
                                        ' is Integer, it is rounded on each addition.
                                        If setting.tudongtinhgiavongsp Then tongtiennguyenlieu += chebiennguyenlieu.Rows(k).Item(1) * chebiennguyenlieu.Rows(k).Item(4)
                                    Next
                                    If setting.tudongtinhgiavongsp Then   'tu dong cap nhat gia von
                                        ' Current stock is the sum of so_luong × heso over all lot
                                        ' details of this product, returned together with its
                                        ' current giavon.
                                        Dim dsdvuhienco As DataTable = db.filltb("Select dich_vu.ma_dich_vu, sum(so_luong * heso) as [tonkho], dich_vu.giavon from (( chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang where dich_vu.ma_dich_vu = " & CInt(masanpham).ToString & " group by dich_vu.ma_dich_vu, dich_vu.giavon ")
                                        If dsdvuhienco.Rows.Count > 0 Then
                                            ' The new cost is a weighted average. For stock 10 at
                                            ' 5000, unit ingredient cost 6000 and soluongdoi 2, it
                                            ' is (50000 + 12000) / 12 = 5166.67, which becomes
                                            ' 5167. When stock + soluongdoi is 0, nothing is
                                            ' updated and column 11 keeps its old value.
                                            If dsdvuhienco.Rows(0)(1) + soluongdoi <> 0 Then
                                                dichvu.Updategiavon(masanpham, Convert.ToInt32((dsdvuhienco.Rows(0)(1) * dsdvuhienco.Rows(0)(2) + tongtiennguyenlieu * soluongdoi) / (dsdvuhienco.Rows(0)(1) + soluongdoi)))
                                                ' Column 11 is written so the final loop passes this
                                                ' value as the sales detail's last argument.
                                                dgv_ban_hang.Rows(j).Cells(11).Value = Convert.ToInt32((dsdvuhienco.Rows(0)(1) * dsdvuhienco.Rows(0)(2) + tongtiennguyenlieu * soluongdoi) / (dsdvuhienco.Rows(0)(1) + soluongdoi))
                                            End If
                                        Else
                                            ' With no stock rows, the unit ingredient cost is used
                                            ' directly.
                                            dichvu.Updategiavon(masanpham, tongtiennguyenlieu)
                                            dgv_ban_hang.Rows(j).Cells(11).Value = tongtiennguyenlieu
                                        End If
                                    End If
                                    ' The product enters the processing lot with direction 1 and
                                    ' tongtiennguyenlieu as its last argument, which is 0 when
                                    ' auto costing is off.
                                    Dim chuyendoichebien As New chitietlohang(masanpham, soluongdoi, 0, chebien.malohang, 0, 0, giavongiaodoi, tendichvu, dvt, giavongiaodoi, 1, tongtiennguyenlieu)
                                    chuyendoichebien.Insert()
                                End If
                            End If
                        Next
                        Exit For 'dung lai khi moi tao 1 lo
                    End If
                Next
            End If
            ' Sales details skip rows where columns 2 and 6 are equal. Their quantity does not
            ' subtract column 9, unlike the processing step.
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                    Dim masanpham = dgv_ban_hang.Rows(i).Cells(0).Value
                    Dim tendichvu = dgv_ban_hang.Rows(i).Cells(1).Value
                    Dim soluong = dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value
                    Dim dvt = dgv_ban_hang.Rows(i).Cells(3).Value
                    Dim giavon = dgv_ban_hang.Rows(i).Cells(4).Value
                    Dim giavongiaodoi = dgv_ban_hang.Rows(i).Cells(7).Value
                    ' Column 11 may have been set by the cost step above.
                    Dim note = dgv_ban_hang.Rows(i).Cells(11).Value
                    Dim ctlh As New chitietlohang(masanpham, soluong, giavon, lh.malohang, 0, giavongiaodoi, 0, tendichvu, dvt, giavongiaodoi, -1, note)
                    ctlh.Insert()
                End If
            Next
        End If
        ' This runs even when no row changed.
        luuchothue()
    End Sub
    Private Sub btnaddkhach_Click(sender As Object, e As EventArgs) Handles btnaddkhach.Click
        Dim fk As New frmkhach
        fk.khachhang = True
        fk.chonkhach = True
        fk.ShowDialog()
        If fk.OK Then
            hoten.DataSource = khach.fillconbobox("")
            hoten.ValueMember = "makhach"
            hoten.DisplayMember = "hoten"
            Dim k As New khach(fk.dgvdskhach.CurrentRow.Cells(2).Value)
            fk.Dispose()
            Dim index = -1
            ' The grid's last row is the new-row placeholder, so the search stops at Count − 2,
            ' and a grid holding only the placeholder is skipped.
            If dgvkhach.Rows.Count > 1 Then
                For i As Integer = 0 To dgvkhach.Rows.Count - 2
                    If k.makhach = strtoint(Convert.ToString(dgvkhach.Rows(i).Cells(1).Value)) Then
                        index = i
                        ' Leaves the search at the first row whose column 1 matches the chosen
                        ' customer.
                        GoTo ketthuc
                    End If
                Next
            End If
ketthuc:
            If index = -1 Then
                ' Rows.Add inserts before the placeholder, so the new row sits at Count − 2.
                dgvkhach.Rows.Add("", k.makhach, k.cmnd, k.dienthoai, k.diachi, 0, 0, 0)
                dgvkhach.ClearSelection()
                dgvkhach.Rows(dgvkhach.Rows.Count - 2).Cells(1).Selected = True
                dgvkhach.CurrentCell = dgvkhach.Rows(dgvkhach.Rows.Count - 2).Cells(1)
            Else
                ' An existing row may be hidden, so it is shown again instead of being duplicated.
                dgvkhach.Rows(index).Visible = True
                dgvkhach.ClearSelection()
                dgvkhach.Rows(index).Cells(1).Selected = True
                dgvkhach.CurrentCell = dgvkhach.Rows(index).Cells(1)
            End If
        Else
            fk.Dispose()
        End If
        ' This also runs after a cancel, so the points limit always follows whichever customer
        ' chonkhachchinh picks, and the used points start at that maximum.
        txtsudungdiem.MaxValue = tichdiem.diemcuakhach(chonkhachchinh(dgvkhach))
        txtsudungdiem.Value = txtsudungdiem.MaxValue
    End Sub
    Private Sub btntranhom_Click(sender As Object, e As EventArgs)
        Dim fk As New frmtradoan
        fk.madatphong = madatphong
        fk.ShowDialog()
        ' This form closes only when the dialog reports thaydoi.
        If fk.thaydoi Then Me.Close()
        fk.Dispose()
    End Sub
    Private Sub txtghichu_TextChanged(sender As Object, e As EventArgs) Handles txtghichu.TextChanged
        ' Only the first edit made while the box has focus is handled. Setting Text below raises
        ' this event again, but ghichuchange is already True by then, so the handler does not
        ' repeat.
        If Not ghichuchange And txtghichu.Focused Then
            ghichuchange = True
            If Not setting.suaghichu Then
                If txtghichu.Text.Length > 0 Then
                    ' Without suaghichu, the box keeps only the character before the caret. For
                    ' example, typing X at the end of "abc" gives caret 4 and Substring(3,1) =
                    ' "X". The typed text is later appended to the stored note rather than
                    ' replacing it.
                    txtghichu.Text = txtghichu.Text.Substring(Math.Max(txtghichu.SelectionStart - 1, 0), 1)
                    txtghichu.SelectionLength = 0
                    txtghichu.SelectionStart = txtghichu.Text.Length
                Else
                    txtghichu.Text = ""
                End If
            End If
        End If
    End Sub
    Private Sub dgvkhach_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhach.CellDoubleClick
        ' This excludes the header row, columns 0 and 1, and the placeholder row.
        If e.RowIndex >= 0 And e.ColumnIndex > 1 And e.RowIndex < dgvkhach.Rows.Count - 1 Then
            Dim makhanh As Integer = 0
            ' A positive column 6 is preferred as the code to check.
            If dgvkhach.Rows(e.RowIndex).Cells(6).Value > 0 Then
                makhanh = dgvkhach.Rows(e.RowIndex).Cells(6).Value
            Else
                Dim makhach = dgvkhach.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                ' The single Case matches only when the clicked text equals strtoint's result
                ' written back as text. Otherwise makhanh stays 0.
                Select Case makhach
                    Case strtoint(makhach).ToString
                        makhanh = makhach
                End Select
            End If
            If khach.kiemtra(makhanh) Then
                Dim add As New frmchitietkhach
                ' The detail form receives column 1, not the code that was checked.
                add.makhach = dgvkhach.Rows(e.RowIndex).Cells(1).Value.ToString
                add.ShowDialog()
                add.Dispose()
            End If
        End If
    End Sub
    Private Sub btntratheonhom_Click(sender As Object, e As EventArgs) Handles btntranhomphong.Click
        ' Close does not stop this handler, so the dialog still opens afterwards using madatphong.
        Me.Close()
        Dim fk As New frmtradoan

        fk.madatphong = madatphong
        fk.ShowDialog()
        fk.Dispose()
    End Sub
    ''' <summary>
    ''' Returns True at the first row where column 2 differs from column 6, and False for an empty
    ''' grid.
    ''' </summary>
    Private Function luukq() As Boolean
        Dim flag As Boolean = False
        If dgv_ban_hang.Rows.Count > 0 Then
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                    flag = True
                    Exit For
                End If
            Next
        End If
        luukq = flag
    End Function
    Private Sub btnluuvathoat_Click(sender As Object, e As EventArgs)
        tb.Text = ""
        ' Any status other than 1 closes the form without saving anything.
        If Me.phong.gettrangthai <> 1 Then
            thongbao("Phòng đã thay đổi trạng thái")
            Me.Close()
        Else
            ' A note is demanded when the check is on, the discount or surcharge changed, and the
            ' note is untouched or under 10 characters. The discount counts as changed only if
            ' both boxes differ from the stored giamtru. With stored 0, amount 50000 and percent
            ' 0, the percent side is equal, so only a surcharge change triggers the demand.
            If setting.kiemtraghichu And ((txtgiamtru.Value <> thuephog.giamtru And txtgiamtruphantram.Value <> thuephog.giamtru) Or txtphuthu.Value <> thuephog.phuthu) And (ghichuchange = False Or (ghichuchange And txtghichu.Text.Length < 10)) Then
                tb.Text = dich("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
                txtghichu.Focus()
            Else
                ' Lots are written before the rental record is updated.
                luukho()
                If setting.suaghichu Then
                    thuephog.ghichu = txtghichu.Text
                Else
                    ' Without suaghichu, typed text is appended, and only if the user changed the
                    ' note.
                    If ghichuchange Then
                        thuephog.ghichu += txtghichu.Text
                    End If
                End If
                ' A nonzero percentage takes precedence, and both boxes write to the same giamtru
                ' field.
                If txtgiamtruphantram.Value <> 0 Then
                    thuephog.giamtru = txtgiamtruphantram.Value
                Else
                    thuephog.giamtru = txtgiamtru.Value
                End If
                thuephog.phuthu = txtphuthu.Value
                thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong)
                thuephog.magg = cbbmagg.Text
                thuephog.Update()
                ' Printing receives thuephog after its Update, so it shows the saved values.
                If ckbinchitiet.Checked Then
                    Dim fk As New frminorder
                    fk.tp = thuephog
                    fk.p = Me.phong
                    fk.lp = lp
                    fk.ShowDialog()
                    fk.Dispose()
                End If
                Me.Close()
            End If
        End If
    End Sub
End Class
