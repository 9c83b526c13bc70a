Option Compare Text
Imports DevComponents.DotNetBar
Imports System.Text.RegularExpressions

Partial Public Class frmthuephong
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>The stay being saved: the loaded stay, or the new one once btnluu has inserted it.</summary>
    Dim thuephog As thuephong
    Dim tp As New Raltavik.Tien_phong

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        Dim hinhthuc As Integer = strtoint(Convert.ToString(cbb_hinh_thuc.SelectedValue))
        Dim songuoi As Integer = strtoint(Convert.ToString(cbsonguoi.SelectedValue))
        Dim chuoigiahd As String = ""
        Dim giatrihd As Integer = 0
        ' Contract stays (7) keep either a one-day price as a price string (index 0) or the
        ' contract total (index 1). Karaoke with manual pricing keeps the hourly price as a string.
        If ttp.lp.theloai Mod 10 = 0 And hinhthuc = 7 Then
            If cbbchonhd.SelectedIndex = 0 Then
                chuoigiahd = returnchuoigia(ttp.lp.chuoigia, CInt(txtgiatrihd.Value))
            Else
                giatrihd = CInt(txtgiatrihd.Value)
            End If
        ElseIf ttp.lp.theloai Mod 10 = 2 And setting.suagiakaraokethucong Then
            chuoigiahd = returnchuoigiakara(ttp.lp.chuoigia, CInt(txtgiatrihd.Value))
        End If
        Dim suagia As Boolean = kiemtrasuagia(0) <> cbb_hinh_thuc.Text Or kiemtrasuagia(1) <> cbbchonhd.GetItemText(cbbchonhd.SelectedItem) Or kiemtrasuagia(2) <> txtgiatrihd.Value.ToString

        Dim suathue As Boolean = (ttp.p.trangthai = 1 Or ttp.p.trangthai = 4) AndAlso ttp.tp IsNot Nothing AndAlso thuephong.kiemtra(ttp.tp.mathuephong)
        If suathue Then
            thuephog = New thuephong(ttp.tp.mathuephong)
            If (setting.kiemtraghichu And (txtgiamtru.Value <> thuephog.giamtru Or txtphuthu.Value <> thuephog.phuthu) And (ghichuchange = False Or (ghichuchange And txtlydo.Text.Length < 3))) Then
                thongbao("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
                txtlydo.Focus()
                Exit Sub
            End If
            btnluu.Enabled = False
            Application.DoEvents()
            If ghichuchange Then thuephog.ghichu += ". " & txtlydo.Text
            thuephog.songuoi = songuoi
            thuephog.taisan = txt_tai_san.Text
            thuephog.hinhthuc = hinhthuc
            thuephog.chuoigia = chuoigiahd
            thuephog.giatrihopdong = giatrihd
            thuephog.phuthu = txtphuthu.Value
            thuephog.giamtru = txtgiamtru.Value
            thuephog.chuyenphong = txtchuyenphong.Value
            thuephog.hoahong = txtphisale.Value
            thuephog.nguoilon = txtnguoilon.Value
            thuephog.treem = txttreem.Value
            thuephog.ansang = txtansang.Value
            thuephog.magg = cbbmagg.Text
            thuephog.nhanphong = dtp1.Value
            thuephog.traphong = dtp2.Value
            thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong)
            thuephog.madatphong = return_madatphong()
            thuephog.Update()
            If thoigiannhanphong <> dtp1.Value Then
                zalo.tbsuathoigiannhanphong(ttp.p.tenphong, thoigiannhanphong, dtp1.Value, thuephog.mathuephong)
                nhatky.Insert(asset.taikhoan.taikhoan, "Sửa thời gian nhận phòng " & thoigiannhanphong.ToString("HH:mm dd/MM/yyyy") & " => " & dtp1.Value.ToString("HH:mm dd/MM/yyyy"), frmMAIN.ngaygio, ttp.p.maphong, thuephog.mathuephong, -1)
            End If
        Else
            If (setting.kiemtraghichu And (txtgiamtru.Value <> 0 Or txtphuthu.Value <> 0) And (ghichuchange = False Or (ghichuchange And txtlydo.Text.Length < 3))) Then
                thongbao("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
                txtlydo.Focus()
                Exit Sub
            End If
            ' A room taken meanwhile from another screen is not checked in twice.
            If ttp.p.gettrangthai <> 0 Then
                thongbao("Phòng đang được sử dụng")
                Me.Close()
                Exit Sub
            End If
            ' Nothing is saved unless the room's power is switched on.
            If Not hw_on(ttp.p.bomach, ttp.p.cong) Then
                thongbao("Thuê phòng thất bại.Vui lòng Thử lại")
                Exit Sub
            End If
            btnluu.Enabled = False
            Application.DoEvents()
            thuephog = New thuephong(thuephong.taoma(), txt_tai_san.Text, txtlydo.Text, txtphuthu.Value, txtgiamtru.Value, ttp.p.maphong, hinhthuc, 0, txtchuyenphong.Value, txtphisale.Value, 0, 0, dtp1.Value, dtp2.Value, giatrihd, songuoi, chuoigiahd, ttp.lp.theloai, 1, "", txtnguoilon.Value, txttreem.Value, txtansang.Value, return_madatphong(), frmMAIN.ngaygio, 0, 0, cbbmagg.Text)
            thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong)
            ' The room is marked occupied and linked to the stay only when the insert succeeds.
            If thuephog.Insert Then
                ttp.p.trangthai = 1
                ttp.p.mathuephong = thuephog.mathuephong
                ttp.p.Update()
            End If
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách thuê  " & ttp.p.tenphong, frmMAIN.ngaygio, ttp.p.maphong, thuephog.mathuephong, ttp.p.trangthai)
            If thoigiannhanphong <> dtp1.Value Then
                zalo.tbsuathoigiannhanphong(ttp.p.tenphong, thoigiannhanphong, dtp1.Value, thuephog.mathuephong)
                nhatky.Insert(asset.taikhoan.taikhoan, "Sửa thời gian nhận phòng " & thoigiannhanphong.ToString("HH:mm dd/MM/yyyy") & " => " & dtp1.Value.ToString("HH:mm dd/MM/yyyy"), frmMAIN.ngaygio, ttp.p.maphong, thuephog.mathuephong, -1)
            End If
        End If
        If suagia Then
            nhatky.Insert(asset.taikhoan.taikhoan, "Sửa giá " & ttp.p.tenphong & " " & kiemtrasuagia(0) & " " & kiemtrasuagia(1) & " " & kiemtrasuagia(2) & " => " & cbb_hinh_thuc.Text & " " & cbbchonhd.GetItemText(cbbchonhd.SelectedItem) & " " & txtgiatrihd.Value.ToString, frmMAIN.ngaygio, ttp.p.maphong, thuephog.mathuephong, -1)
        End If

        ' The prepayment is entered in the chosen currency and stored at its rate (1 for the home
        ' currency).
        If txtthanhtoantruoc.Value <> 0 Then
            Dim ht As New hoadontraphong(hoadontraphong.sinhmahoadon, thuephog.mathuephong, "Khách đặt trước", asset.taikhoan.taikhoan, cbbngoaite.Text, "", txtthanhtoantruoc.Value * cbbngoaite.SelectedValue, 0, 0, 0, 0, 0, 0, 0, txtthanhtoantruoc.Value, 0, 0, frmMAIN.ngaygio, False, 0)
            ht.Insert()
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách đặt cọc " & ht.tienthanhtoan, frmMAIN.ngaygio, ttp.p.maphong, thuephog.mathuephong, -1)
            If ckbinphieuthu.Checked Then
                taohoadon.InHoaDon_TraPhong("hoadon0.html", ht, ttp.p, laykhachchinh(), thuephog, New DataTable, True, 1, ttp.lp, {ttp.lp.theloai, ttp.lp.maloaiphong})
            End If
            ' A new stay sends its deposit with the check-in notice below.
            If suathue Then zalo.tbdatcoc(ttp.p.tenphong, txtthanhtoantruoc.Value, thuephog.mathuephong)
        End If
        luukho()
        luuchothue()
        If ckbinchitiet.Checked Then
            Dim el As frminorder = New frminorder
            el.tp = thuephog
            el.p = ttp.p
            el.lp = ttp.lp
            el.ShowDialog()
            el.Dispose()
        End If
        If Not suathue Then
            Dim tenkhach As String = dich("Khách lẻ")
            Dim kc As khach = laykhachchinh()
            If kc.hoten <> "" Then tenkhach = kc.hoten
            zalo.tbnhanphong(ttp.p.tenphong, tenkhach, txtthanhtoantruoc.Value, thuephog.mathuephong)
        Else
            thongbao("Cập nhật thành công")
        End If
        Me.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The guest ticked in column 5: a saved customer by id, or one built from the typed cells for
    ''' the receipt; "Khách lẻ" when none is ticked.
    ''' </summary>
    Private Function laykhachchinh() As khach
        Dim khch As khach = New khach(dich("Khách lẻ"), "", "", "", "")
        If dgvkhach.Rows.Count > 1 Then
            For i As Integer = 0 To dgvkhach.Rows.Count - 2
                If dgvkhach.Rows(i).Visible And dgvkhach.Rows(i).Cells(5).Value Then
                    If khach.kiemtra(strtoint(Convert.ToString(dgvkhach.Rows(i).Cells(1).Value))) Then
                        khch = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString))
                    Else
                        khch = New khach(Convert.ToString(dgvkhach.Rows(i).Cells(1).Value), Convert.ToString(dgvkhach.Rows(i).Cells(2).Value), Convert.ToString(dgvkhach.Rows(i).Cells(3).Value), Convert.ToString(dgvkhach.Rows(i).Cells(4).Value), "")
                    End If
                End If
            Next
        End If
        Return khch
    End Function

    Private Function return_madatphong() As Integer
        If cbbnhomphong.SelectedIndex = -1 And cbbnhomphong.Text.Trim = "" Then
            Return 0
        ElseIf cbbnhomphong.SelectedIndex = -1 And cbbnhomphong.Text.Trim <> "" Then
            ' A typed group name that matches no open group creates that group.
            Dim t_datphong As New datphong(datphong.taoma, 0, frmMAIN.ngaygio, "", cbbnhomphong.Text, dtp1.Value, dtp2.Value, "", "", "", "", "", 0, 0, 0, 0)
            t_datphong.Insert()
            Return t_datphong.madatphong
        Else
            Return cbbnhomphong.SelectedValue
        End If
    End Function

    ''' <summary>
    ''' The expected room charge from check-in (dtp1) to check-out (dtp2), by the chosen stay type,
    ''' guest price and contract value.
    ''' </summary>
    Private Sub tinhtien()
        Dim lp As loaiphong = ttp.lp
        Dim songuoi As Integer = strtoint(Convert.ToString(cbsonguoi.SelectedValue))
        Dim hinhthuc As Integer = strtoint(Convert.ToString(cbb_hinh_thuc.SelectedValue))
        Try
            If lp.theloai Mod 10 = 0 Then
                If hinhthuc = 7 Then
                    If cbbchonhd.SelectedIndex = 1 Then
                        txttienphongdukien.Value = txtgiatrihd.Value
                    Else
                        tp.set(returnchuoigia(lp.chuoigia, CInt(txtgiatrihd.Value)), dtp1.Value, dtp2.Value, setting.thoigiantrongio, setting.thoigiantre)
                        txttienphongdukien.Value = tp.nghingay * setting.nhantien
                    End If
                Else
                    tp.set(chuoigia(lp, dtp1.Value, dtp2.Value, songuoi), dtp1.Value, dtp2.Value, setting.thoigiantrongio, setting.thoigiantre)
                    ' An unset stay type, or one the price string does not offer, is priced the
                    ' way tp.auto picks.
                    If hinhthuc < 1 Or hinhthuc > 5 OrElse tp.theloai(hinhthuc) = False Then hinhthuc = tp.auto
                    txttienphongdukien.Value = tp.tinhtien(hinhthuc) * setting.nhantien
                End If
            Else
                Dim chuoi As String = chuoigia(lp, dtp1.Value, dtp2.Value, songuoi)
                If lp.theloai Mod 10 = 2 And setting.suagiakaraokethucong Then chuoi = returnchuoigiakara(lp.chuoigia, CInt(txtgiatrihd.Value))
                Dim tienban As New Raltavik.Tien_ban(chuoi, dtp1.Value, dtp2.Value)
                txttienphongdukien.Value = tienban.tienbandalamtrong
            End If
        Catch ex As Exception
            txttienphongdukien.Value = 0
        End Try
    End Sub

    Private Sub loaddv()
        dgv_ban_hang.Rows.Clear()
        Dim dt As DataTable = chitietlohang.filldv(ttp.tp.mathuephong)
        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                ' Rows whose quantity is zero are not shown.
                If strtodouble(dt.Rows(i)(2).ToString) = 0 Then Continue For
                ' Column 2 is copied into column 6 as the saved baseline; luukho saves the
                ' difference.
                dgv_ban_hang.Rows.Add(dt.Rows(i)(0).ToString, dt.Rows(i)(1).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(3).ToString, dt.Rows(i)(4).ToString, dt.Rows(i)(5).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(6).ToString, "", strtodouble(dt.Rows(i)(8).ToString), dt.Rows(i)(10).ToString, dt.Rows(i)(7).ToString, "", dt.Rows(i)(11).ToString)
            Next
        End If
        loadchothue()
    End Sub

    Private Sub loadchothue()
        If setting.chucnang(setting.type_chucnang.thuedo) = False Then Exit Sub
        dgvchothue.Rows.Clear()
        Dim tb As DataTable = db.filltb("select madichvu, tendichvu, soluong, dongia, donvi, thanhtien, batdau, ketthuc, tinhtrang, mathue, makho, thuedo.giavon, chung_loai from thuedo left join dich_vu on thuedo.madichvu = dich_vu.ma_dich_vu where mathuephong = @str", ttp.tp.mathuephong)
        For i As Integer = 0 To tb.Rows.Count - 1
            If tb.Rows(i)(8) = 1 Then
                dgvchothue.Rows.Add(tb.Rows(i)(0), tb.Rows(i)(1), tb.Rows(i)(2), tb.Rows(i)(3), tb.Rows(i)(4), tb.Rows(i)(5), tb.Rows(i)(6), tb.Rows(i)(7), "Đã trả", "Đã trả", tb.Rows(i)(8), tb.Rows(i)(9), False, tb.Rows(i)(10), tb.Rows(i)(11), tb.Rows(i)(12))
            Else
                Dim batdau As Date = tb.Rows(i)(6)
                Dim giatien As Integer = giachothue(tb.Rows(i)(0), batdau, frmMAIN.ngaygio)
                Dim cacgia() As String = Regex.Split(db.filltb("select chothue from dich_vu where ma_dich_vu = " & CInt(tb.Rows(i)(0))).Rows(0)(0).ToString, ";")
                Dim max As Integer = giatien
                Dim soluong As Double = 1
                If (cacgia(6) = "Lần" Or cacgia(6) = "Giờ") And cacgia(0) <> 0 Then
                    max = CInt(cacgia(0))
                    soluong = Math.Round(giatien / max, 2)
                End If
                If cacgia(6) = "Ngày" And cacgia(5) <> 0 Then
                    max = CInt(cacgia(5))
                    soluong = giatien / max
                End If
                If cacgia(6) = "Giờ" And cacgia(0) = 0 Then
                    max = 0
                    soluong = Math.Round((frmMAIN.ngaygio - batdau).TotalHours, 2)
                End If
                dgvchothue.Rows.Add(tb.Rows(i)(0), tb.Rows(i)(1), soluong, max, cacgia(6), giatien, tb.Rows(i)(6), frmMAIN.ngaygio, "Trả đồ", "Đang thuê", tb.Rows(i)(8), tb.Rows(i)(9), False, tb.Rows(i)(10), tb.Rows(i)(11), tb.Rows(i)(12))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Saves the rental rows flagged in column 12: new ones (no rental id in column 11) are
    ''' inserted, others updated; a batch header "Cho thuê" is written when one is new or undone.
    ''' </summary>
    Private Sub luuchothue()
        If setting.chucnang(setting.type_chucnang.thuedo) = False Then Exit Sub
        Dim cothem As Boolean = False
        For i As Integer = 0 To dgvchothue.Rows.Count - 1
            If CBool(dgvchothue.Rows(i).Cells(12).Value) = True Then
                If dgvchothue.Rows(i).Cells(11).Value.ToString = "" Or dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Hủy trả") Then
                    cothem = True
                    Exit For
                End If
            End If
        Next
        If Not cothem Then Exit Sub
        Dim lh As lohang = New lohang(0, thuephog.mathuephong, 0, 0, "Cho thuê", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 5, thuephog.maphong)
        lh.Insert()
        For i As Integer = 0 To dgvchothue.Rows.Count - 1
            If CBool(dgvchothue.Rows(i).Cells(12).Value) = True Then
                Dim t1 As thuedo = New thuedo(0, CInt(dgvchothue.Rows(i).Cells(0).Value), CDbl(dgvchothue.Rows(i).Cells(2).Value), CInt(dgvchothue.Rows(i).Cells(3).Value), CInt(dgvchothue.Rows(i).Cells(13).Value), CStr(dgvchothue.Rows(i).Cells(1).Value), CStr(dgvchothue.Rows(i).Cells(4).Value), thuephog.mathuephong, CDate(dgvchothue.Rows(i).Cells(6).Value), CDate(dgvchothue.Rows(i).Cells(7).Value), CInt(dgvchothue.Rows(i).Cells(10).Value), 0, CInt(dgvchothue.Rows(i).Cells(5).Value), CDbl(dgvchothue.Rows(i).Cells(14).Value))
                If dgvchothue.Rows(i).Cells(11).Value.ToString = "" Then
                    t1.Insert()
                    Dim c1 As chitietlohang = New chitietlohang(t1.madichvu, 1, 0, lh.malohang, 0, CInt(dgvchothue.Rows(i).Cells(13).Value), 0, t1.tendichvu, t1.donvi, CInt(dgvchothue.Rows(i).Cells(13).Value), -1, 0)
                    c1.Insert()
                Else
                    t1.mathue = CInt(dgvchothue.Rows(i).Cells(11).Value)
                    t1.Update()
                    If dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Hủy trả") Then
                        Dim c1 As chitietlohang = New chitietlohang(t1.madichvu, 1, 0, lh.malohang, 0, CInt(dgvchothue.Rows(i).Cells(13).Value), 0, t1.tendichvu, t1.donvi, CInt(dgvchothue.Rows(i).Cells(13).Value), 1, 0)
                        c1.thanhtien = CInt(dgvchothue.Rows(i).Cells(5).Value)
                        c1.Insert()
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>True when any sale row's quantity differs from its loaded baseline in column 6.</summary>
    Private Function luukq() As Boolean
        For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
            If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Saves the change of the sales grid as one "Bán hàng" batch of the stay, with automatic
    ''' processing of products that have a recipe.
    ''' </summary>
    Private Sub luukho()
        If Not luukq() Then Exit Sub
        Dim gg As Integer = 0
        For a As Integer = 0 To dgv_ban_hang.Rows.Count - 1
            gg += (dgv_ban_hang.Rows(a).Cells(2).Value - dgv_ban_hang.Rows(a).Cells(6).Value) * dgv_ban_hang.Rows(a).Cells(4).Value
        Next
        Dim q As New lohang(0, thuephog.mathuephong, 0, gg, "Bán hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 2, thuephog.maphong)
        q.Insert()
        nhatky.Insert(asset.taikhoan.taikhoan, "Cập nhật dịch vụ " & ttp.p.tenphong, frmMAIN.ngaygio, ttp.p.maphong, thuephog.mathuephong, -1)
        If setting.tudongchebien Then
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                If kiemtrachebien(dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(i).Cells(9).Value.ToString)) And (strtoint(dgv_ban_hang.Rows(i).Cells(10).Value) <> 0 Or dgv_ban_hang.Rows(i).Cells(10).Value) Then
                    Dim tamthoi = New lohang(0, q.mathuephong, 0, 0, "Chế biến tự động", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 3, thuephog.maphong)
                    For a As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                        If kiemtrachebien(dgv_ban_hang.Rows(a).Cells(2).Value - dgv_ban_hang.Rows(a).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(a).Cells(9).Value.ToString)) And (strtoint(dgv_ban_hang.Rows(a).Cells(10).Value) <> 0 Or dgv_ban_hang.Rows(a).Cells(10).Value) Then
                            Dim idsp = dgv_ban_hang.Rows(a).Cells(0).Value
                            Dim dt = db.filltb("select manguyenlieu, soluong, ten_dich_vu, don_vi, giavon  from chebien inner join dich_vu on chebien.manguyenlieu = dich_vu.ma_dich_vu where masanpham = " & strtoint(idsp) & " and soluong <> 0")
                            If dt.Rows.Count > 0 Then
                                Dim soluong As Integer = dgv_ban_hang.Rows(a).Cells(2).Value - dgv_ban_hang.Rows(a).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(a).Cells(9).Value.ToString)
                                Dim ten = dgv_ban_hang.Rows(a).Cells(1).Value
                                Dim dvt = dgv_ban_hang.Rows(a).Cells(3).Value
                                Dim dongia = dgv_ban_hang.Rows(a).Cells(7).Value
                                Dim gg2 As Integer = 0
                                If tamthoi.malohang = 0 Then tamthoi.Insert()
                                For b As Integer = 0 To dt.Rows.Count - 1
                                    Dim ctlh = New chitietlohang(dt.Rows(b)(0), dt.Rows(b)(1) * soluong, 0, tamthoi.malohang, 0, dongia, 0, dt.Rows(b)(2), dt.Rows(b)(3), dongia, True, dt.Rows(b)(4))
                                    ctlh.Insert()
                                    If setting.tudongtinhgiavongsp Then gg2 += dt.Rows(b)(1) * dt.Rows(b)(4)
                                Next
                                If setting.tudongtinhgiavongsp Then
                                    Dim tk2 = db.filltb("Select dich_vu.ma_dich_vu, sum(so_luong * heso) as [tonkho], dich_vu.giavon from (( chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang where dich_vu.ma_dich_vu = " & strtoint(idsp) & " group by dich_vu.ma_dich_vu, dich_vu.giavon ")
                                    If tk2.Rows.Count > 0 Then
                                        If tk2.Rows(0)(1) + soluong <> 0 Then
                                            dichvu.Updategiavon(idsp, Convert.ToInt32((tk2.Rows(0)(1) * tk2.Rows(0)(2) + gg2 * soluong) / (tk2.Rows(0)(1) + soluong)))
                                            dgv_ban_hang.Rows(a).Cells(11).Value = Convert.ToInt32((tk2.Rows(0)(1) * tk2.Rows(0)(2) + gg2 * soluong) / (tk2.Rows(0)(1) + soluong))
                                        End If
                                    Else
                                        dichvu.Updategiavon(idsp, gg2)
                                        dgv_ban_hang.Rows(a).Cells(11).Value = gg2
                                    End If
                                End If
                                Dim ctlh2 = New chitietlohang(idsp, soluong, 0, tamthoi.malohang, 0, 0, dongia, ten, dvt, dongia, 1, gg2)
                                ctlh2.Insert()
                            End If
                        End If
                    Next
                    Exit For
                End If
            Next
        End If
        For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
            If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                Dim ctlh = New chitietlohang(dgv_ban_hang.Rows(i).Cells(0).Value, dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value, dgv_ban_hang.Rows(i).Cells(4).Value, q.malohang, 0, dgv_ban_hang.Rows(i).Cells(7).Value, 0, dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(3).Value, dgv_ban_hang.Rows(i).Cells(7).Value, True, dgv_ban_hang.Rows(i).Cells(11).Value)
                ctlh.Insert()
            End If
        Next
    End Sub

    Private Sub cbloaikho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbloaikho.SelectedIndexChanged
        If Not run Then Exit Sub
        Dim dt = chitietlohang.filltbkhoban(cbloaikho.SelectedValue, SuperTabStrip1.SelectedTab.Text, setting.lockho)
        dgvkho.Columns.Clear()
        dgvkho.DataSource = dt
        ' The button column comes after the table's columns, at index 12.
        Dim btn As New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
            btn.Text = dich("Thuê")
            btn.HeaderText = dich("Thuê")
        Else
            btn.Text = dich("Thêm")
            btn.HeaderText = dich("Thêm")
        End If
        btn.Image = My.Resources.add
        dgvkho.Columns.Add(btn)
        dgvkho.Columns(0).Visible = False
        dgvkho.Columns(2).Visible = phanquyen2(55)
        dgvkho.Columns(3).Visible = False
        dgvkho.Columns(4).Visible = False
        dgvkho.Columns(5).Visible = False
        dgvkho.Columns(6).Visible = False
        dgvkho.Columns(8).Visible = False
        dgvkho.Columns(9).Visible = False
        dgvkho.Columns(10).Visible = False
        dgvkho.Columns(11).Visible = False
        dgvkho.Columns(7).ReadOnly = True
        dgvkho.Columns(1).ReadOnly = True
        dgvkho.Columns(2).ReadOnly = True
        dgvkho.Columns(7).DefaultCellStyle.Format = "#,###"
        If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
            dgvkho.Columns(3).Visible = True
            dgvkho.Columns(3).Width = 30
        End If
        set_readonlykho()
        dich(dgvkho)
        dgvkho.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgvkho.AutoResizeRows()
        dgvkho.Columns(12).Width = 50
        txttimkiem_TextChanged(sender, e)
    End Sub

    Private Sub set_readonlykho()
        dgvkho.Columns(2).Width = 40
        dgvkho.Columns(7).Width = 40
        dgvkho.Columns(8).Width = 40
        For i As Integer = 0 To dgvkho.Rows.Count - 1
            ' Name and price are editable, in khaki, for items flagged thaydoigia with permission 53.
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
        For Each column As DataGridViewColumn In dgvkho.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        ' The current cell is cleared first: its row could not be hidden.
        dgvkho.CurrentCell = Nothing
        For i As Integer = 0 To dgvkho.RowCount - 1
            If txttimkiem.Text = "" OrElse dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                dgvkho.Rows(i).Visible = True
            Else
                dgvkho.Rows(i).Visible = chuyensangkhongdau(dgvkho.Rows(i).Cells(1).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper)
            End If
        Next
    End Sub

    Private Sub SuperTabStrip1_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabStrip1.SelectedTabChanged
        If run Then
            cbloaikho_SelectedIndexChanged(sender, e)
            If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
                SuperTabControl1.SelectedTab = tabchothue
            Else
                SuperTabControl1.SelectedTab = tabdichvu
            End If
        End If
    End Sub

    Private Sub SuperTabControl1_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        Try
            If SuperTabControl1.SelectedTab Is tabchothue Then
                Do Until SuperTabStrip1.SelectedTab.Text = dich("Cho thuê")
                    SuperTabStrip1.SelectNextTab()
                Loop
            Else
                SuperTabStrip1.SelectedTabIndex = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Column 12 of the stock grid adds the item: to the rentals on the "Cho thuê" tab, otherwise
    ''' to the sales grid (a line with the same code, name, price and store is raised by one).
    ''' </summary>
    Private Sub dgvkho_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkho.CellContentClick
        tb.Text = ""
        If e.ColumnIndex = 12 And e.RowIndex >= 0 Then
            If Not setting.chophepbanam Then
                If strtodouble(dgvkho.Rows(e.RowIndex).Cells(2).Value.ToString) <= 0 Then
                    thongbao("Mặt hàng đã hết trong kho")
                    Exit Sub
                End If
            End If
            If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
                Dim giathue As Integer = giachothue(CInt(dgvkho.CurrentRow.Cells(0).Value), frmMAIN.ngaygio, frmMAIN.ngaygio)
                Dim soluong As Integer = 1
                Dim donvi As Object = dgvkho.CurrentRow.Cells(7).Value
                If (dgvkho.CurrentRow.Cells(3).Value.ToString = "Lần" Or dgvkho.CurrentRow.Cells(3).Value.ToString = "Giờ" Or dgvkho.CurrentRow.Cells(3).Value.ToString = "Ngày") And dgvkho.CurrentRow.Cells(7).Value <> 0 Then
                    soluong = giathue / donvi
                End If
                dgvchothue.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, dgvkho.CurrentRow.Cells(1).Value, soluong, donvi, dgvkho.CurrentRow.Cells(3).Value, giathue, frmMAIN.ngaygio, frmMAIN.ngaygio, "Hủy", "Chưa cho thuê", 0, "", True, cbloaikho.SelectedValue, dgvkho.CurrentRow.Cells(9).Value, dgvkho.CurrentRow.Cells(10).Value)
            Else
                Dim ten As String = dgvkho.CurrentRow.Cells(1).Value.ToString
                Dim gia As Object = dgvkho.CurrentRow.Cells(7).Value
                Dim soluong As Double = 1
                ' A price-editable item lets users with permission 53 set name, price and quantity.
                If (dgvkho.Rows(e.RowIndex).Cells(4).Value = 1 Or dgvkho.Rows(e.RowIndex).Cells(4).Value = True) And phanquyen2(53) Then
                    Dim f As New frmdoigia
                    f.txttenmathang.Text = ten
                    f.txtgia.Value = CInt(gia)
                    f.ShowDialog()
                    Dim ok As Boolean = f.ok
                    ten = f.txttenmathang.Text
                    gia = f.txtgia.Value
                    soluong = f.txtsoluong.Value
                    f.Dispose()
                    If Not ok Then Exit Sub
                End If
                Dim k As Integer = dgv_find_str(dgvkho.CurrentRow.Cells(0).Value.ToString, ten, gia.ToString, Convert.ToString(cbloaikho.SelectedValue))
                If k = -1 Then
                    dgv_ban_hang.Rows.Add(dgvkho.CurrentRow.Cells(0).Value, ten, soluong, dgvkho.CurrentRow.Cells(3).Value, gia, gia * soluong, 0, cbloaikho.SelectedValue, "", dgvkho.CurrentRow.Cells(2).Value, dgvkho.CurrentRow.Cells(8).Value, dgvkho.CurrentRow.Cells(9).Value, frmMAIN.ngaygio, dgvkho.CurrentRow.Cells(10).Value)
                    dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Selected = True
                    dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(3)
                Else
                    ' A matching line may be hidden: it is shown again and raised.
                    dgv_ban_hang.Rows(k).Visible = True
                    dgv_ban_hang.Rows(k).Selected = True
                    dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(k).Cells(3)
                    dgv_ban_hang.Rows(k).Cells(2).Value += soluong
                    dgv_ban_hang.Rows(k).Cells(9).Value = dgvkho.CurrentRow.Cells(2).Value
                    dgv_ban_hang.Rows(k).Cells(10).Value = dgvkho.CurrentRow.Cells(8).Value
                End If
            End If
        End If
    End Sub

    Private Function dgv_find_str(ByVal ma_dich_vu As String, ByVal tendichvu As String, ByVal don_gia As String, ByVal makho As String) As Integer
        Dim vt As Integer = -1
        For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
            If dgv_ban_hang.Rows(i).Cells(0).Value.ToString.Equals(ma_dich_vu) And dgv_ban_hang.Rows(i).Cells(1).Value.ToString.Equals(tendichvu) And dgv_ban_hang.Rows(i).Cells(4).Value.ToString.Equals(don_gia) And dgv_ban_hang.Rows(i).Cells(7).Value.ToString.Equals(makho) Then
                vt = i
            End If
        Next
        Return vt
    End Function

    Private Sub dgvkho_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkho.CellValueChanged
        ' An edited name or price (column 1 or 7) is read when the item is added; nothing to do here.
    End Sub

    Private Sub dgv_ban_hang_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_ban_hang.CellContentClick
        If e.ColumnIndex = 8 And e.RowIndex >= 0 Then
            Dim soluong As Integer = 1
            ' With tralaihangcosoluong the quantity to take back is asked for.
            If setting.tralaihangcosoluong = True Then
                Dim f = New frmdoigia
                f.txttenmathang.Text = dgv_ban_hang.CurrentRow.Cells(1).Value.ToString
                f.txtgia.Value = CInt(dgv_ban_hang.CurrentRow.Cells(4).Value)
                f.txttenmathang.ReadOnly = True
                f.txtgia.IsInputReadOnly = True
                f.ShowDialog()
                If f.ok = True Then soluong = CInt(f.txtsoluong.Value)
                f.Dispose()
            End If
            dgv_ban_hang.CurrentRow.Cells(2).Value = dgv_ban_hang.CurrentRow.Cells(2).Value - soluong
            ' A new line at zero goes; a saved line at zero is hidden so luukho still saves it.
            If dgv_ban_hang.CurrentRow.Cells(2).Value = 0 And dgv_ban_hang.CurrentRow.Cells(6).Value = 0 Then
                dgv_ban_hang.Rows.RemoveAt(e.RowIndex)
            ElseIf dgv_ban_hang.CurrentRow.Cells(2).Value = 0 Then
                dgv_ban_hang.Rows(e.RowIndex).Visible = False
            End If
        End If
    End Sub

    Private Sub dgv_ban_hang_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_ban_hang.CellValueChanged
        If Not run Then Exit Sub
        If e.ColumnIndex = 2 And e.RowIndex >= 0 Then
            If setting.chophepbanam = False Then
                ' The quantity can rise above the saved one only by the stock in column 9.
                If dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value - dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value > dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value Then
                    thongbao("Không đủ mặt hàng " + dgv_ban_hang.Rows(e.RowIndex).Cells(1).Value.ToString + " trong kho")
                    dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value = dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value + dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value
                End If
            End If
            Try
                ' Without permission 28 the quantity cannot go below the saved one.
                If phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) = False Then
                    If dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value < dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value Then dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value = dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value
                End If
                dgv_ban_hang.Rows(e.RowIndex).Cells(5).Value = CDbl(dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value.ToString) * CDbl(dgv_ban_hang.Rows(e.RowIndex).Cells(4).Value.ToString)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub dgv_ban_hang_MouseClick(sender As Object, e As MouseEventArgs) Handles dgv_ban_hang.MouseClick
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Show(dgv_ban_hang, New Point(e.X, e.Y))
        Else
            ContextMenuStrip1.Hide()
        End If
    End Sub

    Private Sub Menuxemchitiet_Click(sender As Object, e As EventArgs) Handles Menuxemchitiet.Click
        ' Details exist only for a saved stay.
        If ttp.tp Is Nothing Then Exit Sub
        Dim ch As frmchitiet = New frmchitiet
        ch.cbb_chon.SelectedIndex = 0
        ch.txtvalue.Text = ttp.tp.mathuephong
        ch.cbbthuephong2.SelectedIndex = 1
        ch.ShowDialog()
        ch.Dispose()
    End Sub

    Private Sub dgvchothue_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvchothue.CellContentClick
        If e.ColumnIndex = 8 And e.RowIndex >= 0 Then
            If dgvchothue.CurrentRow.Cells(8).Value.ToString = dich("Hủy") Then
                dgvchothue.Rows.RemoveAt(e.RowIndex)
            ElseIf dgvchothue.CurrentRow.Cells(8).Value.ToString = dich("Trả đồ") Then
                dgvchothue.CurrentRow.Cells(8).Value = dich("Hủy trả")
                dgvchothue.CurrentRow.Cells(12).Value = True
                dgvchothue.CurrentRow.Cells(10).Value = 1
            ElseIf dgvchothue.CurrentRow.Cells(8).Value.ToString = dich("Hủy trả") Then
                dgvchothue.CurrentRow.Cells(8).Value = dich("Trả đồ")
                dgvchothue.CurrentRow.Cells(12).Value = False
                dgvchothue.CurrentRow.Cells(10).Value = 0
            End If
        End If
    End Sub

    Private Sub dgvchothue_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvchothue.CellValueChanged
        If Not run Then Exit Sub
        ' Quantity, price or start recomputes the amount and flags the row for saving.
        If (e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 6) And e.RowIndex >= 0 Then
            dgvchothue.Rows(e.RowIndex).Cells(5).Value = dgvchothue.Rows(e.RowIndex).Cells(2).Value * dgvchothue.Rows(e.RowIndex).Cells(3).Value
            dgvchothue.Rows(e.RowIndex).Cells(12).Value = True
        End If
    End Sub

    Private Sub btnaddkhach_Click(sender As Object, e As EventArgs) Handles btnaddkhach.Click
        Dim frm As New frmkhach
        frm.khachhang = True
        frm.chonkhach = True
        frm.ShowDialog()
        If frm.OK Then
            ' The list is reloaded so a customer added in the picker resolves in the name column.
            hoten.DataSource = khach.fillconbobox("")
            hoten.ValueMember = "makhach"
            hoten.DisplayMember = "hoten"
            Dim new_khach As New khach(CInt(frm.dgvdskhach.CurrentRow.Cells(2).Value))
            Dim index_kh As Integer = -1
            For i As Integer = 0 To dgvkhach.Rows.Count - 2
                If new_khach.makhach = dgvkhach.Rows(i).Cells(6).Value Then
                    index_kh = i
                    Exit For
                End If
            Next
            If index_kh = -1 Then
                dgvkhach.Rows.Add("", new_khach.makhach, new_khach.cmnd, new_khach.dienthoai, new_khach.diachi, 0, 0, 0)
                dgvkhach.ClearSelection()
                dgvkhach.CurrentCell = dgvkhach.Rows(dgvkhach.Rows.Count - 2).Cells(1)
            Else
                dgvkhach.Rows(index_kh).Visible = True
                dgvkhach.ClearSelection()
                dgvkhach.CurrentCell = dgvkhach.Rows(index_kh).Cells(1)
            End If
        End If
        frm.Dispose()
    End Sub

    Private Sub dgvkhach_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhach.CellContentClick
        If e.RowIndex < 0 Or e.RowIndex >= dgvkhach.Rows.Count - 1 Then Exit Sub
        ' Column 0 removes a new row, or hides a saved guest so luukhach takes it off the stay.
        If e.ColumnIndex = 0 Then
            Dim gt = dgvkhach.Rows(e.RowIndex).Cells(6).Value
            dgvkhach.CurrentCell = Nothing
            If gt = 0 Then
                dgvkhach.Rows.RemoveAt(e.RowIndex)
            Else
                dgvkhach.Rows(e.RowIndex).Visible = False
            End If
        ElseIf e.ColumnIndex = 5 Then
            ' Column 5 works like a radio button: one main guest.
            For i As Integer = 0 To dgvkhach.Rows.Count - 2
                dgvkhach.Rows(i).Cells(5).Value = (i = e.RowIndex)
            Next
        ElseIf e.ColumnIndex = 8 Then
            Dim t As Integer = strtoint(dgvkhach.Rows(e.RowIndex).Cells(1).Value.ToString)
            If khach.kiemtra(t) Then
                Dim f As New frmkhach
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
    End Sub

    Private Sub dgvkhach_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhach.CellDoubleClick
        If e.RowIndex >= 0 And e.ColumnIndex > 1 And e.RowIndex < dgvkhach.Rows.Count - 1 Then
            Dim makhach As Integer = strtoint(Convert.ToString(dgvkhach.Rows(e.RowIndex).Cells(6).Value))
            If makhach <= 0 Then makhach = strtoint(Convert.ToString(dgvkhach.Rows(e.RowIndex).Cells(1).Value))
            If khach.kiemtra(makhach) Then
                Dim frm As New frmchitietkhach
                frm.makhach = makhach
                frm.ShowDialog()
                frm.Dispose()
            End If
        End If
    End Sub

    Private Sub dgvkhach_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhach.CellValueChanged
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            Dim tam As String = Convert.ToString(dgvkhach.Rows(e.RowIndex).Cells(1).Value)
            ' A known customer id fills the id card, phone and address; anything else clears them.
            If tam = strtoint(tam).ToString AndAlso khach.kiemtra(CInt(tam)) Then
                Dim k As khach = New khach(CInt(tam))
                dgvkhach.Rows(e.RowIndex).Cells(2).Value = k.cmnd
                dgvkhach.Rows(e.RowIndex).Cells(3).Value = k.dienthoai
                dgvkhach.Rows(e.RowIndex).Cells(4).Value = k.diachi
                If cbbmagg.Text = "" Then cbbmagg.Text = nhomkhach.magg(k.manhomkhach)
                Exit Sub
            End If
            dgvkhach.Rows(e.RowIndex).Cells(2).Value = ""
            dgvkhach.Rows(e.RowIndex).Cells(3).Value = ""
            dgvkhach.Rows(e.RowIndex).Cells(4).Value = ""
        End If
        ' Any edit outside column 5 flags the row for luukhach.
        If e.ColumnIndex <> 5 And e.RowIndex >= 0 Then
            dgvkhach.Rows(e.RowIndex).Cells(7).Value = 1
        End If
    End Sub

    Private Sub cbb_hinh_thuc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbb_hinh_thuc.SelectedIndexChanged
        If Not run Then Exit Sub
        ' The contract price fields show only for a contract stay (7) in a hotel room.
        If ttp.lp.theloai Mod 10 = 0 Then
            Dim hopdong As Boolean = strtoint(Convert.ToString(cbb_hinh_thuc.SelectedValue)) = 7
            cbbchonhd.Visible = hopdong
            txtgiatrihd.Visible = hopdong
            If hopdong And txtgiatrihd.Value = 0 Then txtgiatrihd.Value = returngiangay(ttp.lp.chuoigia)
        End If
        tinhtien()
    End Sub

    Private Sub cbsonguoi_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbsonguoi.SelectedValueChanged
        If run Then tinhtien()
    End Sub

    Private Sub dtp1_ValueChanged(sender As Object, e As EventArgs) Handles dtp1.ValueChanged
        If run Then tinhtien()
    End Sub

    Private Sub dtp2_ValueChanged(sender As Object, e As EventArgs) Handles dtp2.ValueChanged
        If run Then tinhtien()
    End Sub

    Private Sub txttienphongdukien_Click(sender As Object, e As EventArgs) Handles txttienphongdukien.Click
        tinhtien()
    End Sub

    Private Sub txtgiatrihd_Leave(sender As Object, e As EventArgs) Handles txtgiatrihd.Leave
        intergerinput_Leave(txtgiatrihd)
        tinhtien()
    End Sub

    Private Sub txtphuthu_Leave(sender As Object, e As EventArgs) Handles txtphuthu.Leave
        intergerinput_Leave(txtphuthu)
    End Sub

    Private Sub txtchuyenphong_Leave(sender As Object, e As EventArgs) Handles txtchuyenphong.Leave
        intergerinput_Leave(txtchuyenphong)
    End Sub

    Private Sub txtthanhtoantruoc_Leave(sender As Object, e As EventArgs) Handles txtthanhtoantruoc.Leave
        ' Only an amount in the home currency is scaled; a foreign amount stays as typed.
        If cbbngoaite.SelectedIndex <= 0 Then intergerinput_Leave(txtthanhtoantruoc)
    End Sub

    ''' <summary>
    ''' cbbgiamtru index 1 (%) keeps the discount as a percentage, 0 to 100; index 0 takes it as an
    ''' amount.
    ''' </summary>
    Private Sub txtgiamtru_Leave(sender As Object, e As EventArgs) Handles txtgiamtru.Leave
        If cbbgiamtru.SelectedIndex = 1 Then
            If txtgiamtru.Value > 100 Then txtgiamtru.Value = 100
            If txtgiamtru.Value < 0 Then txtgiamtru.Value = 0
            txtgiamtru.DisplayFormat = "## PT"
        Else
            txtgiamtru.DisplayFormat = "#,### " & setting.formattien
            intergerinput_Leave(txtgiamtru)
        End If
    End Sub

    Private Sub txtdathanhtoan_DoubleClick(sender As Object, e As EventArgs) Handles txtdathanhtoan.DoubleClick
        ' The paid receipts of the stay, when there are any.
        If txtdathanhtoan.Value <> 0 And ttp.tp IsNot Nothing Then
            Dim frm As New frmchitiet
            frm.cbb_chon.SelectedIndex = 0
            frm.txtvalue.Text = ttp.tp.mathuephong
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    Private Sub txtlydo_TextChanged(sender As Object, e As EventArgs) Handles txtlydo.TextChanged
        ' The first keystroke in the note starts a new note: the saved one is kept and the new
        ' text is appended to it on save.
        If Not ghichuchange And txtlydo.Focused Then
            ghichuchange = True
            If txtlydo.Text.Length > 0 Then
                txtlydo.Text = txtlydo.Text.Substring(txtlydo.Text.Length - 1, 1)
                txtlydo.SelectionLength = 0
                txtlydo.SelectionStart = txtlydo.Text.Length
            End If
        End If
    End Sub
End Class
