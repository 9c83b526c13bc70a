' Runs the checkout of a rented room or table and manages the lines sold from the stock grid on
' this partial form. The checkout handler passes a series of checks: the note rule, customer debt,
' two confirmations, the stored room status and the newest batch id. It then opens frmchuyentien
' and, only when that dialog reports OK and hw_off succeeds, writes the invoice, the rental
' record, the room status and the log, and can print. Clicks in the stock grid add or merge lines
' in dgv_ban_hang through dgv_find_str and then call tong_tien. The provisional-print handler
' briefly puts the form's surcharge and discount on thuephog and then restores them. Option
' Compare Text makes VB string comparisons case-insensitive, but the String.Equals calls in
' dgv_find_str are not affected.
Option Compare Text
Imports DevComponents.DotNetBar
Partial Public Class frmtrabancafe
    Inherits Office2007Form

    ''' <summary>
    ''' Each check below ends the handler early when it fails, so nothing is written until
    ''' frmchuyentien returns OK and hw_off succeeds; kt is reused as the result of each step.
    ''' </summary>
    Private Sub btnchuyentien_Click(sender As Object, e As EventArgs) Handles btnchuyentien.Click
        Dim kt As Boolean
        tb.Text = ""
        ' Blocks checkout only when setting.kiemtraghichu is on, the discount or surcharge differs
        ' from the saved rental values, and the note was not edited or is under 3 trimmed
        ' characters; e.g. saved discount 0, entered 5000, note "ab" gives length 2, so the user
        ' is sent to the note box.
        kt = setting.kiemtraghichu And (txtgiamtru.Value <> thuephog.giamtru Or
                txtphuthu.Value <> thuephog.phuthu) And (ghichuchange = False Or
                                                         (ghichuchange And txtghichu.Text.Trim.Length < 3))
        If kt Then
            tb.Text = Cac_ham_dung_chung.dich("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
            txtghichu.Focus()
            Exit Sub
        End If
        ' A nonzero debt needs a real customer: a dgvkhach row count of 1 or less counts as none,
        ' just as btnintamtinh_Click skips the last grid row.
        kt = txtkhachno.Value <> 0
        If kt Then
            If dgvkhach.RowCount <= 1 Then
                tb.Text = Cac_ham_dung_chung.dich("Khách lẻ không thể nợ tiền")
                Exit Sub
            End If
            kt = Cac_ham_dung_chung.MsgBox(Cac_ham_dung_chung.dich("Bạn muốn cho khách hàng này nợ phải không ?"), vbQuestion + vbYesNo, Cac_ham_dung_chung.dich("Đồng ý")) = vbNo
            If kt Then Exit Sub
        End If
        ' The DialogResult is compared with MsgBoxResult.No; both enums give No the value 7, so a
        ' No answer still cancels.
        kt = MessageBox.Show("Bạn chắc chắn muốn thanh toán phải không ? ", "Thanh toán", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = MsgBoxResult.No
        If kt Then Exit Sub

        ' The room's stored status is read again; if it is no longer 1, the form closes before any
        ' write.
        kt = Not (db.filltb("select trang_thai from phong where ma_phong = " & phong.maphong).Rows(0)(0) = 1)
        If kt Then
            Cac_ham_dung_chung.thongbao("Bàn đã thay đổi trạng thái")
            Close()
            Exit Sub
        End If
        ' A lo_hang id for this rental higher than malohangmax means a batch was added after
        ' malohangmax was captured, so the form closes and the user must start again.
        kt = malohangmax < Cac_ham_dung_chung.strtoint(db.filltb("select max(id) from lo_hang where ten_lo_hang = '" & Replace(phong.mathuephong, "'", "''") & "'").Rows(0)(0).ToString)
        If kt Then
            Cac_ham_dung_chung.MsgBox("Kho dịch vụ đã bị thay đổi. Bạn vui lòng thực hiện lại")
            Close()
        Else
            ' Totals are recomputed here because every invoice and rental field below is read from
            ' these text boxes.
            tong_tien()
            Dim f As New frmchuyentien
            f.p = phong
            f.ShowDialog()
            kt = f.OK
            If kt Then
                ' The hardware call must succeed before any database write; on failure only a
                ' failure message is shown.
                kt = hw_off(phong.bomach, phong.cong)
                If kt Then
                    ' Disabled once the writes begin, so the other checkout button cannot run on
                    ' this same rental.
                    btntraphong.Enabled = False
                    luukho()
                    ' When grpcongno is shown and ckbcongno is unchecked, the rental is linked to
                    ' the new rental code returned by the dialog.
                    kt = (grpcongno.Visible) And Not ckbcongno.Checked
                    If kt Then
                        thuephong.Update_mathuephong2(thuephog.mathuephong, f.mathuephong)
                    End If
                    ' The amount in base currency is txtthanhtoan times the rate in
                    ' cbbngoaite.SelectedValue (e.g. 10 at rate 23000 gives 230000), and the
                    ' unconverted value is also passed; the last argument is 1 here and 4 in the
                    ' provisional print.
                    Dim hdtp As New hoadontraphong(hoadontraphong.sinhmahoadon, thuephog.mathuephong, "Thanh toán " & phong.tenphong, asset.taikhoan.taikhoan, cbbngoaite.Text, "", txtthanhtoan.Value * cbbngoaite.SelectedValue,
                                                   0, txtdichvu.Value, txtdattruoc.Value, txttongtien.Value, txtkhachno.Value, 0,
                                                   txtvat.Value, txtthanhtoan.Value, 0, 0, frmMAIN.ngaygio, False, 1)
                    hdtp.Insert()

                    ' An edited note is added after the old note instead of replacing it.
                    If ghichuchange Then txtghichu.Text = thuephog.ghichu & txtghichu.Text
                    ' All rental fields are set from the form first, and then a single Update call
                    ' saves them.
                    thuephog.congno = txtkhachno.Value
                    thuephog.traphong = dtp2.Value
                    thuephog.giamtru = txtgiamtru.Value
                    thuephog.phuthu = txtphuthu.Value
                    thuephog.kq = 2
                    thuephog.tl = lp.theloai
                    thuephog.mathuephong2 = f.mathuephong
                    thuephog.ghichu = txtghichu.Text
                    ' luukhach saves the customers in dgvkhach and returns the id kept on the
                    ' rental; the print branch reads it through makhach > 0.
                    thuephog.makhach = Cac_ham_dung_chung.luukhach(dgvkhach, thuephog.mathuephong)
                    thuephog.Update()
                    ' A theloai whose last digit is 3 (e.g. 13 or 23) with a service total above 0
                    ' gives room status 6; every other case gives 0, and the log entry records the
                    ' same code.
                    If ((lp.theloai Mod 10 = 3) And txtdichvu.Value > 0) Then
                        phong.settrangthai(6)
                        nhatky.Insert(asset.taikhoan.taikhoan, "Khách thanh toán " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 6)
                    Else
                        phong.settrangthai(0)
                        nhatky.Insert(asset.taikhoan.taikhoan, "Khách thanh toán " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 0)
                    End If

                    ' The form is closed before printing, but the handler keeps running and prints
                    ' from hdtp and thuephog, which are still held in memory.
                    Close()
                    If ckinhoadon.Checked Then
                        Dim tb1 As DataTable
                        ' Batch lines not flagged inhoadon are grouped by name, price and unit, so
                        ' 2 and then 3 of one item at one price print as a single line of 5.
                        tb1 = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & Replace(thuephog.mathuephong, "'", "''") & "' group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia, chi_tiet_lo_hang.don_vi")
                        ' Rows come from thuedo for the rental code in txtmathuephong; they are
                        ' added to tb1's first four columns, so don_vi stays empty for them.
                        Dim tb2 = db.filltb("select thuedo.tendichvu, thuedo.dongia, soluong, thanhtien from thuedo left join dich_vu on thuedo.madichvu = dich_vu.ma_dich_vu where mathuephong = '" & Replace(txtmathuephong.Text, "'", "''") & "' and inhoadon = 0")
                        kt = tb2.Rows.Count > 0
                        If kt Then
                            For i = 0 To tb2.Rows.Count - 1
                                tb1.Rows.Add(tb2.Rows(i)(0), tb2.Rows(i)(1), tb2.Rows(i)(2), tb2.Rows(i)(3))
                            Next
                        End If
                        ' Starts as a walk-in customer and is replaced only when the rental has a
                        ' saved customer id.
                        Dim makhach As New khach(Cac_ham_dung_chung.dich("Khách lẻ"), "", "", "", "")
                        kt = thuephog.makhach > 0
                        If kt Then
                            makhach = New khach(thuephog.makhach)
                        End If

                        ' The array passes the chosen language, theloai and maloaiphong to the
                        ' invoice printer.
                        taohoadon.InHoaDon_TraPhong("hoadon1.html", hdtp, phong, makhach, thuephog, tb1, ckxemtruoc.Checked, txtsoban.Value, lp, {cbngonngu.SelectedValue, lp.theloai, lp.maloaiphong})
                    End If
                    ' Finds the room whose rental has hd_thue equal to the new code from the
                    ' dialog, so the main form refreshes that room's item.
                    Dim maphongmoi As Object = db.filltb("select ma_phong from thue_phong where hd_thue = '" & Replace(f.mathuephong, "'", "''") & "'").Rows(0)(0)
                    frmMAIN.update_item(maphongmoi.ToString)
                Else
                    Cac_ham_dung_chung.thongbao("Thanh toán thất bại. Vui lòng thử lại")
                End If


            End If
            ' The dialog is disposed on both the OK and the cancel path, but only on the path
            ' where the batch check passed.
            f.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Has no effect when the prepaid amount is 0; otherwise opens frmchitiet on its first choice,
    ''' filtered by this rental code.
    ''' </summary>
    Private Sub txtdattruoc_DoubleClick(sender As Object, e As EventArgs) Handles txtdattruoc.DoubleClick
        If txtdattruoc.Value = 0 Then Exit Sub
        Dim f As New frmchitiet
        f.cbb_chon.SelectedIndex = 0
        f.txtvalue.Text = txtmathuephong.Text
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Reacts only to column 12 of data rows; header clicks have RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub dgvkho_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) _
        Handles dgvkho.CellContentClick
        tb.Text = ""
        If e.ColumnIndex = 12 And e.RowIndex >= 0 Then
            Dim f As frmdoigia
            Dim rowindex As Integer
            ' Unless setting.chophepbanam is on, a row whose column 2 value is 0 or less is
            ' refused; AndAlso skips parsing that value when the setting is on.
            If Not setting.chophepbanam AndAlso Cac_ham_dung_chung.strtodouble(dgvkho.Rows(e.RowIndex).Cells(2).Value.ToString) <= 0 Then
                Cac_ham_dung_chung.thongbao("Mặt hàng đã hết trong kho")
                Exit Sub
            End If
            ' Column 4 set to 1 or True, together with permission 53, lets the user change name,
            ' price and quantity in frmdoigia; otherwise one unit is added at the listed price.
            If (dgvkho.Rows(e.RowIndex).Cells(4).Value = 1 Or dgvkho.Rows(e.RowIndex).Cells(4).Value = True) And Cac_ham_dung_chung.phanquyen2(53) Then
                f = New frmdoigia
                f.txttenmathang.Text = dgvkho.Rows(e.RowIndex).Cells(1).Value
                f.txtgia.Value = dgvkho.Rows(e.RowIndex).Cells(7).Value
                f.ShowDialog()
                If f.ok Then
                    ' The edited name and price are used for the match, so a changed price starts
                    ' its own line instead of merging with the old one.
                    rowindex = dgv_find_str(dgvkho.CurrentRow.Cells(0).Value.ToString, f.txttenmathang.Text,
                                            f.txtgia.Value, cbloaikho.SelectedValue)
                    If rowindex = -1 Then
                        ' Column 5 is price times quantity (e.g. 15000 × 3 = 45000); the quantity
                        ' column is written as 0 and set right after the row is selected.
                        dgv_ban_hang.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, f.txttenmathang.Text, 0,
                                              dgvkho.CurrentRow.Cells(3).Value, f.txtgia.Value,
                                              f.txtgia.Value * f.txtsoluong.Value, 0, cbloaikho.SelectedValue,
                                              "", dgvkho.CurrentRow.Cells(2).Value, dgvkho.CurrentRow.Cells(8).Value,
                                              dgvkho.CurrentRow.Cells(9).Value, dgvkho.CurrentRow.Cells(10).Value)
                        dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Selected = True
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(3)
                        dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(2).Value = f.txtsoluong.Value
                    Else
                        ' A matching line is shown again even if hidden, and its columns 9 and 10
                        ' are refreshed from the stock row before the quantity grows.
                        dgv_ban_hang.Rows(rowindex).Visible = True
                        dgv_ban_hang.Rows(rowindex).Selected = True
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(rowindex).Cells(3)
                        dgv_ban_hang.Rows(rowindex).Cells(9).Value = dgvkho.CurrentRow.Cells(2).Value
                        dgv_ban_hang.Rows(rowindex).Cells(10).Value = dgvkho.CurrentRow.Cells(8).Value
                        dgv_ban_hang.Rows(rowindex).Cells(2).Value += f.txtsoluong.Value
                    End If
                End If
                f.Dispose()

            Else
                ' The price is passed as text and compared with the text of column 4, so a match
                ' depends on both giving the same string.
                rowindex = dgv_find_str(dgvkho.CurrentRow.Cells(0).Value.ToString, dgvkho.CurrentRow.Cells(1).Value.ToString,
                                        dgvkho.CurrentRow.Cells(7).Value.ToString, cbloaikho.SelectedValue)
                If rowindex = -1 Then
                    dgv_ban_hang.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, dgvkho.CurrentRow.Cells(1).Value, 1,
                                          dgvkho.CurrentRow.Cells(3).Value, dgvkho.CurrentRow.Cells(7).Value,
                                          dgvkho.CurrentRow.Cells(7).Value, 0, cbloaikho.SelectedValue,
                                          "", dgvkho.CurrentRow.Cells(2).Value, dgvkho.CurrentRow.Cells(8).Value,
                                          dgvkho.CurrentRow.Cells(9).Value, dgvkho.CurrentRow.Cells(10).Value)
                    dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Selected = True
                    dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(3)
                Else
                    dgv_ban_hang.Rows(rowindex).Visible = True
                    dgv_ban_hang.Rows(rowindex).Selected = True
                    dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(rowindex).Cells(3)
                    dgv_ban_hang.Rows(rowindex).Cells(9).Value = dgvkho.CurrentRow.Cells(2).Value
                    dgv_ban_hang.Rows(rowindex).Cells(10).Value = dgvkho.CurrentRow.Cells(8).Value
                    dgv_ban_hang.Rows(rowindex).Cells(2).Value += 1


                End If
            End If

            ' Totals are recomputed after every add or merge.
            tong_tien()

        End If

    End Sub

    Private Sub dgvkho_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) _
        Handles dgvkho.CellValueChanged
    End Sub

    ''' <summary>
    ''' Returns the index of the last row whose code, name, price and stock type all match, or -1
    ''' when none do; String.Equals here is exact and case-sensitive.
    ''' </summary>
    Private Function dgv_find_str(ma_dich_vu As String, tendichvu As String, don_gia As String, makho As String) As Integer
        'dieu kien tim kiem: 
        '+Cung ten
        '+ Cung don gia
        dgv_find_str = -1
        ' The loop does not stop at a match, so a later duplicate row wins.
        For i = 0 To dgv_ban_hang.Rows.Count - 1
            If dgv_ban_hang.Rows(i).Cells(0).Value.ToString.Equals(ma_dich_vu) And
                dgv_ban_hang.Rows(i).Cells(1).Value.ToString.Equals(tendichvu) And
                dgv_ban_hang.Rows(i).Cells(4).Value.ToString.Equals(don_gia) And
                dgv_ban_hang.Rows(i).Cells(7).Value.ToString.Equals(makho) Then dgv_find_str = i
        Next


    End Function
    ''' <summary>
    ''' A tab change is passed to the same handler as a change in cbloaikho.
    ''' </summary>
    Private Sub SuperTabStrip1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabStrip1.SelectedTabChanged
        cbloaikho_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Prints a provisional bill without closing or checking out the rental.
    ''' </summary>
    Private Sub btnintamtinh_Click(sender As Object, e As EventArgs) Handles btnintamtinh.Click
        tong_tien()
        Dim temp As DataTable
        Dim kt As Boolean
        ' temp2 gets only its column layout and no rows before it is passed to the printer.
        Dim temp2 As New DataTable
        temp2.Columns.Add("mathuephong", Type.GetType("System.String"))
        temp2.Columns.Add("date1", Type.GetType("System.DateTime"))
        temp2.Columns.Add("date2", Type.GetType("System.DateTime"))
        temp2.Columns.Add("kieu", Type.GetType("System.Int32"))
        temp2.Columns.Add("soluong", Type.GetType("System.Double"))
        temp2.Columns.Add("thanhtien", Type.GetType("System.Int32"))
        temp2.Columns.Add("dongia", Type.GetType("System.Int32"))

        temp = New DataTable
        temp.Columns.Add("Tên DV")
        temp.Columns.Add("Đơn giá")
        temp.Columns.Add("Số lượng")
        temp.Columns.Add("Thành tiền")
        temp.Columns.Add("donvi")
        temp.Columns.Add("CL")

        kt = dgv_ban_hang.Rows.Count > 0
        If kt Then
            For i = 0 To dgv_ban_hang.Rows.Count - 1
                ' One query per line; lines whose service has inhoadon true are left out, as the
                ' checkout print does with inhoadon = 0.
                kt = Not db.filltb("select inhoadon from dich_vu where ma_dich_vu = " & dgv_ban_hang.Rows(i).Cells(0).Value).Rows(0)(0)
                If kt Then
                    temp.Rows.Add(dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(4).Value,
                                    dgv_ban_hang.Rows(i).Cells(2).Value, dgv_ban_hang.Rows(i).Cells(5).Value,
                                    dgv_ban_hang.Rows(i).Cells(3).Value, dgv_ban_hang.Rows(i).Cells(12).Value)
                End If
            Next
        End If

        Dim makhach As New khach(Cac_ham_dung_chung.dich("Khách lẻ"), "", "", "", "")
        ' Scans every row except the last; a later ticked row replaces an earlier one, so the last
        ' ticked customer is printed, loaded by id if khach.kiemtra finds it, otherwise built from
        ' the grid text.
        kt = dgvkhach.Rows.Count > 1
        If kt Then
            For i = 0 To dgvkhach.Rows.Count - 2
                If dgvkhach.Rows(i).Cells(5).Value Then
                    kt = khach.kiemtra(Cac_ham_dung_chung.strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString))
                    If kt Then
                        makhach = New khach(Cac_ham_dung_chung.strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString))
                    Else
                        makhach = New khach(dgvkhach.Rows(i).Cells(1).Value.ToString, dgvkhach.Rows(i).Cells(2).Value.ToString, dgvkhach.Rows(i).Cells(3).Value.ToString, dgvkhach.Rows(i).Cells(4).Value.ToString, "")
                    End If

                End If

            Next
        End If
        ' With setting.luuintamtinh on, every line is stored with the same timestamp, so all rows
        ' of one print share date1.
        If setting.luuintamtinh Then
            If dgv_ban_hang.Rows.Count > 0 Then
                Dim date1 As DateTime = frmMAIN.ngaygio
                For i = 0 To dgv_ban_hang.Rows.Count - 1
                    Dim s As New hdintamtinh(phong.mathuephong, date1, dgv_ban_hang.Rows(i).Cells(0).Value,
                                        dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(2).Value,
                                        dgv_ban_hang.Rows(i).Cells(3).Value, dgv_ban_hang.Rows(i).Cells(4).Value)
                    s.Insert()
                Next
            End If
        End If
        Dim tdp_temp As thuephong = thuephog
        ' The old surcharge and discount are kept so that the print can show the unsaved form
        ' values and thuephog gets its own values back afterwards.
        Dim phuthu_cu = thuephog.phuthu
        Dim giamtru_cu = thuephog.giamtru

        thuephog.phuthu = txtphuthu.Value
        thuephog.giamtru = txtgiamtru.Value
        nhatky.Insert(asset.taikhoan.taikhoan, "In tạm tính  " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, thuephog.mathuephong, -1)
        taohoadon.InHoaDontamtinh_TraPhong("hoadon1.html", New hoadontraphong(Cac_ham_dung_chung.dich("in tạm tính"), thuephog.mathuephong, "", "", cbbngoaite.Text, "", txtthanhtoan.Value, 0, txtdichvu.Value, txtdattruoc.Value, txttongtien.Value, txtcongno.Value, 0, txtvat.Value, 0, 0, 0, frmMAIN.ngaygio, False, 4) _
                                           , phong, makhach, thuephog, temp, ckxemtruoc.Checked, txtsoban.Value, lp, {cbngonngu.SelectedValue, lp.theloai, lp.maloaiphong}, temp2)
        thuephog.phuthu = phuthu_cu
        thuephog.giamtru = giamtru_cu
        ' With setting.khoahangcafesauintamtinh on, the sales grid is disabled and GroupPanel9 is
        ' hidden after printing.
        If setting.khoahangcafesauintamtinh Then
            dgv_ban_hang.Enabled = False
            GroupPanel9.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Opens frmSelectCom with led set to True.
    ''' </summary>
    Private Sub btnled_Click(sender As Object, e As EventArgs) Handles btnled.Click
        Dim f As New frmSelectCom
        f.led = True
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The percentage applies to the service total only; e.g. 200000 at 10 gives a discount of
    ''' 20000.
    ''' </summary>
    Private Sub txgiamtruphantram_Leave(sender As Object, e As EventArgs) Handles txtgiamtruphantram.Leave
        txtgiamtru.Value = txtdichvu.Value * txtgiamtruphantram.Value / 100
    End Sub
End Class
