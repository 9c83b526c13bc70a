' Runs room checkout and its save-without-checkout alternative for a rental form.
' btntraphong_Click gates checkout through a series of checks: discount or surcharge notes, debt
' only with a guest list, a confirmation dialog, room status, rented items, key cards, invoice and
' stock-batch staleness, and an already-checked-out rental. Only after those does it turn the room
' hardware off, write the invoice (plus one debt-payment invoice per linked rental when settling
' debt), award points, update the rental and room status, print or mail, and send a notification.
' btnthoat_Click saves the edited amounts, note and guests without invoicing. The ValueChanged
' handlers rebuild txttongtien. Option Compare Text makes every string comparison here, such as
' the "Trả đồ" caption checks, case-insensitive.
Option Compare Text

Imports MELVITRO.Cac_ham_dung_chung
Imports MELVITRO.phong_ban

Partial Public Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Trả phòng"
    ''' <summary>
    ''' Trả phòng
    ''' </summary>
    Private Sub btntraphong_Click(sender As Object, e As EventArgs) Handles btntraphong.Click
        ' Totals are refreshed before anything reads txtthanhtoan, so the LED display and every
        ' invoice below use the recomputed amount.
        If Not run Then Exit Sub
        tong_tien()

        If setting.tichhopLED Then LED.viewLED(CInt(txtthanhtoan.Value), "")

        ' For a group checkout, the whole flow is handed to btnluuvathoat_Click and none of the
        ' checks below run.
        If tranhomphong Then btnluuvathoat_Click(sender, e) : Exit Sub


        tb.Text = ""

        'Kiểm tra đã nhập ghi chú nếu giảm trừ - phụ thu
        If setting.kiemtraghichu = True And ((txtgiamtru.Value <> thuephog.giamtru And txtgiamtruphantram.Value <> thuephog.giamtru) Or txtphuthu.Value <> thuephog.phuthu) And (ghichuchange = False Or (ghichuchange And txtghichu.Text.Trim.Length < 3)) And cbbmagg.Text = "" Then
            tb.Text = dich("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
            txtghichu.Focus()
            Exit Sub
        End If


        ' A grid with at most one row counts as a walk-in guest. The guest loop near the end also
        ' stops before the last row.
        If txtkhachno.Value <> 0 Then

            If dgvkhach.RowCount <= 1 Then
                tb.Text = dich("Khách lẻ không thể nợ tiền")
                Exit Sub
            Else
                If MsgBox(dich("Bạn muốn cho khách hàng này nợ phải không ?"), vbQuestion + vbYesNo, dich("Đồng ý")) = vbNo Then Exit Sub
            End If

        End If
        ' Checkout stops here unless the confirmation dialog sets OK.
        Dim xacnhantrap As New frmXacNhanTraPhong
        xacnhantrap.txtthanhtoan.Value = txtthanhtoan.Value
        xacnhantrap.ShowDialog() 'Yêu cầu xác nhận trả phòng

        If xacnhantrap.OK = False Then Exit Sub

        If db.DBtype = 1 Then
            ' Re-reads the status only for DBtype 1. Any value other than 1 means the room changed
            ' elsewhere, so the main tile is refreshed and the form closes.
            If Not db.filltb("select trang_thai from phong where ma_phong = " & phong.maphong).Rows(0)(0) = 1 Then
                thongbao("Phòng đã thay đổi trạng thái")
                frmMAIN.update_item(phong.maphong)
                Me.Close() : Exit Sub
            End If
        End If

        If dgvchothue.Rows.Count > 0 Then
            For i = 0 To dgvchothue.Rows.Count - 1
                ' Column 8 still showing the "Trả đồ" action means an item is still out. The user
                ' is asked once, however many such rows exist.
                If dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Trả đồ") Then
                    If MsgBox(dich("Khách hàng có đồ chưa trả. Bạn có chắc chắn đã nhận lại đồ đã cho thuê ?"), vbYesNo, dich("Cảnh báo trả đồ ")) = vbNo Then Exit Sub
                    Exit For
                End If
            Next
        End If

        ' Each click erases at most one card. With 2 active cards, one is erased, sothe drops to
        ' 1, and the method exits at the check below. A second click erases the last card and lets
        ' checkout continue.
        If license.tichhopkhoatu() And setting.loaikhoatu > 0 And phong.makhoa <> "" Then
            Dim sothe As Integer = thetu.kiemtra_tongsothe_condung(phong.mathuephong)

            If sothe > 0 Then
                Dim mathe As String = ""
                If khoathetu.docthe(mathe) Then
                    If thetu.kiemtra_thecuaphong(mathe, phong.mathuephong) Then
                        If khoathetu.xoathe Then
                            thetu.Update_xoathe(mathe, phong.mathuephong)
                            sothe = sothe - 1
                            If sothe > 0 Then MsgBox("Vui lòng đặt thẻ tiếp theo. Phòng còn " & sothe.ToString & " thẻ còn sử dụng")
                        Else
                            MsgBox("Xóa thẻ thất bại")
                        End If
                    Else : MsgBox("Vui lòng đặt đúng thẻ phòng muốn xóa")
                    End If
                Else : MsgBox("Không tìm thấy thẻ")
                End If

            End If

            If sothe > 0 Then Exit Sub
        End If


        ' A non-empty invoice number that is already stored means this form is stale, so it closes
        ' instead of writing a duplicate.
        If hoadontraphong.kiemtra(sohoadon) And sohoadon <> "" Then
            thongbao("Vui lòng thử lại") : Me.Close() : Exit Sub
        End If


        ' If a service batch for this rental has a higher id than malohangmax, services changed
        ' after the form loaded and the computed totals may be wrong.
        If malohangmax < strtoint(db.filltb("select max(id) from lo_hang where ten_lo_hang = '" & Replace(phong.mathuephong, "'", "''") & "'").Rows(0)(0).ToString) Then
            MsgBox("Kho dịch vụ đã bị thay đổi. Bạn vui lòng thực hiện lại")
            Me.Close() : Exit Sub
        End If


        ' An invoice of type 1 already exists for this rental code. The room is only given its
        ' status: 6 if the time since check-in exceeds thoigiantre minutes and boquadonphong is
        ' off, otherwise 0. With thoigiantre 15 and a 10-minute stay, the status is 0.
        If db.filltb("select ma_hd from hoa_don_tra_phong where ma_hd = '" & Replace(txtmathuephong.Text, "'", "''") & "' and tlhd = 1").Rows.Count > 0 Then
            ghilog("Fix X2 : Phòng đã trả")
            If (frmMAIN.ngaygio - thuephog.nhanphong) > New TimeSpan(0, setting.thoigiantre, 0) And setting.boquadonphong = False Then phong.settrangthai(6) Else phong.settrangthai(0)
            Me.Close() : Exit Sub
        End If

        ' Every write below depends on the hardware switching off. Otherwise only the failure
        ' message at the end is shown.
        If hw_off(phong.bomach, phong.cong) Then
            tatthietbiphu(phong)
            ' Read before the close: Mono hides a closed modal form (and its panels) at once.
            Dim congno As Boolean = grpcongno.Visible
            Me.Close()
            btntraphong.Enabled = False
            ' A fresh invoice number is taken here, after the duplicate check above used the
            ' previous value.
            sohoadon = hoadontraphong.sinhmahoadon
            'Cập nhật tình trạng trả đồ
            If dgvchothue.Rows.Count > 0 Then
                For i = 0 To dgvchothue.Rows.Count - 1
                    ' Items still out are marked returned: caption "Hủy trả", column 12 True,
                    ' column 10 set to 1. Cancelled rows with a non-zero column 5 get column 10
                    ' set to 1, otherwise column 12 False. This runs before luukho.
                    If dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Trả đồ") Then
                        dgvchothue.Rows(i).Cells(8).Value = dich("Hủy trả")
                        dgvchothue.Rows(i).Cells(12).Value = True
                        dgvchothue.Rows(i).Cells(10).Value = 1
                    ElseIf dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Hủy") Then
                        If dgvchothue.Rows(i).Cells(5).Value <> 0 Then
                            dgvchothue.Rows(i).Cells(10).Value = 1
                        Else : dgvchothue.Rows(i).Cells(12).Value = False
                        End If
                    End If
                Next
            End If
            luukho()
            ' luukhach returns the customer id that the invoices and points below are keyed on.
            thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong)

            Dim hdtp As hoadontraphong

            ' Debt settlement runs only when the debt panel was visible before closing and its
            ' checkbox is ticked.
            If congno And ckbcongno.Checked Then
                ' The fraction is dropped. For example, (1,000,000 - 200,000) at 23,000 gives
                ' 34. A rate of 0 throws. Unlike the amount argument, this value does not subtract
                ' txtkhachno.
                Dim songoaite As Integer = Fix((txttongtien.Value - txtdattruoc.Value) / cbbngoaite.SelectedValue)
                hdtp = New hoadontraphong(sohoadon, thuephog.mathuephong, "Trả " & phong.tenphong, asset.taikhoan.taikhoan, cbbngoaite.Text, "", txttongtien.Value - txtdattruoc.Value - txtkhachno.Value, txttienphong.Value, txtdichvu.Value, txtdattruoc.Value, txttongtien.Value, txtkhachno.Value, 0, txtvat.Value, songoaite, thuephog.makhach, 0, frmMAIN.ngaygio, False, 1)
                hdtp.Insert()

                ' Starts from the amount paid minus the main invoice's quydoi. This remainder is
                ' spread over the debt-payment invoices.
                Dim quydoi As Double = txtthanhtoan.Value - hdtp.quydoi
                'Thực hiện tạo hóa đơn
                Dim stt2 As Integer = 0
                ' Rentals whose mathuephong2 points at this rental and still carry non-zero debt.
                ' Each gets its own invoice of type 2 with a new number.
                Dim thanhtoancongno As DataTable = db.filltb("select hd_thue , cong_no from thue_phong where cong_no <> 0 and mathuephong2 = '" & Replace(thuephog.mathuephong, "'", "''") & "'")

                For stt2 = 0 To thanhtoancongno.Rows.Count - 1
                    ' Every row except the last gets Fix(debt / rate), for example 46,000 at
                    ' 23,000 gives 2, and that invoice's quydoi is subtracted from the remainder.
                    ' The last row receives whatever remainder is left.
                    If stt2 = thanhtoancongno.Rows.Count - 1 Then
                        Dim hdtragiongnhan As New hoadontraphong(hoadontraphong.sinhmahoadon, thanhtoancongno.Rows(stt2)(0).ToString, "Thanh toán công nợ", asset.taikhoan.taikhoan, cbbngoaite.Text, thuephog.mathuephong, thanhtoancongno.Rows(stt2)(1), 0, 0, 0, 0, 0, 0, 0, quydoi, thuephog.makhach, 0, frmMAIN.ngaygio, False, 2)
                        hdtragiongnhan.Insert()
                    Else

                        Dim hdtragiongnhan As New hoadontraphong(hoadontraphong.sinhmahoadon, thanhtoancongno.Rows(stt2)(0).ToString, "Thanh toán công nợ", asset.taikhoan.taikhoan, cbbngoaite.Text, thuephog.mathuephong, thanhtoancongno.Rows(stt2)(1), 0, 0, 0, 0, 0, 0, 0, Fix(thanhtoancongno.Rows(stt2)(1) / cbbngoaite.SelectedValue), thuephog.makhach, 0, frmMAIN.ngaygio, False, 2)
                        hdtragiongnhan.Insert()
                        quydoi = quydoi - hdtragiongnhan.quydoi
                    End If

                Next
                ' Runs after all debt-payment invoices are inserted.
                thuephong.Update_congno(thuephog.mathuephong)
                thanhtoancongno.Dispose()

            Else
                ' Without debt settlement, the invoice's converted amount is simply txtthanhtoan.
                hdtp = New hoadontraphong(sohoadon, thuephog.mathuephong, "Trả " & phong.tenphong, asset.taikhoan.taikhoan, cbbngoaite.Text, "", txttongtien.Value - txtdattruoc.Value - txtkhachno.Value, txttienphong.Value, txtdichvu.Value, txtdattruoc.Value, txttongtien.Value, txtkhachno.Value, 0, txtvat.Value, txtthanhtoan.Value, thuephog.makhach, 0, frmMAIN.ngaygio, False, 1)
                hdtp.Insert()
            End If
            Me.Close()

            'Tích điểm cho khách


            tichdiem.tichdiem(hdtp)

            ' Points are spent only after they have been earned on the same invoice.
            If ckbsudungdiem.Checked Then
                tichdiem.sudungdiem(hdtp, txtsudungdiem.Value)
            End If

            If ghichuchange Then
                ' The edited note is appended after ". " unless suaghichu is set, in which case it
                ' replaces the stored note.
                If setting.suaghichu = False Then thuephog.ghichu += ". " & txtghichu.Text Else thuephog.ghichu = txtghichu.Text
            End If
            thuephog.congno = txtkhachno.Value


            ' Called before traphong is overwritten, so Merge receives the old checkout date. It
            ' runs only when the date part differs from dtp2.
            If thuephog.traphong.Date <> dtp2.Value.Date Then ota_updatephongtrong.Merge(phong.maloaiphong, thuephog.nhanphong, thuephog.traphong) 'OTA Update Traphong

            thuephog.traphong = dtp2.Value
            thuephog.giamtru = txtgiamtru.Value
            thuephog.phuthu = txtphuthu.Value
            ' Marks the rental as checked out and copies the room type's category before saving.
            thuephog.kq = 2
            thuephog.tl = lp.theloai
            thuephog.Update()

            ' Same status rule as the early exit above, but measured to the new checkout time from
            ' dtp2 instead of the current time. The log entry carries the chosen status.
            If (thuephog.traphong - thuephog.nhanphong) > New TimeSpan(0, setting.thoigiantre, 0) And setting.boquadonphong = False Then
                phong.settrangthai(6)
                nhatky.Insert(asset.taikhoan.taikhoan, "Khách trả phòng " & phong.tenphong & " = " & themdau(txtthanhtoan.Value) & " " & cbbngoaite.Text, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 6)
            Else
                phong.settrangthai(0)
                nhatky.Insert(asset.taikhoan.taikhoan, "Khách trả phòng " & phong.tenphong & " = " & themdau(txtthanhtoan.Value) & " " & cbbngoaite.Text, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 0)
            End If

            luuthuephong(thuephog.hinhthuc)

            If ckinhoadon.Checked Or setting.guimailthutien Then
                ' Any error while building, printing or mailing the invoice is caught and ignored.
                ' The checkout data has already been saved by this point.
                Try
                    Dim bang As DataTable
                    'Dịch vụ + thuê đồ
                    If setting.chitiethoadon = False Then
                        ' Grouped mode sums quantity and amount per name, price, unit and kind,
                        ' filling both time columns with now(). Detailed mode returns each line
                        ' with its date. Both modes add rented items, flagged 1 with end and start
                        ' times, and only take rows with inhoadon = 0.
                        bang = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi, now(), now() , 0, dich_vu.chung_loai as [CL] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & Replace(thuephog.mathuephong, "'", "''") & "' and tllohang = 2 group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia,chi_tiet_lo_hang.don_vi, dich_vu.chung_loai union all select thuedo.tendichvu, thuedo.dongia, soluong, thanhtien, donvi, ketthuc, batdau , 1, dich_vu.chung_loai as [CL] from thuedo left join dich_vu on thuedo.madichvu = dich_vu.ma_dich_vu where mathuephong = '" & Replace(txtmathuephong.Text, "'", "''") & "' and inhoadon = 0")
                    Else
                        bang = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], so_luong as [Số lượng], thanh_tien as [Thành Tiền],chi_tiet_lo_hang.don_vi, date , now(), 0, dich_vu.chung_loai as [CL] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & Replace(thuephog.mathuephong, "'", "''") & "' and tllohang = 2 union all select thuedo.tendichvu, thuedo.dongia, soluong, thanhtien, donvi, ketthuc, batdau , 1, dich_vu.chung_loai as [CL] from thuedo left join dich_vu on thuedo.madichvu = dich_vu.ma_dich_vu where mathuephong = '" & Replace(txtmathuephong.Text, "'", "''") & "' and inhoadon = 0")
                    End If


                    ' Defaults to a walk-in customer. The stored customer is loaded only when
                    ' makhach is positive.
                    Dim KH As New khach(dich("Khách lẻ"), "", "", "", "")
                    If thuephog.makhach > 0 Then KH = New khach(thuephog.makhach)

                    If ckinhoadon.Checked Then taohoadon.InHoaDon_TraPhong("hoadon1.html", hdtp, phong, KH, thuephog, bang, ckxemtruoc.Checked, txtsoban.Value, lp, cbngonngu.SelectedValue, lp.theloai, lp.maloaiphong)
                    If setting.guimailthutien Then
                        Call gui_mai.sentmailthanhtoan("hoadon1.html", hdtp, phong, KH, thuephog, bang, ckxemtruoc.Checked, txtsoban.Value, lp, cbngonngu.SelectedValue, lp.theloai, lp.maloaiphong)
                    End If


                Catch ex As Exception

                End Try

            End If
            frmMAIN.Timercamon.Enabled = True
            If ckbinchitiet.Checked Then
                Dim order As New frminorder
                order.tp = thuephog : order.p = phong : order.lp = lp : order.ShowDialog() : order.Dispose()
            End If


            ' The first row with column 5 checked decides the name. Otherwise each row overwrites
            ' chutro, so the last row wins. Column 1 is treated as a customer id when
            ' khach.kiemtra accepts it, otherwise as a literal name.
            Dim chutro As String = dich("Khách lẻ")
            If dgvkhach.Rows.Count > 1 Then
                For i = 0 To dgvkhach.Rows.Count - 2
                    If CBool(dgvkhach.Rows(i).Cells(5).Value) Then
                        If khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then chutro = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)).hoten Else chutro = dgvkhach.Rows(i).Cells(1).Value.ToString
                        Exit For
                    ElseIf khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then
                        chutro = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)).hoten
                    Else
                        chutro = dgvkhach.Rows(i).Cells(1).Value.ToString
                    End If
                Next
            End If
            zalo.tbtraphong(phong.tenphong, chutro, txtthanhtoan.Value, thuephog.mathuephong, txtkhachno.Value)


        Else : thongbao("Trả phòng thất bại. Vui lòng thử lại")
        End If
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnluuvathoat.Click

        tb.Text = ""
        ' Saves edits without checking out. The room must still report status 1.
        If phong.gettrangthai <> 1 Then thongbao("Phòng đã thay đổi trạng thái") : Me.Close() : Exit Sub

        'Kiểm tra đã nhập ghi chú nếu giảm trừ - phụ thu
        If setting.kiemtraghichu = True And ((txtgiamtru.Value <> thuephog.giamtru And txtgiamtruphantram.Value <> thuephog.giamtru) Or txtphuthu.Value <> thuephog.phuthu) And (ghichuchange = False Or (ghichuchange And txtghichu.Text.Trim.Length < 3)) And cbbmagg.Text = "" Then
            MsgBox("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
            txtghichu.Focus() : Exit Sub
        End If

        ' Stock and the note are saved with the same note rule as checkout, but a changed note is
        ' appended without a separator.
        luukho()
        If setting.suaghichu Then thuephog.ghichu = txtghichu.Text Else If ghichuchange Then thuephog.ghichu += txtghichu.Text

        ' A non-zero percent box takes precedence over the amount box as the stored discount.
        If txtgiamtruphantram.Value <> 0 Then thuephog.giamtru = txtgiamtruphantram.Value Else thuephog.giamtru = txtgiamtru.Value
        thuephog.phuthu = txtphuthu.Value

        thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong)
        thuephog.magg = cbbmagg.Text
        thuephog.Update()

        If ckbinchitiet.Checked Then
            Dim order As New frminorder
            order.tp = thuephog : order.p = phong : order.lp = lp : order.ShowDialog() : order.Dispose()
        End If

        Me.Close()
        ' After saving, the LED shows the greeting text instead of an amount.
        If setting.tichhopLED Then
            LED.viewLED(setting.cauchao)
        End If

    End Sub

    Private Sub txtphuthu_Leave(sender As Object, e As EventArgs) Handles txtphuthu.Leave
        intergerinput_Leave(txtphuthu)
    End Sub

    Private Sub txtgiamtru_Leave(sender As Object, e As EventArgs) Handles txtgiamtru.Leave
        intergerinput_Leave(txtgiamtru)
    End Sub

    ''' <summary>
    ''' Tổng tiền
    ''' </summary>
    Private Sub txttienphong_ValueChanged(sender As Object, e As EventArgs) Handles txttienphong.ValueChanged
        ' A stored discount from 1 to 100 is treated as a percentage and recomputed from the room
        ' price. Any other value goes through the amount handler. For example, 10 means 10%, while
        ' 150,000 is an amount.
        If thuephog.giamtru <= 100 And thuephog.giamtru > 0 Then
            txtgiamtrutienphong_ValueChanged(sender, e)
        Else
            txtgiamtru_ValueChanged(sender, e)
        End If
        ckbvattienphong_CheckedChanged(sender, e)
        ' With room 500,000, services 100,000, transfer 0, VAT 60,000, surcharge 20,000 and
        ' discount 50,000, the total is 630,000.
        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txtvat.Value + txttienphong.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub txtdichvu_ValueChanged(sender As Object, e As EventArgs) Handles txtdichvu.ValueChanged
        ' The percent discount is recomputed on a service change only when per-item discounts are
        ' enabled and a service discount is set. VAT on services is always recomputed before the
        ' total.
        If setting.giamtruchitiet And txtgiamtrudichvu.Value <> 0 Then
            txtgiamtruphantram_ValueChanged(sender, e)
        End If

        ckbvatdichvu_CheckedChanged(sender, e)
        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txttienphong.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value

    End Sub
#End Region

End Class
