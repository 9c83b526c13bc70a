' Prepares the checkout form for one rental and computes its room or table charge. loadsa fills
' the pickers and totals from settings, permissions and the rental record, then calls loaddv and
' finally tinhtien. Each optional group that loadsa or tinhtien hides takes 28 pixels off
' GroupPanel3, so that panel only spans the rows still shown. tinhtien depends on thuephog, which
' loadsa creates first, and writes the charge into txttienphong. It then calls the dependent
' change handlers directly, loads the guest grid, applies the stored discount and sets up points
' and the LED display.
Option Compare Text
Imports System.Text.RegularExpressions
Imports System.Net.Mail
Imports BarcodeLib.Barcode
Imports System.Drawing.Printing
Imports DevComponents.AdvTree
Imports Google.Apis.Gmail.v1.Data
Imports Raltavik

Partial Public Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' If there is no stock location, loadsa shows a message and returns before any pricing, so
    ''' tinhtien never runs and the form keeps only the parts set up before the warehouse check.
    ''' </summary>
    Private Sub loadsa()
        dich(btnluuvathoat)
        dich(btnintamtinh)
        dich(btnchuyentien)
        dich(btnled)
        dich(SuperTabItem1)
        dich(dgv_ban_hang)
        dich(dgvchothue)
        cbbmagg.DataSource = db.filltb("select magg from magiamgia")
        cbbmagg.ValueMember = "magg"
        cbbmagg.DisplayMember = "magg"
        ckbinchitiet.Visible = setting.inorder
        If setting.inorder = True Then
            ckbinchitiet.Checked = setting.macdinhinorder
        End If

        btnthemhangmoi.Visible = phanquyen2(Chuc_nang.Cho_phep_them_hang_moi)
        If setting.layvat = False Then
            ckbvatdichvu.Visible = False
            ckbvattienphong.Visible = False
            grpvat.Visible = False
            ' Without VAT the VAT group is hidden, so the panel loses the height of one row.
            GroupPanel3.Height -= 28
        End If
        If setting.tabsingleline Then
            SuperTabStrip1.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.SingleLine
        End If

        GroupPanel9.Visible = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
        dgv_ban_hang.ReadOnly = Not phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
        dgvchothue.ReadOnly = Not phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)

        If Not phanquyen2(Chuc_nang.Cho_phep_thay_doi_phu_thu) Then txtphuthu.Enabled = False
        If Not phanquyen2(Chuc_nang.Cho_phep_thay_doi_giam_tru) Then
            txtgiamtru.Enabled = False
            txtgiamtruphantram.Enabled = False
            txtgiamtrudichvu.Enabled = False
            txtgiamtrutienphong.Enabled = False
        End If

        ' When detailed deductions are off, the service and room totals move into the spot of
        ' their hidden deduction boxes and widen to 142x23.
        If setting.giamtruchitiet = False Then
            txtgiamtrudichvu.Visible = False
            txtdichvu.Size = New Size(142, 23)
            txtdichvu.Location = txtgiamtrudichvu.Location
            txtgiamtrutienphong.Visible = False
            txttienphong.Size = New Size(142, 23)
            txttienphong.Location = txtgiamtrutienphong.Location
        End If
        If Not phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) Then
            dgv_ban_hang.Columns(8).Visible = False
        End If
        ' thuephog is built here because every later read of the rental (debt, prepaid amount,
        ' price string, check-in time) goes through it.
        thuephog = New thuephong(phong.mathuephong)
        ' Adds up the non-zero debt of all rentals whose mathuephong2 points to this rental.
        txtcongno.Value = strtoint(db.filltb("select sum(cong_no) from thue_phong where cong_no <> 0 and mathuephong2 = '" & thuephog.mathuephong & "'").Rows(0)(0).ToString)
        ' Open debt locks the payment box and marks the debt amount as clickable, while zero debt
        ' hides its group.
        If txtcongno.Value <> 0 Then
            ckbcongno.Checked = True
            txtthanhtoan.Enabled = False
            txtcongno.Cursor = Cursors.Hand
            txtcongno.ForeColor = Color.Blue
        Else
            grpcongno.Visible = False
            GroupPanel3.Height -= 28
        End If
        ' btnaddkhach sits over the top-left header cell of dgvkhach, sized to the row-header
        ' width and column-header height.
        btnaddkhach.Location = dgvkhach.Location
        btnaddkhach.Size = New Size(dgvkhach.RowHeadersWidth, dgvkhach.ColumnHeadersHeight)
        cbloaikho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho
        cbmakho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbmakho.ValueMember = danhsachkho._makho
        cbmakho.DisplayMember = danhsachkho._tenkho

        If cbloaikho.Items.Count = 0 Then
            MsgBox(dich("Xin vui lòng tạo kho trước khi nhập hàng"))
        Else
            ' With exactly one stock location there is nothing to choose, so the selector and grid
            ' column 7 are hidden.
            If cbloaikho.Items.Count = 1 Then
                cbloaikho.Hide()
                dgv_ban_hang.Columns(7).Visible = False
            Else
                cbloaikho.SelectedValue = phong.makho
            End If

            ' A row holding the local currency at rate 1 goes in at index 0, so the default
            ' selection is always the home currency. If the table held no other rows, the currency
            ' picker is hidden.
            Dim tygia As DataTable = db.filltb("select * from hinhthucthanhtoan")
            Dim row As DataRow = tygia.NewRow
            row(0) = setting.loaitien : row(1) = 1
            tygia.Rows.InsertAt(row, 0)
            cbbngoaite.DataSource = tygia
            cbbngoaite.ValueMember = "tygia"
            cbbngoaite.DisplayMember = "mangoaite"
            cbbngoaite.SelectedIndex = 0
            If tygia.Rows.Count = 1 Then
                cbbngoaite.Visible = False
                txtthanhtoan.Size = New Size(142, 24)
            Else
                txtthanhtoan.DisplayFormat = "#,###"
                txtthanhtoan.WatermarkText = ""
            End If


            hoten.DataSource = khach.fillconbobox("")
            hoten.ValueMember = "makhach"
            hoten.DisplayMember = "hoten"

            ' Adds one tab per distinct category of sellable services, skipping "Tất cả" and "Cho
            ' thuê". The rental tab is added separately below, only when renting is enabled and
            ' some service's chothue contains a semicolon.
            Dim loaidv As DataTable = db.filltb("select chung_loai from dich_vu where banhang = true group by chung_loai")
            If loaidv.Rows.Count > 0 Then
                For i As Integer = 0 To loaidv.Rows.Count - 1
                    If loaidv.Rows(i)(0).ToString <> dich("Tất cả") And loaidv.Rows(i)(0).ToString <> "Cho thuê" Then
                        Dim tabp As New DevComponents.DotNetBar.SuperTabItem
                        tabp.Text = loaidv.Rows(i)(0).ToString
                        SuperTabStrip1.Tabs.Add(tabp)
                    End If
                Next
            End If
            If setting.chucnang(setting.type_chucnang.thuedo) Then
                If db.filltb("select * from dich_vu where chothue like '%;%'").Rows.Count > 0 Then
                    Dim tabp As New DevComponents.DotNetBar.SuperTabItem
                    tabp.Text = dich("Cho thuê")
                    SuperTabStrip1.Tabs.Add(tabp)
                    SuperTabControl1.Tabs(1).Visible = True
                End If
            End If
            ckinhoadon.Checked = setting.inhoadon
            If setting.inhoadon And Not phanquyen2(52) Then
                ckinhoadon.Enabled = False
            End If
            ckxemtruoc.Checked = setting.xemtruocin
            txtsoban.Value = setting.sobanin
            If Not setting.intamtinh Then
                btnintamtinh.Visible = False
            End If
            cbngonngu.DataSource = mauhoadon.filltb
            cbngonngu.ValueMember = mauhoadon._kyhieu
            cbngonngu.DisplayMember = mauhoadon._ngonngu
            txttenphong.Text = phong.tenphong
            txtloaiphong.Text = lp.tenloaiphong
            txtmathuephong.Text = phong.mathuephong
            dtp1.Value = thuephog.nhanphong
            dtp2.Value = frmMAIN.ngaygio
            ' For theloai 2 with a grace setting, the checkout time can be moved forward only
            ' within that many minutes. Example: tattrekaraoke 15 at 20:00 allows 20:00 to 20:15.
            If lp.theloai = 2 And setting.tattrekaraoke > 0 Then
                dtp2.MinDate = frmMAIN.ngaygio
                dtp2.MaxDate = frmMAIN.ngaygio + New TimeSpan(0, setting.tattrekaraoke, 0)
                dtp2.Enabled = True
                dtp2.ShowUpDown = True
                dtp2.IsInputReadOnly = False
            End If
            cbbmagg.Text = thuephog.magg
            txttaisankh.Text = thuephog.taisan
            txtdichvu.Value = lohang.gettiendichvu(thuephog.mathuephong)
            txtdattruoc.Value = hoadontraphong.gettiendattruoc(thuephog.mathuephong)
            If txtdattruoc.Value <> 0 Then
                txtdattruoc.Cursor = Cursors.Hand
                txtdattruoc.ForeColor = Color.Blue
            Else
                grpdattruoc.Visible = False
                GroupPanel3.Height -= 28
            End If
            txtchuyenphong.Value = thuephog.chuyenphong
            If txtchuyenphong.Value = 0 Then
                grpchuyenphong.Visible = False
                GroupPanel3.Height -= 28
            End If
            txtphuthu.Value = thuephog.phuthu
            ' When the rental came from a booking, its id enables group checkout and its note is
            ' put before the rental's own note with ". ".
            Dim tbdatphong As DataTable = db.filltb("select  thue_phong.madatphong , dat_phong.ghi_chu from thue_phong inner join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong where hd_thue = '" & phong.mathuephong & "'")
            If tbdatphong.Rows.Count > 0 Then
                madatphong = tbdatphong.Rows(0)(0)
                btntranhomphong.Visible = True
                btntranhomphong.Enabled = phanquyen2(45)
                If tbdatphong.Rows(0)(1).ToString <> "" Then
                    txtghichu.Text = tbdatphong.Rows(0)(1).ToString & ". "
                End If
            Else
                btntranhomphong.Visible = False
            End If
            txtghichu.Text &= thuephog.ghichu
            loaddv()
            ' Without permission 29 the charging method is locked when thoigiansuagiahd is 0, or
            ' once the minutes since check-in exceed it. Example: a limit of 30 and a check-in 45
            ' minutes ago locks it.
            If Not phanquyen2(29) And (frmMAIN.ngaygio - dtp1.Value).TotalMinutes > setting.thoigiansuagiahd And setting.thoigiansuagiahd <> 0 Then
                LabelX10.Enabled = False
                cbb_hinh_thuc.Enabled = False
            End If
            If Not phanquyen2(29) And setting.thoigiansuagiahd = 0 Then
                LabelX10.Enabled = False
                cbb_hinh_thuc.Enabled = False
            End If
            ' Called last because it reads dtp2, the debt and prepaid totals and the controls
            ' filled above.
            tinhtien()

        End If
    End Sub
    ''' <summary>
    ''' Picks a pricing path from lp.theloai Mod 10, thuephog.chotkiemtoan and thuephog.hinhthuc,
    ''' sets txttienphong, and then refreshes the rest of the form from that value.
    ''' </summary>
    Private Sub tinhtien()
        If lp.theloai Mod 10 = 0 Then
            ' With no closing checkpoint, the whole stay from nhanphong to dtp2 is priced. Method
            ' 7 uses the stored price string, or the contract value when that string is empty.
            If thuephog.chotkiemtoan = 0 Then
                If thuephog.hinhthuc = 7 Then
                    If thuephog.chuoigia = "" Then
                        txttienphong.Value = thuephog.giatrihopdong
                    Else

                        tp.set(thuephog.chuoigia, thuephog.nhanphong, dtp2.Value, setting.thoigiantrongio, setting.thoigiantre)
                        txttienphong.Value = tp.nghingay * setting.nhantien
                    End If

                Else

                    ' If the saved method is 0 or tp.theloai rejects it for this price string,
                    ' hinhthuc is replaced by tp.auto before pricing, and the change stays on
                    ' thuephog.
                    Dim chuoigia As String = Cac_ham_dung_chung.chuoigia(lp, thuephog.nhanphong, dtp2.Value, thuephog.songuoi)
                    tp.set(chuoigia, thuephog.nhanphong, dtp2.Value, setting.thoigiantrongio, setting.thoigiantre)
                    If tp.theloai(thuephog.hinhthuc) = False Or thuephog.hinhthuc = 0 Then
                        thuephog.hinhthuc = tp.auto
                    End If
                    txttienphong.Value = tp.tinhtien(thuephog.hinhthuc) * setting.nhantien
                End If

            Else

                ' After a checkpoint, the amount already recorded in chitietthuephong is kept, and
                ' only the span from timekiemtoan to dtp2 is added, when that span is positive.
                Dim tongtiendadung As Integer = chitietthuephong.tongtien(thuephog.mathuephong)
                If thuephog.timekiemtoan < dtp2.Value Then
                    Dim chuoigia As String
                    If thuephog.hinhthuc <> 7 Then
                        chuoigia = Cac_ham_dung_chung.chuoigia(lp, thuephog.timekiemtoan, dtp2.Value, thuephog.songuoi)
                    Else
                        chuoigia = thuephog.chuoigia
                    End If
                    tp.set(chuoigia, thuephog.timekiemtoan, dtp2.Value, setting.thoigiantrongio, setting.thoigiantre)
                    txttienphong.Value = tongtiendadung + tp.nghingayramuon * setting.nhantien
                Else
                    txttienphong.Value = tongtiendadung
                End If
            End If


            If lp.theloai Mod 10 <> 0 Then
                cbb_hinh_thuc.Hide()
                LabelX10.Hide()
            Else

                ' Walks the method list backwards so that RemoveAt does not shift rows not yet
                ' checked. Method 7 keeps only 7. Otherwise 7 is dropped, and a checkpoint keeps
                ' only its own method. Without a checkpoint, methods 1 to 5 stay only where
                ' tp.theloai accepts them, and other values stay.
                Dim tbhinhthucnghi As DataTable = hinhthucnghi.filltb(" where hinhthuc <> 6 and hinhthuc <> 0")
                For i As Integer = tbhinhthucnghi.Rows.Count - 1 To 0 Step -1
                    Dim hinhthucnay As Integer = tbhinhthucnghi.Rows(i).Item(hinhthucnghi._hinhthuc)
                    If thuephog.hinhthuc = 7 Then 'nếu là hình thức theo ca
                        If hinhthucnay <> 7 Then tbhinhthucnghi.Rows.RemoveAt(i) Else cbb_hinh_thuc.Enabled = False
                    Else
                        If hinhthucnay = 7 Then
                            tbhinhthucnghi.Rows.RemoveAt(i)
                        Else
                            If thuephog.chotkiemtoan <> 0 Then
                                If Not (hinhthucnay = thuephog.chotkiemtoan) Then
                                    tbhinhthucnghi.Rows.RemoveAt(i)
                                Else : cbb_hinh_thuc.Enabled = False
                                End If
                            Else

                                If hinhthucnay >= 1 And hinhthucnay <= 5 Then
                                    If Not tp.theloai(hinhthucnay) Then
                                        tbhinhthucnghi.Rows.RemoveAt(i)
                                    Else

                                    End If
                                Else
                                End If
                            End If
                        End If
                    End If
                Next
                cbb_hinh_thuc.DataSource = tbhinhthucnghi
                cbb_hinh_thuc.ValueMember = hinhthucnghi._hinhthuc
                cbb_hinh_thuc.DisplayMember = hinhthucnghi._noidung
                ' This may select the value just replaced by tp.auto, not the one first saved.
                cbb_hinh_thuc.SelectedValue = thuephog.hinhthuc
            End If

        Else
            ' And binds tighter than Or, so this is (karaoke without manual pricing) or (theloai
            ' 1).
            If lp.theloai Mod 10 = 2 And setting.suagiakaraokethucong = False Or lp.theloai Mod 10 = 1 Then 'Nếu là phòng hát karaoke hoặc bàn bida thì tính tiền
                ' banhat holds time boundaries, and each pair of neighbours forms one priced
                ' segment.
                Dim banhat As Date() = phantachgio(thuephog.nhanphong, frmMAIN.ngaygio, setting.chuoiphantachgiokaraoke, thuephog.hinhthuc)
                '----Ghi các giá trị lưu tiền vào bảng-----
                luutienphongkaraoke = New String(((banhat.Length - 1) * 5 + 1) - 1) {}
                Dim tongtien As Integer = 0
                Dim chuoigia As String() = lp.chuoigia.Split(New Char() {";"c})
                Dim giamgiachtietkara As Integer = 0
                ' The seventh field of lp.chuoigia is optional and counts as 0 when absent.
                If chuoigia.Length >= 7 Then giamgiachtietkara = strtoint(chuoigia(6))

                ' Splits the price by segment only when the elapsed minutes exceed field 3, field
                ' 6 is not 2, and there are at least two segments. Otherwise the whole span is
                ' priced once.
                If strtoint(chuoigia(3)) < (frmMAIN.ngaygio - thuephog.nhanphong).TotalMinutes And giamgiachtietkara <> 2 And banhat.Length > 2 Then

                    For i As Integer = 0 To banhat.Length - 2
                        Dim chuoigia1 As String = Cac_ham_dung_chung.chuoigia(lp, banhat(i), banhat(i + 1), thuephog.songuoi)
                        Dim tienkara As Tien_ban = New Tien_ban(xoatimetre_karaoke(chuoigia1), banhat(i), banhat(i + 1))
                        tongtien += tienkara.tienbandalamtrong
                        luutienphongkaraoke(i * 5) = banhat(i).ToString("HH:mm dd/MM/yyyy")
                        luutienphongkaraoke((i * 5) + 1) = banhat((i) + 1).ToString("HH:mm dd/MM/yyyy")
                        luutienphongkaraoke((i * 5) + 2) = tienkara.sophut
                        luutienphongkaraoke((i * 5) + 3) = tienkara.tienbandalamtrong
                        luutienphongkaraoke((i * 5) + 4) = tienkara.gia1h
                    Next
                Else
                    Dim chuoi As String = Cac_ham_dung_chung.chuoigia(lp, thuephog.nhanphong, frmMAIN.ngaygio, thuephog.songuoi)
                    Dim tienticket As New Tien_ban(chuoi, thuephog.nhanphong, frmMAIN.ngaygio)

                    tongtien = tienticket.tienbandalamtrong
                    ' New String(5) gives six slots, and five are filled for the single span.
                    luutienphongkaraoke = New String(5) {}
                    luutienphongkaraoke(0) = thuephog.nhanphong.ToString("HH:mm dd/MM/yyyy")
                    luutienphongkaraoke(1) = frmMAIN.ngaygio.ToString("HH:mm dd/MM/yyyy")
                    luutienphongkaraoke(2) = tienticket.sophut
                    luutienphongkaraoke(3) = tienticket.tienbandalamtrong
                    luutienphongkaraoke(4) = tienticket.gia1h
                End If
                txttienphong.Value = tongtien

            Else

                Dim chuoi As String = chuoigia(lp, thuephog.nhanphong, frmMAIN.ngaygio, thuephog.songuoi)
                ' Manual karaoke pricing reuses the price string stored on the rental when it has
                ' one.
                If lp.theloai Mod 10 = 2 And setting.suagiakaraokethucong And thuephog.chuoigia <> "" Then chuoi = thuephog.chuoigia
                tienban = New Tien_ban(chuoi, thuephog.nhanphong, frmMAIN.ngaygio)
                txttienphong.Value = tienban.tienbandalamtrong
                luutienphongkaraoke = New String(5) {}
                luutienphongkaraoke(0) = thuephog.nhanphong.ToString("HH:mm dd/MM/yyyy")
                luutienphongkaraoke(1) = frmMAIN.ngaygio.ToString("HH:mm dd/MM/yyyy")
                luutienphongkaraoke(2) = tienban.sophut
                luutienphongkaraoke(3) = tienban.tienbandalamtrong
                luutienphongkaraoke(4) = tienban.gia1h

            End If

        End If
        ' The handlers are called directly with Nothing as sender, so the method, room-charge and
        ' total fields recompute from the new charge.
        cbb_hinh_thuc_SelectedIndexChanged(Nothing, New EventArgs)
        txttienphong_ValueChanged(Nothing, New EventArgs)
        txttongtien_ValueChanged(Nothing, New EventArgs)

        ' Every guest of this rental is added, and the column ngudatpt is ticked for the guest
        ' whose id matches thuephog.makhach.
        Dim tbkhach As DataTable = db.filltb("SELECT makhach,cmnd_passport,dienthoai,diachi from khach left join nhom_khach on khach.makhach = nhom_khach.makh  where ma_thue_phong = '" & thuephog.mathuephong & "'")
        If tbkhach.Rows.Count > 0 Then
            For i As Integer = 0 To tbkhach.Rows.Count - 1
                Dim ngudatpt As Boolean = False
                If strtoint(tbkhach.Rows(i)(0).ToString) = thuephog.makhach Then
                    ngudatpt = True
                End If
                dgvkhach.Rows.Add("", tbkhach.Rows(i)(0).ToString, tbkhach.Rows(i)(1).ToString, tbkhach.Rows(i)(2).ToString, tbkhach.Rows(i)(3).ToString, ngudatpt, tbkhach.Rows(i)(0), 0)
            Next

        End If
        tbkhach.Dispose()

        ' Pending UI messages are processed before chuthich runs.
        Application.DoEvents()
        chuthich()
        ' run is set only after the handler calls above and before the discount is written back. A
        ' stored giamtru from 1 to 100 counts as a percent and anything else as an amount.
        ' Example: 10 goes to the percent box, and 50000 or 0 go to the amount box.
        run = True
        If thuephog.giamtru <= 100 And thuephog.giamtru > 0 Then
            txtgiamtruphantram.Value = thuephog.giamtru
        Else
            txtgiamtru.Value = thuephog.giamtru
        End If
        cbloaikho_SelectedIndexChanged(Nothing, New EventArgs)
        cbbngoaite_SelectedIndexChanged(Nothing, New EventArgs)
        ' Group checkout leaves only the main button, renamed to save, and hides the save, print
        ' and transfer actions and grid column 2.
        If tranhomphong Then
            btnluuvathoat.Visible = False
            btnintamtinh.Visible = False
            btnchuyentien.Visible = False
            btntranhomphong.Visible = False
            btnluuvathoat.Enabled = False
            btntraphong.Text = dich("Lưu lại")
            dgvkho.Columns(2).Visible = False
        End If
        grptichdiem.Visible = setting.chucnang(setting.type_chucnang.tichdiem)
        If grptichdiem.Visible Then
            ' Field 3 of the points setting is the unit shown in the format and watermark, and
            ' field 2 is kept in Tag.
            Dim chuoitichdiem() As String = Regex.Split(setting.chuoitichdiem, ";")
            txtsudungdiem.DisplayFormat = "#." & "### " & chuoitichdiem(3)
            txtsudungdiem.WatermarkText = chuoitichdiem(3)
            txtsudungdiem.Tag = chuoitichdiem(2)
        Else
            GroupPanel3.Height -= 28
        End If
        ' Points used default to everything the customer holds, which is also the maximum.
        txtsudungdiem.MaxValue = tichdiem.diemcuakhach(thuephog.makhach)
        txtsudungdiem.Value = txtsudungdiem.MaxValue
        dich(Me)
        ' Tables (theloai 1) get table captions, set after dich(Me) so that they stay as written.
        If lp.theloai Mod 10 = 1 Then
            LabelX3.Text = "Tên bàn" : LabelX2.Text = "Mã thuê bàn" : LabelX5.Text = "Loại bàn" : LabelX12.Text = "Tiền bàn"
        End If
        cbbmagg_SelectedIndexChanged(Nothing, Nothing)
        ' With LED output on, the amount due is shown as an integer and frmMAIN's greeting timer
        ' is stopped.
        If setting.tichhopLED Then
            btnled.Visible = True
            viewLED(CInt(txtthanhtoan.Value), "")
            frmMAIN.Timerxinchao.Enabled = False
        End If
    End Sub

End Class
