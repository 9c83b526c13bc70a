' Records a sale, either to a walk-in or named customer or as services added to an open room
' rental. loaddv fills the sale grid from the rental's existing lines and copies each quantity
' from column 2 into column 6 as a baseline. btnluu_Click later writes only the difference between
' column 2 and that baseline. Saving creates a batch (lohang), an invoice (hoadontraphong), detail
' lines and log entries, then expands recipe products into an automatic processing batch, and can
' print a receipt for walk-in sales. Option Compare Text makes the = and <> string comparisons in
' this file case-insensitive.
Option Compare Text
Imports MELVITRO.Cac_ham_dung_chung
Imports Newtonsoft.Json
Partial Public Class frmBanHang
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Saves the grid; the two branches below differ by whether cbbmathuephong is at index 0, which
    ''' the code treats as a walk-in sale.
    ''' </summary>
    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        tb.Text = ""
        ' luukq also returns False on an empty grid, so in that case the no-changes message is the
        ' one shown.
        If luukq() = False Then
            tb.Text = dich("Bạn chưa có thay đổi nào")
            Exit Sub
        End If
        If dgv_ban_hang.Rows.Count = 0 Then
            tb.Text = dich("Giỏ hàng trống")
            Exit Sub
        End If
        ' The button stays disabled during the save; every early exit below re-enables it, except
        ' the provisional-print lock, which closes the form instead.
        btnluu.Enabled = False
        ' Runs the payment handler directly so that whatever it recalculates is current before
        ' txt_con_no is read.
        txtthanhtoan_ValueChanged(sender, e)

        If cbbmathuephong.SelectedIndex = 0 And txt_con_no.Value <> 0 Then
            If MsgBox(dich("Bạn muốn cho khách hàng nợ phải không ?"), vbYesNo, dich("Bán hàng")) = MsgBoxResult.No Then
                btnluu.Enabled = True
                Exit Sub
            End If
        End If
        Dim ma_phong As Integer = 0
        ' The room id is read from the rental record and stays 0 for walk-in sales.
        If cbbmathuephong.SelectedIndex <> 0 Then ma_phong = New thuephong(cbbmathuephong.SelectedValue).maphong

        Dim lh As lohang
        Dim hd As hoadontraphong

        If cbbmathuephong.SelectedIndex = 0 Then
            ' A nonzero balance needs a chosen customer, and SelectedIndex below 0 means none is
            ' picked.
            If txt_con_no.Value <> 0 And cbtenkh.SelectedIndex < 0 Then
                tb.Text = dich("Khách lẻ không được nợ")
                btnluu.Enabled = True
                Exit Sub
            End If

            lh = New lohang(0, "", cbtenkh.SelectedValue, txt_tong_tien.Value, "Bán hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, txt_con_no.Value, 0, 2, ma_phong)
            lh.Insert()
            ' The paid amount is multiplied by the currency combo's SelectedValue, e.g. 10 paid at
            ' 25000 stores 250000; the raw txtthanhtoan value is stored separately.
            hd = New hoadontraphong(hoadontraphong.sinhmahoadon, "", "Bán hàng khách lẻ", asset.taikhoan.taikhoan, cbbngoaite.Text, "", txtthanhtoan.Value * cbbngoaite.SelectedValue, 0, txt_tong_tien.Value, 0, txt_tong_tien.Value, txt_con_no.Value, lh.malohang, 0, txtthanhtoan.Value, cbtenkh.SelectedValue, 0, frmMAIN.ngaygio, False, 4)
            hd.Insert()

            nhatky.Insert(asset.taikhoan.taikhoan, "Bán hàng khách lẻ mã " & lh.malohang, frmMAIN.ngaygio, 0, "", -1)
        Else
            ' When the setting is on and a provisional print is logged for this rental, nothing is
            ' written and the form closes.
            If setting.khoahangcafesauintamtinh Then
                If nhatky.kiemtraintamtinh(cbbmathuephong.SelectedValue) Then
                    MsgBox("Không thể cập nhật dịch vụ do đã In tạm tính.")
                    Me.Close()
                    Exit Sub
                End If
            End If
            ' The rental batch carries the rental code but no customer or debt; lh.malohang is
            ' filled by Insert and is used by the invoice and detail lines.
            lh = New lohang(0, cbbmathuephong.SelectedValue, 0, txt_tong_tien.Value, "Bán hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 2, ma_phong)
            lh.Insert()

            ' An invoice row is inserted only when something is paid; otherwise hd is built with a
            ' zero amount and is not inserted.
            If txtthanhtoan.Value <> 0 Then
                hd = New hoadontraphong(hoadontraphong.sinhmahoadon, cbbmathuephong.SelectedValue, "Khách đặt trước lô hàng " & lh.malohang, asset.taikhoan.taikhoan, cbbngoaite.Text, "", txtthanhtoan.Value * cbbngoaite.SelectedValue, 0, 0, 0, 0, 0, lh.malohang, 0, txtthanhtoan.Value, 0, 0, frmMAIN.ngaygio, False, 0)
                hd.Insert()
            Else
                hd = New hoadontraphong(hoadontraphong.sinhmahoadon, cbbmathuephong.SelectedValue, "Khách đặt trước lô hàng " & lh.malohang, asset.taikhoan.taikhoan, cbbngoaite.Text, "", 0, 0, 0, 0, 0, 0, lh.malohang, 0, txtthanhtoan.Value, 0, 0, frmMAIN.ngaygio, False, 0)

            End If
            frmMAIN.update_item(ma_phong)
            Dim tp As New thuephong(cbbmathuephong.SelectedValue)
            nhatky.Insert(asset.taikhoan.taikhoan, "Cập nhật dịch vụ " & cbbmathuephong.Text, frmMAIN.ngaygio, tp.maphong, tp.mathuephong, -1)
        End If
        If dgv_ban_hang.Rows.Count > 0 Then
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                ' Only changed rows are written, as a delta against the baseline, so lowering a
                ' quantity from 5 to 3 writes -2.
                If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                    Dim ma As Object = dgv_ban_hang.Rows(i).Cells(0).Value
                    Dim tendv As Object = dgv_ban_hang.Rows(i).Cells(1).Value
                    Dim soluong As Object = dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value
                    Dim dongia As Object = dgv_ban_hang.Rows(i).Cells(3).Value
                    Dim not_ As Object = dgv_ban_hang.Rows(i).Cells(4).Value
                    Dim vt As Object = dgv_ban_hang.Rows(i).Cells(7).Value
                    Dim loaikho As Object = dgv_ban_hang.Rows(i).Cells(11).Value
                    Dim ct As New chitietlohang(ma, soluong, not_, lh.malohang, 0, vt, 0, tendv, dongia, vt, -1, loaikho)
                    ct.Insert()
                End If
            Next
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                ' The first row whose quantity, less column 9, passes kiemtrachebien and whose
                ' column 10 holds a nonzero or true flag triggers the pass. The inner loop then
                ' handles every such row, which is why Exit For follows.
                If kiemtrachebien(dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(i).Cells(9).Value.ToString)) And (Not strtoint(dgv_ban_hang.Rows(i).Cells(10).Value) = 0 Or dgv_ban_hang.Rows(i).Cells(10).Value) Then ' C có tìm công thức cho sp là
                    Dim lhct As New lohang(0, lh.mathuephong, 0, 0, "Chế biến tự động", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 3, ma_phong)

                    For j As Integer = 0 To dgv_ban_hang.Rows.Count - 1 ' xét lại lượt thêm tự động có mã sản xuất ở trên trước
                        If kiemtrachebien(dgv_ban_hang.Rows(j).Cells(2).Value - dgv_ban_hang.Rows(j).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(j).Cells(9).Value.ToString)) And (Not strtoint(dgv_ban_hang.Rows(j).Cells(10).Value) = 0 Or dgv_ban_hang.Rows(j).Cells(10).Value) Then

                            Dim ma_sp As Object = dgv_ban_hang.Rows(j).Cells(0).Value
                            Dim cb As DataTable = db.filltb("select manguyenlieu, soluong, ten_dich_vu, don_vi, giavon  from chebien inner join dich_vu on chebien.manguyenlieu = dich_vu.ma_dich_vu where masanpham = " & CInt(ma_sp) & " and soluong <> 0")
                            If cb.Rows.Count > 0 Then
                                ' Assigning to Integer rounds any fractional quantity left after
                                ' column 9 is subtracted.
                                Dim sl_sp As Integer = dgv_ban_hang.Rows(j).Cells(2).Value - dgv_ban_hang.Rows(j).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(j).Cells(9).Value.ToString)

                                Dim nhomvt As Object = dgv_ban_hang.Rows(j).Cells(1).Value
                                Dim dongia_sp As Object = dgv_ban_hang.Rows(j).Cells(3).Value
                                Dim chietkhau_sp As Object = dgv_ban_hang.Rows(j).Cells(4).Value
                                Dim vt_sp As Object = dgv_ban_hang.Rows(j).Cells(7).Value
                                Dim thanhtien_sp As Integer = 0

                                If lhct.malohang = 0 Then lhct.Insert()
                                For k As Integer = 0 To cb.Rows.Count - 1
                                    ' Each ingredient line uses the recipe's per-unit amount times
                                    ' sl_sp, e.g. 0.02 × 3 = 0.06. The cost adds up the ingredient
                                    ' cost of one product unit.
                                    Dim ct As New chitietlohang(cb.Rows(k)(0), cb.Rows(k)(1) * sl_sp, 0, lhct.malohang, 0, vt_sp, 0, cb.Rows(k)(2), cb.Rows(k)(3), vt_sp, -1, cb.Rows(k)(4))
                                    ct.Insert()
                                    If setting.tudongtinhgiavongsp Then thanhtien_sp += cb.Rows(k)(1) * cb.Rows(k)(4)
                                Next
                                If setting.tudongtinhgiavongsp Then
                                    Dim dt As DataTable = db.filltb("Select dich_vu.ma_dich_vu, sum(so_luong * heso) as [tonkho], dich_vu.giavon from (( chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang where dich_vu.ma_dich_vu = " & CInt(ma_sp) & " group by dich_vu.ma_dich_vu, dich_vu.giavon ")
                                    If dt.Rows.Count > 0 Then
                                        ' Weighted average cost: with 10 in stock at 20000, 2 made
                                        ' and a unit recipe cost of 26000, (200000 + 52000) / 12 =
                                        ' 21000. The zero check avoids dividing by zero.
                                        If dt.Rows(0)(1) + sl_sp <> 0 Then
                                            dichvu.Updategiavon(ma_sp, Convert.ToInt32((dt.Rows(0)(1) * dt.Rows(0)(2) + thanhtien_sp * sl_sp) / (dt.Rows(0)(1) + sl_sp)))
                                            dgv_ban_hang.Rows(j).Cells(11).Value = Convert.ToInt32((dt.Rows(0)(1) * dt.Rows(0)(2) + thanhtien_sp * sl_sp) / (dt.Rows(0)(1) + sl_sp))
                                        End If
                                    Else
                                        ' With no stock history for the product, its cost becomes
                                        ' the recipe cost of one unit.
                                        dichvu.Updategiavon(ma_sp, thanhtien_sp)
                                        dgv_ban_hang.Rows(j).Cells(11).Value = thanhtien_sp
                                    End If
                                End If

                                ' The finished product is added with sl_sp, 1 instead of the
                                ' ingredients' -1, and the computed unit cost.
                                Dim ct2 As New chitietlohang(ma_sp, sl_sp, 0, lhct.malohang, 0, 0, vt_sp, nhomvt, dongia_sp, vt_sp, 1, thanhtien_sp)
                                ct2.Insert()
                            End If
                        End If
                    Next
                    Exit For
                End If
            Next

        End If
        ' The form closes before printing, and the receipt is built from the grid and from lh and
        ' hd of the walk-in branch.
        MsgBox("Cập nhật thành công")
        Me.Close()
        Application.DoEvents()

        If ckinhoadon.Checked And cbbmathuephong.SelectedIndex = 0 Then
            ' This local DataTable hides the form's tb status control for the rest of the block.
            Dim tb As New DataTable
            tb.Columns.Add("Tên DV")
            tb.Columns.Add("Đơn giá")
            tb.Columns.Add("Số lượng")
            tb.Columns.Add("Thành tiền")
            tb.Columns.Add("Đơn vị")
            tb.Columns.Add("CL")
            If dgv_ban_hang.Rows.Count > 0 Then
                For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                    ' A grid row is added only when its dich_vu.inhoadon flag is false, looked up
                    ' with one query per row.
                    If Not db.filltb("select inhoadon from dich_vu where ma_dich_vu = " & CInt(dgv_ban_hang.Rows(i).Cells(0).Value)).Rows(0)(0) Then

                        ' The values are placed by position into the six columns declared above.
                        tb.Rows.Add(dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(4).Value, dgv_ban_hang.Rows(i).Cells(2).Value, dgv_ban_hang.Rows(i).Cells(5).Value, dgv_ban_hang.Rows(i).Cells(3).Value, dgv_ban_hang.Rows(i).Cells(12).Value)
                    End If
                Next
            End If
            Dim ten As String = dich("Khách lẻ")
            If cbtenkh.SelectedIndex <> -1 Then ten = cbtenkh.Text
            taohoadon.InHoaDon_BanHang("hoadon4.html", lh, hd, tb, ckxemtruoc.Checked, txtsoban.Value, ten, {CStr(cbngonngu.SelectedValue)})
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as any row's quantity differs from its loaded baseline in column 6, and
    ''' False for an empty grid.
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

    ''' <summary>
    ''' Reloads the grid from the selected rental; for a walk-in sale it only clears the grid and
    ''' recomputes totals.
    ''' </summary>
    Private Sub loaddv()
        dgv_ban_hang.Rows.Clear()
        If cbbmathuephong.SelectedIndex <> 0 Then
            Dim tb As DataTable = chitietlohang.filldv(cbbmathuephong.SelectedValue)

            If tb.Rows.Count > 0 Then
                For i As Integer = 0 To tb.Rows.Count - 1
                    ' Rows whose quantity is 0 are skipped; the string is compared numerically
                    ' against 0.
                    If tb.Rows(i)(2).ToString <> 0 Then
                        ' Column 6 gets the same quantity as column 2, the baseline that luukq and
                        ' the save compare against.
                        dgv_ban_hang.Rows.Add(tb.Rows(i)(0).ToString, tb.Rows(i)(1).ToString, tb.Rows(i)(2).ToString, tb.Rows(i)(3).ToString, tb.Rows(i)(4).ToString, tb.Rows(i)(5).ToString, tb.Rows(i)(2).ToString, tb.Rows(i)(6).ToString, "", strtodouble(tb.Rows(i)(8).ToString), tb.Rows(i)(10).ToString, tb.Rows(i)(7).ToString, tb.Rows(i)(11).ToString)
                    End If
                Next
            End If
            ' Picks the warehouse of the room holding this rental while its status is 1 or 4;
            ' single quotes in the code are doubled for the SQL literal.
            Dim tb2 As DataTable = db.filltb("select makho from phong where ma_hd = '" & Replace(CStr(cbbmathuephong.SelectedValue), "'", "''") & "' and ( trang_thai = 1 or trang_thai = 4 )")
            If tb2.Rows.Count > 0 Then
                Dim loai_kho As Object = tb2.Rows(0)(0)
                If cbloaikho.SelectedValue <> loai_kho Then
                    cbloaikho.SelectedValue = loai_kho
                End If
            End If
        End If
        tong_tien()
    End Sub
    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        ' The current cell is cleared first because a DataGridView cannot hide its current row.
        dgvkho.CurrentCell = Nothing
        If txttimkiem.Text <> "" Then
            If dgvkho.RowCount > 0 Then
                For i As Integer = 0 To dgvkho.RowCount - 1
                    ' A row shows on an exact match of column 11, or when the accent-stripped,
                    ' upper-cased name in column 1 contains the search text.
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
            ' An empty search shows all rows again.
            If dgvkho.RowCount > 0 Then
                For i As Integer = 0 To dgvkho.RowCount - 1
                    dgvkho.Rows(i).Visible = True
                Next
            End If
        End If
    End Sub

End Class
