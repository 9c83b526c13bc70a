' Builds and settles a table's checkout screen, and Option Compare Text makes the string
' comparisons here, such as the category filter, ignore case. Load sets controls from permissions
' and settings. It then reads the rental, its linked debts, warehouses, currencies, customers and
' service tabs, and computes the totals by calling the ValueChanged handlers directly. The
' checkout click re-checks the table state and the batch id, saves stock and customers, and writes
' one invoice, or one plus a debt invoice per linked debt. It then updates the rental and table
' state, closes the form, and prints and notifies from values still held in the controls. The
' surcharge, discount and service handlers each recompute txttongtien as service + VAT + surcharge
' − discount.
Option Compare Text
Imports DevExpress.XtraCharts
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Partial Public Class frmtrabancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' txtthanhtoan_ValueChanged shows the payment on the LED only once run is True. Run is set
    ''' near the end of this method, so value changes made while loading do not refresh the LED from
    ''' that handler.
    ''' </summary>
    Private Sub frmtraphong_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        GroupPanel9.Visible = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
        dgv_ban_hang.ReadOnly = Not phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
        ckbinchitiet.Visible = inorder

        If inorder Then ckbinchitiet.Checked = macdinhinorder
        If tabsingleline = True Then SuperTabStrip1.TabLayoutType = eSuperTabLayoutType.SingleLine

        btnthemhangmoi.Visible = phanquyen2(Chuc_nang.Cho_phep_them_hang_moi)

        If phanquyen2(Chuc_nang.Cho_phep_thay_doi_phu_thu) = False Then txtphuthu.Enabled = False

        If phanquyen2(Chuc_nang.Cho_phep_thay_doi_giam_tru) = False Then
            txtgiamtru.Enabled = False : txtgiamtruphantram.Enabled = False
        End If

        ' Column 8 is hidden by position, so reordering dgv_ban_hang's columns changes which
        ' column this hides; column 7 below works the same way.
        If phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) = False Then dgv_ban_hang.Columns(8).Visible = False

        ' Each hidden group shrinks GroupPanel3 by 28 pixels, so the panel stays tight whichever
        ' of the VAT, debt, deposit and points groups are shown.
        If layvat = False Then ckbvatdichvu.Visible = False : grpvat.Visible = False : GroupPanel3.Height -= 28

        thuephog = New thuephong(phong.mathuephong)

        ' Adds up the nonzero debts of rentals whose mathuephong2 points to this rental; the query
        ' text is built by string concatenation.
        txtcongno.Value = strtoint(filltb("select sum(cong_no) from thue_phong where cong_no <> 0 and mathuephong2 = '" & thuephog.mathuephong & "'").Rows(0)(0).ToString)

        If txtcongno.Value <> 0 Then
            ' With debts present, the debt box starts checked and the payment box is locked.
            ' Checkout takes the debt-settling branch only when grpcongno is visible and ckbcongno
            ' is checked.
            ckbcongno.Checked = True : txtthanhtoan.Enabled = False : txtcongno.Cursor = Cursors.Hand : txtcongno.ForeColor = Color.Blue
        Else
            grpcongno.Visible = False : GroupPanel3.Height -= 28
        End If

        cbloaikho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho

        cbmakho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbmakho.ValueMember = danhsachkho._makho
        cbmakho.DisplayMember = danhsachkho._tenkho

        ' With no warehouse the method returns here, before totals, customers, points and run are
        ' set.
        If cbloaikho.Items.Count = 0 Then

            MsgBox(dich("Xin vui lòng tạo kho trước khi nhập hàng")) : Exit Sub

        ElseIf cbloaikho.Items.Count = 1 Then

            ' With a single warehouse there is nothing to choose, so the selector and the per-row
            ' warehouse column are hidden.
            cbloaikho.Hide() : dgv_ban_hang.Columns(7).Visible = False
        Else
            cbloaikho.SelectedValue = phong.makho
        End If
        ' A home-currency row with rate 1 is inserted at index 0 and selected. Its fields are set
        ' by position, so the default choice applies no conversion. If it is the only row, the
        ' currency box is hidden.
        Dim tb1 As DataTable
        tb1 = filltb("select * from hinhthucthanhtoan")
        Dim r As DataRow = tb1.NewRow
        r(0) = loaitien : r(1) = 1
        tb1.Rows.InsertAt(r, 0)

        cbbngoaite.DataSource = tb1
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.SelectedIndex = 0
        If tb1.Rows.Count = 1 Then cbbngoaite.Visible = False : txtthanhtoan.Size = New Size(135, 24) Else txtthanhtoan.DisplayFormat = "#,###" : txtthanhtoan.WatermarkText = ""


        hoten.DataSource = khach.fillconbobox("")
        hoten.ValueMember = "makhach"
        hoten.DisplayMember = "hoten"

        btnaddkhach.Location = dgvkhach.Location
        btnaddkhach.Size = New Size(dgvkhach.RowHeadersWidth, dgvkhach.ColumnHeadersHeight)

        Dim tb2 As DataTable
        tb2 = filltb("select chung_loai from dich_vu where banhang = true group by chung_loai")
        If tb2.Rows.Count > 0 Then
            Dim st As SuperTabItem
            For i = 0 To tb2.Rows.Count - 1
                ' The list skips the catch-all category and the rental category, comparing text
                ' without case.
                If tb2.Rows(i)(0).ToString <> dich("Tất cả") And tb2.Rows(i)(0).ToString <> "Cho thuê" Then
                    st = New SuperTabItem
                    st.Text = tb2.Rows(i)(0).ToString : SuperTabStrip1.Tabs.Add(st)
                End If
            Next
        End If

        ckinhoadon.Checked = inhoadon : ckxemtruoc.Checked = xemtruocin : txtsoban.Value = sobanin

        If intamtinh = False And Not khoahangcafesauintamtinh Then btnintamtinh.Visible = False

        cbngonngu.DataSource = mauhoadon.filltb
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu

        txttenphong.Text = phong.tenphong
        txtloaiphong.Text = lp.tenloaiphong

        txtgiamtru.Value = thuephog.giamtru
        txtmathuephong.Text = phong.mathuephong

        dtp1.Value = thuephog.nhanphong
        dtp2.Value = frmMAIN.ngaygio

        txtghichu.Text = thuephog.ghichu

        txtdichvu.Value = lohang.gettiendichvu(thuephog.mathuephong)
        txtdattruoc.Value = hoadontraphong.gettiendattruoc(thuephog.mathuephong)
        If txtdattruoc.Value = 0 Then grpdattruoc.Visible = False : GroupPanel3.Height -= 28
        txtphuthu.Value = thuephog.phuthu
        If thuephog.madatphong > 0 Then btntratheonhom.Visible = True
        loaddv()

        ' Called directly so the discount, VAT and total are computed once the service, deposit
        ' and surcharge values are loaded.
        txttienphong_ValueChanged(sender, e)
        txttongtien_ValueChanged(sender, e)

        If tichhopLED = True Then btnled.Visible = True : LED.viewLED(txtthanhtoan.Value)

        Dim tb As DataTable

        tb = filltb("SELECT makhach,cmnd_passport,dienthoai,diachi from khach left join nhom_khach on khach.makhach = nhom_khach.makh  where ma_thue_phong = '" & thuephog.mathuephong & "'")
        If tb.Rows.Count > 0 Then
            Dim ichecked As Boolean
            For i = 0 To tb.Rows.Count - 1
                ichecked = False
                If strtoint(tb.Rows(i)(0).ToString) = thuephog.makhach Then ichecked = True
                ' Cells hold the customer id, ID document, phone, address, a check for the
                ' rental's main customer, the raw id and 0. Checkout later reads cells 1 and 5.
                dgvkhach.Rows.Add("", tb.Rows(i)(0).ToString, tb.Rows(i)(1).ToString, tb.Rows(i)(2).ToString, tb.Rows(i)(3).ToString, ichecked, tb.Rows(i)(0), 0)
            Next
        End If
        tb.Dispose() : Application.DoEvents()

        ' When the lock-after-provisional-print setting is on and this rental has a provisional
        ' print logged, ordering is disabled.
        If khoahangcafesauintamtinh Then
            If nhatky.kiemtraintamtinh(thuephog.mathuephong) = True Then
                dgv_ban_hang.Enabled = False : GroupPanel9.Visible = False
            End If
        End If

        grptichdiem.Visible = chucnang(setting.type_chucnang.tichdiem)

        If grptichdiem.Visible = True Then

            ' chuoitichdiem is split on ';' and must have at least four parts: s(3) is the unit
            ' shown beside the points, and s(2) is kept in the Tag.
            Dim s() As String = System.Text.RegularExpressions.Regex.Split(chuoitichdiem, ";")

            txtsudungdiem.DisplayFormat = "#.### " & s(3) : txtsudungdiem.WatermarkText = s(3)

            txtsudungdiem.Tag = s(2)
        Else
            GroupPanel3.Height -= 28
        End If
        ' Redeemable points are capped at the customer's balance and default to the whole balance.
        txtsudungdiem.MaxValue = tichdiem.diemcuakhach(thuephog.makhach)
        txtsudungdiem.Value = txtsudungdiem.MaxValue
        run = True : cbloaikho_SelectedIndexChanged(sender, e) : cbbngoaite_SelectedIndexChanged(sender, e)
        dich(Me) : dich(dgv_ban_hang) : dich(dgvkhach) : dich(btnchuyentien) : dich(btnluuvathoat) : dich(btnled) : dich(btnintamtinh)
    End Sub
    ''' <summary>
    ''' Checks run in order: note rule, debt rule, confirmation, table state, batch id, hardware.
    ''' Only after all of them pass is anything saved.
    ''' </summary>
    Private Sub btntraphong_Click(sender As System.Object, e As System.EventArgs) Handles btntraphong.Click
        tong_tien() : tb.Text = ""
        ' When the note check is on and the discount or surcharge differs from the saved rental, a
        ' note must have been changed and be at least 3 characters after trimming.
        If setting.kiemtraghichu = True And (txtgiamtru.Value <> thuephog.giamtru Or txtphuthu.Value <> thuephog.phuthu) And (ghichuchange = False Or (ghichuchange And txtghichu.Text.Trim.Length < 3)) Then
            tb.Text = dich("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú") : txtghichu.Focus() : Exit Sub
        End If

        ' RowCount of 1 or less means no customer rows beyond the grid's new-row line, so debt is
        ' refused for walk-in guests.
        If txtkhachno.Value <> 0 Then
            If dgvkhach.RowCount <= 1 Then tb.Text = dich("Khách lẻ không thể nợ tiền") : Exit Sub
            If MsgBox(dich("Bạn muốn cho khách hàng này nợ phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Đồng ý")) = MsgBoxResult.No Then Exit Sub
        End If

        If MessageBox.Show("Bạn chắc chắn muốn thanh toán phải không ? ", "Thanh toán", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.No Then Exit Sub

        ' Re-reads the table state; any value other than 1 means it changed since the form opened,
        ' so checkout is abandoned.
        If Not filltb("select trang_thai from phong where ma_phong = " & phong.maphong).Rows(0)(0) = 1 Then thongbao("Bàn đã thay đổi trạng thái") : Me.Close() : Exit Sub

        ' If a newer service batch exists than malohangmax, orders changed after loading, so the
        ' form closes without saving.
        If malohangmax < strtoint(filltb("select max(id) from lo_hang where ten_lo_hang = '" & phong.mathuephong & "'").Rows(0).Item(0).ToString) Then MsgBox("Kho dịch vụ đã bị thay đổi. Bạn vui lòng thực hiện lại") : Me.Close() : Exit Sub

        ' hw_off must succeed before anything is written; on failure nothing is saved and the user
        ' may retry.
        If hw_off(phong.bomach, phong.cong) = False Then thongbao("Thanh toán thất bại. Vui lòng thử lại") : Exit Sub

        ' The button is disabled before saving so a second click cannot run checkout twice;
        ' DoEvents lets it repaint first.
        btntraphong.Enabled = False : Application.DoEvents() : luukho() : thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong)

        Dim d1 As hoadontraphong
        If grpcongno.Visible = True And ckbcongno.Checked = True Then
            ' With debts being settled, this invoice records only the bill minus the deposit. The
            ' converted amount is that sum divided by the rate with any fraction dropped: 1,000,000
            ' at rate 3 gives 333,333.
            d1 = New hoadontraphong(hoadontraphong.sinhmahoadon, thuephog.mathuephong, "Thanh toán " & phong.tenphong, asset.taikhoan.taikhoan, cbbngoaite.Text, "", txttongtien.Value - txtdattruoc.Value, 0, txtdichvu.Value, txtdattruoc.Value, txttongtien.Value, txtkhachno.Value, 0, txtvat.Value, Fix((txttongtien.Value - txtdattruoc.Value) / cbbngoaite.SelectedValue), thuephog.makhach, 0, frmMAIN.ngaygio, False, 1) : d1.Insert()

            ' Payment left after the main invoice, in the chosen currency's units, to be spread
            ' over the debts.
            Dim tienconlai As Integer = txtthanhtoan.Value - d1.quydoi

            Dim tb As DataTable = filltb("select hd_thue , cong_no from thue_phong where cong_no <> 0 and mathuephong2 = '" & thuephog.mathuephong & "'")

            ' Every debt except the last gets its own converted amount, and the last gets whatever
            ' remains. Example at rate 1: payment 1000, d1.quydoi 600, so 400 remains. Debts of
            ' 300 and 200 give the first 300, and the last 100 instead of 200.
            For i = 0 To tb.Rows.Count - 1
                If i = tb.Rows.Count - 1 Then
                    Dim d2 As New hoadontraphong(hoadontraphong.sinhmahoadon(), tb.Rows(i)(0).ToString, "Thanh toán công nợ", asset.taikhoan.taikhoan, cbbngoaite.Text, thuephog.mathuephong, tb.Rows(i)(1), 0, 0, 0, 0, 0, 0, 0, tienconlai, 0, 0, frmMAIN.ngaygio, False, 2)
                    d2.Insert()
                Else
                    Dim d2 As New hoadontraphong(hoadontraphong.sinhmahoadon(), tb.Rows(i)(0).ToString, "Thanh toán công nợ", asset.taikhoan.taikhoan, cbbngoaite.Text, thuephog.mathuephong, tb.Rows(i)(1), 0, 0, 0, 0, 0, 0, 0, Fix(tb.Rows(i)(1) / cbbngoaite.SelectedValue), 0, 0, frmMAIN.ngaygio, False, 2)
                    d2.Insert()
                    tienconlai -= d2.quydoi
                End If
                ' Runs after each debt invoice so the linked rentals' debt figures are refreshed.
                thuephong.Update_congno(thuephog.mathuephong)
            Next
            tb.Dispose()
        Else
            ' The amount is stored in home currency as payment × rate, while quydoi keeps the
            ' payment as entered; 50 at rate 3 records 150.
            d1 = New hoadontraphong(hoadontraphong.sinhmahoadon, thuephog.mathuephong, "Thanh toán " & phong.tenphong, asset.taikhoan.taikhoan, cbbngoaite.Text, "", txtthanhtoan.Value * cbbngoaite.SelectedValue, 0, txtdichvu.Value, txtdattruoc.Value, txttongtien.Value, txtkhachno.Value, 0, txtvat.Value, txtthanhtoan.Value, thuephog.makhach, 0, frmMAIN.ngaygio, False, 1) : d1.Insert()
        End If

        ' Points are earned on the invoice first, then any redeemed points are deducted against
        ' the same invoice.
        tichdiem.tichdiem(d1)
        If ckbsudungdiem.Checked Then tichdiem.sudungdiem(d1, txtsudungdiem.Value)

        ' The saved note is prefixed with no separator between old and new text.
        If ghichuchange Then txtghichu.Text = thuephog.ghichu & txtghichu.Text

        ' kq = 2 together with traphong marks the rental as checked out, and debt, discount and
        ' surcharge are taken from the form.
        thuephog.congno = txtkhachno.Value : thuephog.traphong = dtp2.Value : thuephog.giamtru = txtgiamtru.Value : thuephog.phuthu = txtphuthu.Value : thuephog.kq = 2 : thuephog.tl = lp.theloai : thuephog.ghichu = txtghichu.Text
        thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong) : thuephog.Update()

        ' A room type whose theloai ends in 3 (13 Mod 10 = 3) with services ordered goes to state
        ' 6; everything else goes to 0. Both cases are logged with the same state.
        If lp.theloai Mod 10 = 3 And txtdichvu.Value > 0 Then phong.settrangthai(6) : nhatky.Insert(asset.taikhoan.taikhoan, "Khách thanh toán " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 6) Else phong.settrangthai(0) : nhatky.Insert(asset.taikhoan.taikhoan, "Khách thanh toán " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 0)
        ' The form closes before printing; the following steps still read its controls and the
        ' thuephog and d1 objects.
        Me.Close() : Application.DoEvents()

        If ckinhoadon.Checked = True Then
            ' Only lines not already printed (inhoadon = 0) are listed, grouped by name, price,
            ' unit and category, so repeat orders of one item print as one summed line.
            Dim tbhang As DataTable = filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi, dich_vu.chung_loai as [CL] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & thuephog.mathuephong & "' group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia, chi_tiet_lo_hang.don_vi, dich_vu.chung_loai")

            Dim kh = New khach(dich("Khách lẻ"), "", "", "", "")
            If thuephog.makhach > 0 Then kh = New khach(thuephog.makhach)
            taohoadon.InHoaDon_TraPhong("hoadon1.html", d1, phong, kh, thuephog, tbhang, ckxemtruoc.Checked, txtsoban.Value, lp, {cbngonngu.SelectedValue, lp.theloai})
        End If

        If ckbinchitiet.Checked = True Then Dim f As New frminorder With {.tp = thuephog, .p = phong, .lp = lp} : f.ShowDialog() : f.Dispose()

        ' The notified name is the first checked customer row. If none is checked, it is the last
        ' row before the new-row line. An id found in khach gives the stored name, otherwise the
        ' cell text is used.
        Dim ten As String = dich("Khách lẻ")
        If dgvkhach.Rows.Count > 1 Then
            For i = 0 To dgvkhach.Rows.Count - 2
                If dgvkhach.Rows(i).Cells(5).Value Then
                    If khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then
                        ten = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)).hoten
                    Else
                        ten = dgvkhach.Rows(i).Cells(1).Value.ToString
                    End If

                Exit For
                Else
                    If khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then
                        ten = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)).hoten
                    Else
                        ten = dgvkhach.Rows(i).Cells(1).Value.ToString
                    End If
                End If
            Next
        End If
        zalo.tbtraphong(phong.tenphong, ten, txtthanhtoan.Value, thuephog.mathuephong, txtkhachno.Value)
    End Sub

    Private Sub btnthoat_Click(sender As System.Object, e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub txtphuthu_Leave(sender As Object, e As EventArgs) Handles txtphuthu.Leave
        intergerinput_Leave(txtphuthu)
    End Sub

    Private Sub txtgiamtru_Leave(sender As Object, e As EventArgs) Handles txtgiamtru.Leave
        intergerinput_Leave(txtgiamtru)
    End Sub

    Private Sub txtdichvu_ValueChanged(sender As Object, e As EventArgs) Handles txtdichvu.ValueChanged
        ' Total = service + VAT + surcharge − discount: 1000 + 100 + 50 − 200 = 950. VAT is
        ' refreshed first so the sum uses the current value.
        ckbvatdichvu_CheckedChanged(sender, e) : txttongtien.Value = txtdichvu.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value : txttongtien_ValueChanged(sender, e)
    End Sub

    Private Sub txttienphong_ValueChanged(sender As Object, e As EventArgs)
        ckbvatdichvu_CheckedChanged(sender, e)
        ' A stored discount from 1 to 100 is treated as a percentage, so 10 means 10% of services.
        ' Larger values are amounts, and their percentage is derived instead.
        If thuephog.giamtru <= 100 And thuephog.giamtru > 0 Then txtgiamtruphantram.Value = thuephog.giamtru : txgiamtruphantram_Leave(sender, e) Else txtgiamtru_ValueChanged(sender, e)
        txttongtien.Value = txtdichvu.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub txtphuthu_ValueChanged(sender As Object, e As EventArgs) Handles txtphuthu.ValueChanged
        ckbvatdichvu_CheckedChanged(sender, e) : txttongtien.Value = txtdichvu.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub txtgiamtru_ValueChanged(sender As Object, e As EventArgs) Handles txtgiamtru.ValueChanged
        ckbvatdichvu_CheckedChanged(sender, e)
        ' Percentage = discount ÷ service × 100, so 200 on 1000 gives 20. It is skipped when the
        ' service is 0, so no division by zero occurs.
        If txtdichvu.Value <> 0 Then txtgiamtruphantram.Value = txtgiamtru.Value / txtdichvu.Value * 100
        txttongtien.Value = txtdichvu.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub txttongtien_ValueChanged(sender As Object, e As EventArgs) Handles txttongtien.ValueChanged
        ' Any change to the total is passed on to the currency handler.
        cbbngoaite_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub txtthanhtoan_ValueChanged(sender As Object, e As EventArgs)
        ' Debt equals total minus deposit minus payment converted at the chosen rate. Example at
        ' rate 1: 500 − 100 − 300 = 200. Overpaying gives a negative value.
        txtkhachno.Value = txttongtien.Value - txtdattruoc.Value - txtthanhtoan.Value * cbbngoaite.SelectedValue
        If tichhopLED = True And run Then LED.viewLED(txtthanhtoan.Value)
    End Sub
End Class
