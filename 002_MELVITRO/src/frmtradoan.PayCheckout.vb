' Checks out the rooms ticked in a group's room grid and records their payment. thanhtoan first
' checks that each ticked room has returned its cards and rented items, splits the group discount
' evenly across those rooms and, when hardware is enabled, switches off each room's power. It then
' settles the rooms one at a time: every room but the last goes through traphong, and the last
' goes through traphongcuoi. traphong settles linked debts, writes the room invoice with VAT and a
' currency conversion, sets the room status, prices the stay by room category and saves the rent
' record. The running foreign-currency figure thanhtoanngoaite is passed by reference and reduced
' by each invoice's converted amount.
Option Compare Text
Imports Raltavik
Partial Public Class frmtradoan
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The checkout button stays disabled while this runs, and every early exit turns it back on.
    ''' The exception is the status mismatch, which closes the form instead.
    ''' </summary>
    Private Sub thanhtoan()
        btntraphong.Enabled = False
        ' The grid columns are read by index. Column 2 is the tick box, 1 the room code, 0 the
        ' rent code, 3 the name, 8 the row's own discount, 9 the prepaid amount, 10 the amount
        ' owed, 13 the unreturned cards and 17 the power state.
        Dim giamtru As Integer = txtgiamtru.Value
        Dim soluong As Integer = 0
        Dim row As Integer = 0
        ' This first pass only validates and counts. Nothing is written until every ticked row has
        ' passed the card and item checks.
        For row = 0 To dgvphong.Rows.Count - 1 Step +1
            If dgvphong.Rows(row).Cells(2).Value = True Then
                If dgvphong.Rows(row).Cells(13).Value > 0 Then ' neu con tra the ko cho tra phong
                    thongbao("Vui lòng trả thẻ trước khi thanh toán")
                    btntraphong.Enabled = True
                    Application.DoEvents()
                    Exit Sub
                End If
                If thuedo.kiemtratrado(dgvphong.Rows(row).Cells(0).Value.ToString) = False Then
                    thongbao(dgvphong.Rows(row).Cells(3).Value.ToString & " chưa trả hết đồ. Vui lòng trả hết đồ trước khi thanh toán")
                    btntraphong.Enabled = True
                    Application.DoEvents()
                    Exit Sub
                End If
                soluong = soluong + 1
                ' Each room's own discount is subtracted here, so the group box's figure minus
                ' those per-row discounts is what remains to be shared. The result can go
                ' negative.
                giamtru = giamtru - dgvphong.Rows(row).Cells(8).Value
            End If
        Next
        If soluong > 0 Then
            ' The division gives a Double, and assigning it to an Integer rounds to the nearest
            ' whole number. For example, 100000 shared by 3 rooms gives 33333 per room.
            giamtru = giamtru / soluong
            ' A nonzero share needs a reason. The note must have been edited and be at least 3
            ' characters long, otherwise the user is sent back to the note box.
            If giamtru <> 0 And ((Not ghichuchange) Or (ghichuchange And txtghichu.Text.Length < 3)) Then
                MsgBox("Vui lòng nhập thông tin giảm trừ")
                txtghichu.Focus()
                btntraphong.Enabled = True
                Application.DoEvents()
                Exit Sub
            End If
        Else
            MsgBox("Vui lòng chọn ít nhất 1 phòng thanh toán")
            btntraphong.Enabled = True
            Exit Sub
        End If


        ' This second pass runs only when license.lic.phancung is nonzero. It re-reads each ticked
        ' room from the database before touching its power.
        If Not license.lic.phancung = 0 Then
            For req As Integer = 0 To dgvphong.Rows.Count - 1 Step +1
                If dgvphong.Rows(req).Cells(2).Value = True Then
                    ' kiểm tra chắc chắn đã trả phòng ở máy chủ hay chưa
                    Dim ph As New phong(dgvphong.Rows(req).Cells(1).Value)
                    If db.DBtype = 1 Then
                        ' Under DBtype 1, the last digit of the stored status must be 4 or 1. Any
                        ' other value means the room changed elsewhere, so the main screen item is
                        ' refreshed and the form closes without checking out.
                        If ph.trangthai Mod 10 <> 4 And ph.trangthai Mod 10 <> 1 Then
                            MsgBox("Vui lòng kiểm tra lại trạng thái phòng")
                            frmMAIN.update_item(ph.maphong)
                            Me.Close()
                            Exit Sub
                        End If
                    End If
                    ' kiểm tra nếu đang bật thiết bị điện của phòng thì tắt
                    If dgvphong.Rows(req).Cells(17).Value = 1 Then
                        Application.DoEvents()
                        Threading.Thread.Sleep(100)
                        ' A power value of 1 is switched off through the room's bomach and cong.
                        ' On success, both the grid and the stored status become 4, so a retry
                        ' will not try to switch it off again.
                        If hw_off(ph.bomach, ph.cong) Then
                            dgvphong.Rows(req).Cells(17).Value = 4
                            dgvphong.Rows(req).Cells(18).Value = "Mở điện"
                            ph.trangthai = 4
                            ph.Update()
                        Else
                            thongbao("Không thể tắt điện " & ph.tenphong & ". Vui lòng thử lại")
                            btntraphong.Enabled = True
                            Application.DoEvents()
                            Exit Sub
                        End If
                    End If
                    ' end kiem tra
                End If
            Next
        End If
        thaydoi = True
        ' An edited note is appended to the group booking's own note here. It is also appended to
        ' each rent record later, in traphong.
        If ghichuchange Then
            Dim dp As New datphong(cbtendoan.SelectedValue)
            With dp
                .ghichu = .ghichu & txtghichu.Text
            End With
            dp.Update()
        End If
        dgvphong.CurrentCell = Nothing
        Dim thanhtoanngoaite As Integer = txtthanhtoan.Value
        ' Rows are walked from the bottom up. Because soluong counts down, the topmost ticked row
        ' is the one settled by traphongcuoi.
        For row = dgvphong.Rows.Count - 1 To 0 Step -1
            If dgvphong.Rows(row).Cells(2).Value = True Then
                Threading.Thread.Sleep(100)
                Application.DoEvents()
                Dim phong As New phong(dgvphong.Rows(row).Cells(1).Value)
                Application.DoEvents()

                Dim tp As New thuephong(phong.mathuephong)
                Application.DoEvents()
                Dim lp As New loaiphong(phong.maloaiphong)
                Application.DoEvents()

                ' The group deposit is offered only to the first room reached. After it is moved
                ' into that room's prepaid column and taken off its owed column, txtdoandat is set
                ' to 0.
                If txtdoandat.Value <> 0 Then
                    If MsgBox(thongbaochuoi("Số tiền đoàn đặt '" & themdau(txtdoandat.Value) & "' sẽ tự động chuyển vào tiền đặt trước $1. Bạn nhấn YES để đồng ý ?", phong.tenphong, "", "", ""), vbYesNo, dich("Đồng ý")) = vbYes Then
                        hoadontraphong.Update(tp.mathuephong, cbtendoan.SelectedValue)
                        nhatky.Insert(asset.taikhoan.taikhoan, "Tự động chuyển tiền cọc từ đặt phòng mã " & cbtendoan.SelectedValue & " vào đặt trước " & phong.tenphong & " mã thuê " & tp.mathuephong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, -1)
                        txtdattruoc.Value = txtdattruoc.Value + txtdoandat.Value
                        dgvphong.Rows(row).Cells(9).Value += txtdoandat.Value
                        dgvphong.Rows(row).Cells(10).Value -= txtdoandat.Value
                        txtdoandat.Value = 0
                    End If
                End If
                tp.traphong = ngaygio

                ' When soluong is 1, only one ticked room is left, so that room is sent to
                ' traphongcuoi.
                If soluong = 1 Then
                    traphongcuoi(row, phong, tp, thanhtoanngoaite, giamtru, lp)
                Else
                    traphong(row, phong, tp, thanhtoanngoaite, giamtru, lp)
                End If
                frmMAIN.update_item(phong.maphong)
                soluong -= 1
                If soluong = 0 Then
                    Exit For
                End If
                ' The last room exits the loop before this line, so its row is never hidden. The
                ' form closes anyway.
                dgvphong.Rows(row).Visible = False
                Application.DoEvents()
            End If
        Next
        thongbao("Thanh toán thành công")
        Me.Close()
        ' The invoice is printed after the form has closed, using the group booking selected in
        ' cbtendoan.
        If ckinhoadon.Checked Then
            taohoadon.InHoaDon_tradoan("hoadondoan.html", cbtendoan.SelectedValue, lantra, ckxemtruoc.Checked, txtsoban.Value, CStr(cbngonngu.SelectedValue))
        End If
    End Sub
    Private Sub traphong(ByVal hang As Integer, ByVal phong As phong, ByVal tp As thuephong, ByRef thanhtoanngoaite As Integer, ByVal giamtru As Integer, ByVal lp As loaiphong)
        If ckbcongno.Checked And grpcongno.Visible Then
            ' This looks up open debts whose mathuephong2 is this rent's code. Quotes in the code
            ' are doubled so that the value stays inside the SQL literal.
            Dim dt As DataTable = db.filltb("select hd_thue , cong_no from thue_phong where cong_no <> 0 and mathuephong2 = '" & Replace(tp.mathuephong, "'", "''") & "'")
            For j As Integer = 0 To dt.Rows.Count - 1
                ' Each open debt linked to this rent becomes its own payment invoice of kind 2.
                ' Its converted amount drops any fraction, e.g. 100000 at rate 3 gives 33333.
                Dim hdcongno As New hoadontraphong(hoadontraphong.sinhmahoadon, dt.Rows(j)(0).ToString, "Thanh toán công nợ", asset.taikhoan.taikhoan, cbbngoaite.Text, tp.mathuephong, dt.Rows(j)(1), 0, 0, 0, 0, 0, 0, 0, Fix(dt.Rows(j)(1) / cbbngoaite.SelectedValue), 0, 0, ngaygio, False, 2)
                hdcongno.Insert()
                ' Each debt invoice's converted amount is taken off the caller's running
                ' foreign-currency figure before the room invoice itself is counted.
                thanhtoanngoaite -= hdcongno.quydoi
                thuephong.Update_congno(tp.mathuephong)
            Next
            dt.Dispose()
        End If
        ' tạo hóa đơn
        Dim hd As New hoadontraphong(hoadontraphong.sinhmahoadon, phong.mathuephong, "Trả " & phong.tenphong, asset.taikhoan.taikhoan, cbbngoaite.Text, "", dgvphong.Rows(hang).Cells(10).Value, dgvphong.Rows(hang).Cells(4).Value, lohang.gettiendichvu(tp.mathuephong), dgvphong.Rows(hang).Cells(9).Value _
                               , dgvphong.Rows(hang).Cells(4).Value + dgvphong.Rows(hang).Cells(5).Value + dgvphong.Rows(hang).Cells(6).Value + dgvphong.Rows(hang).Cells(7).Value - dgvphong.Rows(hang).Cells(8).Value, 0, 0, 0, 0, 0, 0, ngaygio, False, 1)
        ' tính thuế
        If ckbvattongtien.Checked Then
            ' VAT on the total is 8% of room plus services plus transfer and surcharge, less both
            ' discounts. For example, 1000000 + 200000 with no extras gives 96000. The separate
            ' options below count only services and room.
            hd.vat = (hd.tienphong + hd.tiendichvu + tp.chuyenphong + tp.phuthu - tp.giamtru - giamtru) * 0.08
        Else
            If ckbvatdichvu.Checked Then
                hd.vat += hd.tiendichvu * 0.08
            End If
            If ckbvattienphong.Checked Then
                hd.vat += hd.tienphong * 0.08
            End If
        End If
        ' The total is room plus services plus VAT plus surcharge plus transfer, less the rent's
        ' discount and this room's share of the group discount. For example, 1000000 + 200000 +
        ' 96000 with nothing else gives 1296000.
        hd.tongtien = hd.tienphong + hd.tiendichvu + hd.vat + tp.phuthu - tp.giamtru - giamtru + tp.chuyenphong
        ' In pay-later mode the whole remainder after the prepaid amount is booked as debt.
        ' Otherwise it is booked as paid now, and debt is left at 0.
        If thanhtoansau Then
            hd.tienthanhtoan = 0
            hd.no = hd.tongtien - hd.dattruoc
        Else
            hd.tienthanhtoan = hd.tongtien - hd.dattruoc
            hd.no = 0
        End If
        ' The paid amount is converted by truncating division by the selected rate. For example,
        ' 250000 at rate 3 gives 83333.
        hd.quydoi = Fix(hd.tienthanhtoan / cbbngoaite.SelectedValue)
        hd.Insert()


        ' The status depends on how long the stay lasted. If thoigiantre is 15, a 10-minute stay
        ' sets status 0 and a 20-minute stay sets status 6, and the log entry carries the same
        ' code.
        If frmMAIN.ngaygio - tp.nhanphong > New TimeSpan(0, setting.thoigiantre, 0) Then
            phong.settrangthai(6, phong.maphong)
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách trả đoàn phòng " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 6)
        Else
            phong.settrangthai(0, phong.maphong)
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách trả đoàn phòng " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 0)
        End If
        ' them ngoại tệ
        thanhtoanngoaite -= hd.quydoi

        If ghichuchange Then
            With tp
                .ghichu = .ghichu & txtghichu.Text
            End With
        End If
        tp.congno = hd.no
        ' The stored discount combines the row's own discount with this room's share of the group
        ' discount, matching what the total above subtracted.
        tp.giamtru = dgvphong.Rows(hang).Cells(8).Value + giamtru
        tp.phuthu = dgvphong.Rows(hang).Cells(7).Value
        tp.traphong = ngaygio
        tp.kq = 2


        ' Pricing depends on the last digit of the room type. The value 0 takes this branch, 1 or
        ' 2 take the segmented branch below, and anything else takes the final one.
        If lp.theloai Mod 10 = 0 Then ' phòng thường
            ' A chotkiemtoan of 0 prices the stay from check-in. Otherwise pricing starts at
            ' timekiemtoan, and only the time after it is charged.
            If tp.chotkiemtoan = 0 Then
                ' Form 7 uses the rent's own price string with calculation mode 3. With no price
                ' string, the contract value is written as a single detail line for the whole
                ' stay.
                If tp.hinhthuc = 7 Then
                    If tp.chuoigia <> "" Then
                        Dim tienphong As New Raltavik.Tien_phong
                        tienphong.set(tp.chuoigia, tp.nhanphong, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                        tienphong.tinhtien(3)
                        luuthuephong(lp.theloai, tp, tienphong)
                    Else
                        chitietthuephong.Insert(tp.nhanphong, ngaygio, 0, 0, tp.giatrihopdong, tp.mathuephong, tp.hinhthuc, tp.maphong, "")
                    End If
                Else
                    Dim ct As String = chuoigia(lp, tp.nhanphong, ngaygio, tp.songuoi)
                    Dim tienphong As New Raltavik.Tien_phong
                    tienphong.set(ct, tp.nhanphong, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                    ' If the stored form is 0 or the price string does not support it, the form
                    ' Tien_phong picks for itself is saved into the rent before pricing.
                    If tienphong.theloai(tp.hinhthuc) = False Or tp.hinhthuc = 0 Then
                        tp.hinhthuc = tienphong.auto
                    End If
                    tienphong.tinhtien(tp.hinhthuc)
                    luuthuephong(lp.theloai, tp, tienphong)
                End If
            Else
                ' When timekiemtoan is already at or after the checkout time, nothing is repriced.
                ' Only the detail rows are adjusted, through Update_kiemtoandemtratruoc.
                If tp.timekiemtoan < ngaygio Then
                    If tp.hinhthuc = 7 Then
                        If tp.chuoigia <> "" Then
                            Dim tienphong As New Raltavik.Tien_phong
                            tienphong.set(tp.chuoigia, tp.timekiemtoan, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                            tienphong.nghingayramuon()
                            luuthuephong(lp.theloai, tp, tienphong)
                        End If
                    Else
                        Dim ct As String = chuoigia(lp, tp.timekiemtoan, ngaygio, tp.songuoi)
                        Dim tienphong As New Raltavik.Tien_phong
                        tienphong.set(ct, tp.timekiemtoan, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                        tienphong.nghingayramuon()


                        luuthuephong(lp.theloai, tp, tienphong)
                    End If
                Else
                    chitietthuephong.Update_kiemtoandemtratruoc(tp.mathuephong, tp.timekiemtoan, ngaygio)
                End If
            End If
        ElseIf lp.theloai Mod 10 = 2 Or lp.theloai Mod 10 = 1 Then
            ' For types 1 and 2, the stay is cut at the boundaries given by
            ' chuoiphantachgiokaraoke, and each slice can be priced with its own price string.
            Dim tg() As Date = phantachgio(tp.nhanphong, ngaygio, setting.chuoiphantachgiokaraoke, tp.hinhthuc)
            Dim tienphong As Integer = 0
            Dim giaflashsale() As String = lp.chuoigia.Split(";")
            Dim tungio As Integer = 0
            ' Field 6 of the type's price string is optional and read only when at least 7 fields
            ' exist. A value of 2 forces whole-span pricing.
            If giaflashsale.Length >= 7 Then
                tungio = strtoint(giaflashsale(6))
            End If
            ' Slice pricing applies only when the stay outlasts the minutes in field 3, field 6 is
            ' not 2, and there are more than two boundaries, which means at least two slices.
            If strtoint(giaflashsale(3)) < (ngaygio - tp.nhanphong).TotalMinutes And tungio <> 2 And tg.Length > 2 Then
                Dim Row As Integer
                For Row = 0 To tg.Length - 2 Step +1
                    Dim ct As String = chuoigia(lp, tg(Row), tg(Row + 1), tp.songuoi)
                    Dim dv As New Raltavik.Tien_ban(xoatimetre_karaoke(ct), tg(Row), tg(Row + 1))
                    tienphong += dv.tienbandalamtrong
                Next
            Else
                ' Otherwise the whole stay from check-in to checkout is priced with one price
                ' string.
                Dim ct As String = chuoigia(lp, tp.nhanphong, ngaygio, tp.songuoi)
                Dim dv As New Raltavik.Tien_ban(ct, tp.nhanphong, ngaygio)
                tienphong += dv.tienbandalamtrong
            End If


        Else ' hotel quận

            ' Other room types build a single Tien_ban over the whole stay from one price string.
            Dim ct As String = chuoigia(lp, tp.nhanphong, ngaygio, tp.songuoi)
            Dim dv As New Raltavik.Tien_ban(ct, tp.nhanphong, ngaygio)
        End If

        ' All rent fields set above, including the checkout time, debt, discount, surcharge and
        ' result 2, are saved in this one update.
        tp.Update()

    End Sub
End Class
