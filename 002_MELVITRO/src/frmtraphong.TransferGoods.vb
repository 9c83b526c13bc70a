' Checks out a room by moving its bill onto another rental, and adds items picked from the stock
' grid to the rental or sales grid. btnchuyentien_Click first runs a chain of checks and prompts,
' each of which can stop it: stock batch freshness, the note, debt, room status and unreturned
' rentals. It then opens frmchuyentien. Only when that dialog confirms and the hardware switch-off
' succeeds does it save stock, write the invoice and rental record, set the room state, optionally
' print, and refresh the target room. dgvkho_CellContentClick builds grid rows and uses
' dgv_find_str to merge a repeat pick into an existing sales row. Option Compare Text makes the =
' string tests below case-insensitive.
Option Compare Text
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Partial Public Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub btnchuyentien_Click(sender As Object, e As EventArgs) Handles btnchuyentien.Click
        ' In group checkout mode the save-and-exit handler does the whole job and no transfer
        ' happens.
        If tranhomphong Then
            btnluuvathoat_Click(sender, e)
            Exit Sub
        End If
        ' A newer lo_hang id for this rental code than malohangmax means the loaded service data
        ' is stale, so the form closes rather than save over it. Single quotes are doubled so the
        ' code can sit inside the SQL literal.
        If malohangmax < strtoint(db.filltb("select max(id) from lo_hang where ten_lo_hang = '" & Replace(phong.mathuephong, "'", "''") & "'").Rows(0)(0).ToString) Then
            MsgBox("Kho dịch vụ đã bị thay đổi. Bạn vui lòng thực hiện lại")
            Me.Close()
            Exit Sub
        End If
        ' Totals are recomputed first because every check and save below reads the total text
        ' boxes.
        tong_tien()
        tb.Text = ""
        ' A note of at least 3 trimmed characters is required when kiemtraghichu is on and the
        ' surcharge changed, or when the discount changed. The discount counts as changed only if
        ' both the amount and the percent boxes differ from the stored giamtru. Example: stored 0,
        ' amount 50000, percent 0 does not trigger.
        If setting.kiemtraghichu And ((txtgiamtru.Value <> thuephog.giamtru And txtgiamtruphantram.Value <> thuephog.giamtru) Or txtphuthu.Value <> thuephog.phuthu) And (ghichuchange = False Or (ghichuchange And txtghichu.Text.Trim.Length < 3)) Then
            tb.Text = dich("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
            txtghichu.Focus()
            Exit Sub
        End If
        If txtkhachno.Value <> 0 Then
            ' A guest grid with one row or fewer is treated as having no guest entered.
            If dgvkhach.RowCount <= 1 Then

                If MsgBox(dich("Chưa có thông tin khách. Bạn muốn tiếp tục không ?"), vbQuestion + vbYesNo, dich("Đồng ý")) = vbNo Then Exit Sub
            Else
                If MsgBox(dich("Bạn muốn cho khách hàng này nợ phải không ?"), vbQuestion + vbYesNo, dich("Đồng ý")) = vbNo Then Exit Sub

            End If
        End If

        If MessageBox.Show(dich("Bạn chắc chắn muốn trả phòng không ? LƯU Ý : Vui lòng kiểm tra và nhắc khách không để quên đồ ! "), dich("Trả phòng"), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.No Then Exit Sub
        ' The room's status is re-read from the database and must still be 1. Otherwise another
        ' session changed it and nothing is saved.
        If Not db.filltb("select trang_thai from phong where ma_phong = " & phong.maphong).Rows(0)(0) = 1 Then
            thongbao("Phòng đã thay đổi trạng thái")
            Me.Close()
            Exit Sub
        End If
        ' One prompt covers all rows: the loop stops at the first item still labelled for return.
        If dgvchothue.Rows.Count > 0 Then
            For i As Integer = 0 To dgvchothue.Rows.Count - 1
                If dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Trả đồ") Then
                    If MsgBox(dich("Khách hàng có đồ chưa trả. Bạn có chắc chắn đã nhận lại đồ đã cho thuê ?"), vbYesNo, dich("Cảnh báo trả đồ ")) = vbNo Then Exit Sub
                    Exit For
                End If
            Next
        End If
        ' The dialog's OK and mathuephong are read after it closes, so it is disposed only at the
        ' end of the handler.
        Dim f As New frmchuyentien
        f.p = Me.phong
        f.ShowDialog()
        If f.OK Then

            ' Nothing is written unless switching off the room hardware succeeds. A failure only
            ' shows a message.
            If hw_off(phong.bomach, phong.cong) Then
                tatthietbiphu(phong)
                btntraphong.Enabled = False
                ' Rows still awaiting return are marked returned: label "Hủy trả", column 12 True,
                ' column 10 set to 1. "Hủy" rows get column 10 = 1 when their price in column 5 is
                ' nonzero, otherwise column 12 False. These edits are made before luukho is
                ' called.
                If dgvchothue.Rows.Count > 0 Then
                    For i As Integer = 0 To dgvchothue.Rows.Count - 1
                        If dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Trả đồ") Then
                            dgvchothue.Rows(i).Cells(8).Value = dich("Hủy trả")
                            dgvchothue.Rows(i).Cells(12).Value = True
                            dgvchothue.Rows(i).Cells(10).Value = 1
                        Else
                            If dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Hủy") Then
                                If dgvchothue.Rows(i).Cells(5).Value <> 0 Then
                                    dgvchothue.Rows(i).Cells(10).Value = 1
                                Else
                                    dgvchothue.Rows(i).Cells(12).Value = False
                                End If
                            End If
                        End If
                    Next
                End If
                luukho()

                ' The old rental is linked to the target rental code here only when the debt group
                ' is shown and its box is unchecked.
                If grpcongno.Visible And Not ckbcongno.Checked Then
                    Call thuephong.Update_mathuephong2(thuephog.mathuephong, f.mathuephong)
                End If

                ' The amount argument is total minus deposit minus debt. Example: 1,000,000 −
                ' 200,000 − 300,000 = 500,000.
                Dim hdtp As New hoadontraphong(hoadontraphong.sinhmahoadon, thuephog.mathuephong, "Trả " & phong.tenphong, asset.taikhoan.taikhoan, cbbngoaite.Text, "", txttongtien.Value - txtdattruoc.Value - txtkhachno.Value, txttienphong.Value, txtdichvu.Value, txtdattruoc.Value, txttongtien.Value, txtkhachno.Value, 0, txtvat.Value, txtthanhtoan.Value, 0, 0, frmMAIN.ngaygio, False, 1)
                hdtp.Insert()
                Me.Close()
                Application.DoEvents()
                ' With suaghichu the note replaces the stored one. Otherwise an edited note is
                ' appended to it.
                If setting.suaghichu Then thuephog.ghichu = txtghichu.Text Else If ghichuchange Then thuephog.ghichu &= txtghichu.Text

                thuephog.congno = txtkhachno.Value
                thuephog.traphong = dtp2.Value
                thuephog.giamtru = txtgiamtru.Value
                thuephog.phuthu = txtphuthu.Value
                ' The rental record is closed with kq = 2 and points to the target through
                ' mathuephong2. luukhach supplies the guest id.
                thuephog.kq = 2
                thuephog.tl = lp.theloai
                thuephog.mathuephong2 = f.mathuephong
                thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong)
                thuephog.Update()
                Call luuthuephong(thuephog.hinhthuc)
                ' A stay longer than thoigiantre minutes gives room state 6 unless boquadonphong
                ' is set, else state 0. The log entry records the same state. Example: limit 15,
                ' stay 20 min gives 6.
                If thuephog.traphong - thuephog.nhanphong > New TimeSpan(0, setting.thoigiantre, 0) And Not setting.boquadonphong Then
                    phong.settrangthai(6)
                    nhatky.Insert(asset.taikhoan.taikhoan, "Khách trả phòng " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 6)
                Else
                    phong.settrangthai(0)
                    nhatky.Insert(asset.taikhoan.taikhoan, "Khách trả phòng " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 0)
                End If

                ' Any error while building or printing the invoice is swallowed, so printing
                ' cannot undo or interrupt the checkout already saved.
                If ckinhoadon.Checked Then
                    Try
                        Dim dv As DataTable
                        ' Without chitiethoadon, service lines are grouped by name, price and unit
                        ' with summed quantity and amount. Both queries append rental-item rows,
                        ' and the last column (0 or 1) tells service rows from rental rows.
                        If Not setting.chitiethoadon Then
                            dv = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi, now(), now() , 0 " & _
                            "from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) " & _
                            "inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & Replace(thuephog.mathuephong, "'", "''") & "' " & _
                            "and tllohang = 2 group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia,chi_tiet_lo_hang.don_vi " & _
                            "union all " & _
                            "select thuedo.tendichvu, thuedo.dongia, soluong, thanhtien, donvi, ketthuc, batdau , 1 " & _
                            "from thuedo left join dich_vu " & _
                            "on thuedo.madichvu = dich_vu.ma_dich_vu where mathuephong = '" & Replace(txtmathuephong.Text, "'", "''") & "' and inhoadon = 0")
                        Else
                            ' Detailed mode lists each service line separately with its own date
                            ' instead of summing.
                            dv = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], so_luong as [Số lượng], thanh_tien as [Thành Tiền],chi_tiet_lo_hang.don_vi, date , now(), 0 " & _
                            "from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) " & _
                            "inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & Replace(thuephog.mathuephong, "'", "''") & "' " & _
                            "and tllohang = 2 " & _
                            "union all " & _
                            "select thuedo.tendichvu, thuedo.dongia, soluong, thanhtien, donvi, ketthuc, batdau , 1 " & _
                            "from thuedo left join dich_vu " & _
                            "on thuedo.madichvu = dich_vu.ma_dich_vu where mathuephong = '" & Replace(txtmathuephong.Text, "'", "''") & "' and inhoadon = 0")
                        End If
                        ' A walk-in guest is printed unless the rental has a positive guest id.
                        Dim kh As New khach(dich("Khách lẻ"), "", "", "", "")
                        If thuephog.makhach > 0 Then kh = New khach(thuephog.makhach)

                        Call taohoadon.InHoaDon_TraPhong("hoadon1.html", hdtp, phong, kh, thuephog, dv, ckxemtruoc.Checked, txtsoban.Value, lp, cbngonngu.SelectedValue, lp.theloai, lp.maloaiphong)
                    Catch ex As Exception
                    End Try
                End If
                ' The target room is found through the rental code chosen in the dialog, and its
                ' tile on the main form is refreshed. Rows(0) assumes that rental exists.
                Dim chuyen_den = db.filltb("select ma_phong from thue_phong where hd_thue = '" & Replace(f.mathuephong, "'", "''") & "'").Rows(0)(0)
                frmMAIN.update_item(chuyen_den.ToString())
            Else
                thongbao("Trả phòng thất bại. Vui lòng thử lại")
            End If
        End If
        f.Dispose()

    End Sub

    ''' <summary>
    ''' A zero deposit has nothing to show. Otherwise the detail dialog opens preset to the first
    ''' filter and this rental code.
    ''' </summary>
    Private Sub txtdattruoc_DoubleClick(sender As Object, e As EventArgs) Handles txtdattruoc.DoubleClick
        If txtdattruoc.Value = 0 Then Exit Sub
        Dim f As New frmchitiet
        f.cbb_chon.SelectedIndex = 0
        f.txtvalue.Text = txtmathuephong.Text
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub dgvkho_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkho.CellContentClick
        Dim donvi As Object
        Dim soluong, index As Integer
        tb.Text = ""
        ' Only clicks in column 12 of a data row act. Header clicks have row index −1.
        If e.ColumnIndex = 12 And e.RowIndex >= 0 Then
            ' Unless selling below zero stock is allowed, an item with stock (column 2) at or
            ' below 0 is refused.
            If Not setting.chophepbanam Then
                If strtodouble(dgvkho.Rows(e.RowIndex).Cells(2).Value.ToString) <= 0 Then
                    thongbao("Mặt hàng đã hết trong kho")
                    Exit Sub
                End If
            End If
            If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
                ' On the rental tab the price comes from giachothue at the current time.
                Dim giathue As Integer = giachothue(CInt(dgvkho.CurrentRow.Cells(0).Value), frmMAIN.ngaygio, frmMAIN.ngaygio)
                soluong = 1
                donvi = dgvkho.CurrentRow.Cells(7).Value
                ' For per-use, hour or day units with a nonzero column 7 value, quantity is price
                ' divided by that value. The Integer assignment rounds it. Example: 100000 / 30000
                ' gives 3.
                If (dgvkho.CurrentRow.Cells(3).Value.ToString = "Lần" Or dgvkho.CurrentRow.Cells(3).Value.ToString = "Giờ" Or dgvkho.CurrentRow.Cells(3).Value.ToString = "Ngày") And dgvkho.CurrentRow.Cells(7).Value <> 0 Then
                    soluong = giathue / donvi
                End If
                ' A new rental row starts as not yet rented, with column 10 = 0 and column 12
                ' True.
                dgvchothue.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, dgvkho.CurrentRow.Cells(1).Value, soluong, donvi, dgvkho.CurrentRow.Cells(3).Value, giathue, frmMAIN.ngaygio, frmMAIN.ngaygio, "Hủy", "Chưa cho thuê", 0, "", True, cbloaikho.SelectedValue, dgvkho.CurrentRow.Cells(9).Value, dgvkho.CurrentRow.Cells(10).Value)
            Else
                ' Items flagged in column 4 (1 or True) open the price-change dialog, but only
                ' with permission 53. Other items fall to the fixed-price branch.
                If (dgvkho.Rows(e.RowIndex).Cells(4).Value = 1 Or dgvkho.Rows(e.RowIndex).Cells(4).Value = True) And phanquyen2(53) Then
                    Dim f As New frmdoigia
                    f.txttenmathang.Text = dgvkho.Rows(e.RowIndex).Cells(1).Value
                    f.txtgia.Value = dgvkho.Rows(e.RowIndex).Cells(7).Value
                    f.ShowDialog()
                    If f.ok Then
                        ' A row merges only if code, possibly edited name, price and store all
                        ' match. A changed price or name starts a new row.
                        index = dgv_find_str(dgvkho.CurrentRow.Cells(0).Value.ToString, f.txttenmathang.Text, f.txtgia.Value, cbloaikho.SelectedValue)
                        If index = -1 Then
                            dgv_ban_hang.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, f.txttenmathang.Text, f.txtsoluong.Value, dgvkho.CurrentRow.Cells(3).Value, f.txtgia.Value, f.txtgia.Value * f.txtsoluong.Value, 0, cbloaikho.SelectedValue, "", dgvkho.CurrentRow.Cells(2).Value, dgvkho.CurrentRow.Cells(8).Value, dgvkho.CurrentRow.Cells(9).Value, dgvkho.CurrentRow.Cells(10).Value)
                            dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Selected = True
                            dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(3)
                        Else
                            dgv_ban_hang.Rows(index).Visible = True
                            dgv_ban_hang.Rows(index).Selected = True
                            dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(index).Cells(3)
                            ' The merged row gains the dialog quantity and takes the current stock
                            ' values for columns 9 and 10.
                            dgv_ban_hang.Rows(index).Cells(2).Value += f.txtsoluong.Value
                            dgv_ban_hang.Rows(index).Cells(9).Value = dgvkho.CurrentRow.Cells(2).Value
                            dgv_ban_hang.Rows(index).Cells(10).Value = dgvkho.CurrentRow.Cells(8).Value
                        End If
                    End If
                    f.Dispose()
                Else
                    ' Without a price change the list price in column 7 is matched as text.
                    Dim index1 As Integer = dgv_find_str(dgvkho.CurrentRow.Cells(0).Value.ToString, dgvkho.CurrentRow.Cells(1).Value.ToString, dgvkho.CurrentRow.Cells(7).Value.ToString, cbloaikho.SelectedValue)
                    If index1 = -1 Then
                        dgv_ban_hang.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, dgvkho.CurrentRow.Cells(1).Value, 1, dgvkho.CurrentRow.Cells(3).Value, dgvkho.CurrentRow.Cells(7).Value, dgvkho.CurrentRow.Cells(7).Value, 0, cbloaikho.SelectedValue, "", dgvkho.CurrentRow.Cells(2).Value, dgvkho.CurrentRow.Cells(8).Value, dgvkho.CurrentRow.Cells(9).Value, dgvkho.CurrentRow.Cells(10).Value)
                        dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Selected = True
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(3)
                    Else
                        dgv_ban_hang.Rows(index1).Visible = True
                        dgv_ban_hang.Rows(index1).Selected = True
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(index1).Cells(3)
                        dgv_ban_hang.Rows(index1).Cells(2).Value += 1
                        dgv_ban_hang.Rows(index1).Cells(9).Value = dgvkho.CurrentRow.Cells(2).Value
                        dgv_ban_hang.Rows(index1).Cells(10).Value = dgvkho.CurrentRow.Cells(8).Value
                    End If
                End If
            End If
            ' Totals are refreshed after any row was added or changed.
            tong_tien()
        End If
    End Sub
    ''' <summary>
    ''' Returns the index of the last sales row matching code, name, price text and store, or −1.
    ''' The loop never stops early. String.Equals is ordinal and case-sensitive, not governed by
    ''' Option Compare Text. Price is compared by its text, so 50000 and 50000.0 would not match.
    ''' </summary>
    Private Function dgv_find_str(ByVal ma_dich_vu As String, ByVal tendichvu As String, ByVal don_gia As String, ByVal makho As String) As Integer
        Dim index As Integer = -1
        For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
            If dgv_ban_hang.Rows(i).Cells(0).Value.ToString.Equals(ma_dich_vu) And dgv_ban_hang.Rows(i).Cells(1).Value.ToString.Equals(tendichvu) And dgv_ban_hang.Rows(i).Cells(4).Value.ToString.Equals(don_gia) And dgv_ban_hang.Rows(i).Cells(7).Value.ToString.Equals(makho) Then
                index = i
            End If
        Next
        Return index
    End Function

End Class
