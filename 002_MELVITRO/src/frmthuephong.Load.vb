' Sets up the room rental form when it opens. The Load handler starts a thread whose only job is
' to pass loadsa back to the form's own thread through Invoke, so all control work happens on the
' UI thread. loadsa translates the controls and binds the combo boxes to lookup tables. It also
' applies permission checks from phanquyen2 and the settings, and adds product tabs. It then
' either restores an existing record from ttp.tp (status 1 or 4) or sets defaults for a new one,
' and finishes by saving the pricing fields in kiemtrasuagia, setting run and calling the
' warehouse handler by hand.
Option Compare Text
Imports Google.Apis.Gmail.v1
Imports DevComponents.DotNetBar

Partial Public Class frmthuephong
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Load returns as soon as the thread starts; the setup in loadsa runs once the UI thread
    ''' handles the call passed to it.
    ''' </summary>
    Private Sub frmthuephong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim newThread As New System.Threading.Thread(AddressOf Thread_new)
        newThread.Start()


    End Sub
    ''' <summary>
    ''' Runs on the background thread and only waits in Me.Invoke until loadsa has finished on the
    ''' form's thread, where the controls live.
    ''' </summary>
    Private Sub Thread_new()
        Dim del As New MethodInvoker(AddressOf loadsa)
        Me.Invoke(del)
    End Sub
    ''' <summary>
    ''' The order matters: each lookup source is bound before the record values are written into it
    ''' with SelectedValue or Text, and run is set only after every control has its final value.
    ''' </summary>
    Sub loadsa()
        dich(dgvchothue)
        dich(dgv_ban_hang)
        dichitem(cbbchonhd)
        dich(Me)
        dich(SuperTabItem1)
        cbbmagg.DataSource = db.filltb("select magg from magiamgia")
        cbbmagg.ValueMember = "magg"
        cbbmagg.DisplayMember = "magg"
        ' Clearing Text after binding leaves no code chosen, even though the list is filled.
        cbbmagg.Text = ""
        cbbgiamtru.SelectedIndex = 0
        If license.quanlychinh = 1 Then
            LabelX2.Text = "Tên bàn"
            LabelX4.Text = "Loại bàn"
            LabelX29.Text = "Chuyển bàn"
            GroupPanel9.Text = "Thời gian chơi"
            LabelX1.Text = "Tiền bàn dự kiến"
        End If
        If setting.tabsingleline Then SuperTabStrip1.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.SingleLine
        btnthemhangmoi.Visible = phanquyen2(Chuc_nang.Cho_phep_them_hang_moi)
        ' This can only hide GroupPanel6, never show it; with the permission granted it keeps its
        ' designer visibility.
        If GroupPanel6.Visible Then GroupPanel6.Visible = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
        dgv_ban_hang.ReadOnly = Not phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
        dgvchothue.ReadOnly = Not phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
        txtphuthu.Enabled = phanquyen2(Chuc_nang.Cho_phep_thay_doi_phu_thu)
        txtgiamtru.Enabled = phanquyen2(Chuc_nang.Cho_phep_thay_doi_giam_tru)
        dgv_ban_hang.Columns(8).Visible = phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi)
        dtp1.Enabled = phanquyen2(Chuc_nang.Cho_phep_sua_thoi_gian_ra_vao)
        ' Each DoEvents lets pending messages run between the slow loading stages, so events of
        ' controls that are already bound can fire in the middle of loading.
        Application.DoEvents()
        cbbchonhd.SelectedIndex = 0
        cbsonguoi.DataSource = giakhach.filltb(ttp.lp.maloaiphong)
        cbsonguoi.ValueMember = giakhach._magiakhach
        cbsonguoi.DisplayMember = giakhach._tengiakhach
        ' With one entry or none there is nothing to choose, so the box is hidden.
        If cbsonguoi.Items.Count <= 1 Then cbsonguoi.Visible = False
        ckbinchitiet.Visible = setting.inorder
        If setting.inorder Then ckbinchitiet.Checked = setting.macdinhinorder

        ' A row with setting.loaitien and rate 1 fills the first two columns by position and is
        ' inserted at index 0, so it becomes the default currency choice.
        Dim rowngoaite As DataRow
        Dim dbngoaite = db.filltb("select * from hinhthucthanhtoan")
        rowngoaite = dbngoaite.NewRow
        rowngoaite(0) = setting.loaitien
        rowngoaite(1) = 1
        dbngoaite.Rows.InsertAt(rowngoaite, 0)
        cbbngoaite.DataSource = dbngoaite
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.SelectedIndex = 0
        ' A count of 1 means the table held only the inserted row, so the currency box is hidden
        ' and the prepayment box is widened to 132x23 to take its place.
        If dbngoaite.Rows.Count = 1 Then
            cbbngoaite.Visible = False
            txtthanhtoantruoc.Size = New Size(132, 23)
        Else
            txtthanhtoantruoc.DisplayFormat = "#,###"
            txtthanhtoantruoc.WatermarkText = ""
        End If
        cbloaikho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho
        cbmakho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbmakho.ValueMember = danhsachkho._makho
        cbmakho.DisplayMember = danhsachkho._tenkho

        Application.DoEvents()
        ' Adds one tab per distinct chung_loai of sellable services, skipping any value equal to
        ' either of the two captions translated by dich; the second of those captions is added on
        ' its own below.
        Dim chungloai = db.filltb("select chung_loai from dich_vu where banhang = true group by chung_loai")
        If chungloai.Rows.Count > 0 Then
            For i As Integer = 0 To chungloai.Rows.Count - 1
                If chungloai.Rows(i)(0).ToString <> dich("Tất cả") And chungloai.Rows(i)(0).ToString <> dich("Cho thuê") Then
                    Dim tabItem2 As New DevComponents.DotNetBar.SuperTabItem
                    tabItem2.Text = chungloai.Rows(i)(0).ToString
                    SuperTabStrip1.Tabs.Add(tabItem2)
                End If
            Next
        End If
        ' The extra tab appears only when feature thuedo is on and at least one service has a
        ' semicolon in chothue; then the second tab of SuperTabControl1 is also shown.
        If setting.chucnang(setting.type_chucnang.thuedo) Then
            If db.filltb("select * from dich_vu where chothue like '%;%'").Rows.Count > 0 Then
                Dim tabItem2 As New DevComponents.DotNetBar.SuperTabItem
                tabItem2.Text = dich("Cho thuê")
                SuperTabStrip1.Tabs.Add(tabItem2)
                SuperTabControl1.Tabs(1).Visible = True
            End If
        End If

        ' With no warehouse of loaikho 0, the user only gets a message, and all of the setup below
        ' is skipped.
        If cbloaikho.Items.Count = 0 Then
            MsgBox(dich("Xin vui lòng tạo kho trước khi bán hàng"))
        Else
            ' A single warehouse needs no choice, so both the box and grid column 7 are hidden;
            ' otherwise the room's makho is preselected.
            If cbloaikho.Items.Count = 1 Then
                cbloaikho.Visible = False
                dgv_ban_hang.Columns(7).Visible = False
            Else
                cbloaikho.SelectedValue = ttp.p.makho
            End If

            Application.DoEvents()
            ' Without permission 63, hinhthuc 7 is removed from the list unless the current record
            ' already uses 7; in that case it stays but the pricing controls are locked. Example:
            ' status 1 with hinhthuc 3 gives " where hinhthuc <> 6 and hinhthuc <> 7".
            Dim tv_hinhthuc As String = ""
            If phanquyen2(63) = False Then
                If ttp.p.trangthai = 0 Or ttp.tp Is Nothing Then
                    tv_hinhthuc = " and hinhthuc <> 7"
                Else
                    If ttp.tp.hinhthuc <> 7 Then
                        tv_hinhthuc = " and hinhthuc <> 7"
                    Else
                        cbb_hinh_thuc.Enabled = False
                        cbbchonhd.Enabled = False
                        txtgiatrihd.Enabled = False
                    End If
                End If

            End If
            cbb_hinh_thuc.DataSource = hinhthucnghi.filltb(" where hinhthuc <> 6" & tv_hinhthuc)
            cbb_hinh_thuc.ValueMember = hinhthucnghi._hinhthuc
            cbb_hinh_thuc.DisplayMember = hinhthucnghi._noidung


            cbbnhomphong.DataSource = phong.filltendoan_dango()
            cbbnhomphong.ValueMember = "madatphong"
            cbbnhomphong.DisplayMember = "tendoan"
            cbbnhomphong.SelectedIndex = -1
            If phanquyen2(Chuc_nang.Cho_phep_dat_phong) = False Then
                cbbnhomphong.DropDownStyle = ComboBoxStyle.DropDownList
                If cbbnhomphong.Items.Count = 0 Then
                    cbbnhomphong.Enabled = False
                Else
                    cbbnhomphong.Enabled = phanquyen2(Chuc_nang.Cho_phep_chon_thay_doan)
                End If
            End If
            ' Places btnaddkhach over the top-left header cell of dgvkhach, using the row-header
            ' width and the column-header height.
            btnaddkhach.Location = dgvkhach.Location
            btnaddkhach.Size = New Size(dgvkhach.RowHeadersWidth, dgvkhach.ColumnHeadersHeight)
            hoten.DataSource = khach.fillconbobox("")
            hoten.ValueMember = "makhach"
            hoten.DisplayMember = "hoten"

            ' theloai Mod 10 takes the last digit, so 12 gives 2. A digit of 0 keeps the list as
            ' built. Digit 2 with tuychonphantachgiokara swaps in a fixed table with values 1 and
            ' 0. Any other nonzero digit hides the box and its label.
            If ttp.lp.theloai Mod 10 <> 0 Then
                If ttp.lp.theloai Mod 10 = 2 And setting.tuychonphantachgiokara Then
                    Dim dt As New DataTable("theloai")
                    dt.Columns.Add("hinhthuc", GetType(Integer))
                    dt.Columns.Add("tenhinhthuc", GetType(String))
                    dt.Rows.Add(1, "Ko phân tách giờ")
                    dt.Rows.Add(0, "Phân tách giờ")
                    cbb_hinh_thuc.DataSource = dt
                    cbb_hinh_thuc.ValueMember = "hinhthuc"
                    cbb_hinh_thuc.DisplayMember = "tenhinhthuc"
                Else
                    cbb_hinh_thuc.Hide()
                    LabelX5.Hide()
                End If
            End If

            ' The price shown comes from the room type's chuoigia, and the record's own chuoigia
            ' replaces it when one is stored.
            If ttp.lp.theloai Mod 10 = 2 And setting.suagiakaraokethucong Then
                txtgiatrihd.Visible = True
                txtgiatrihd.Value = return1giokara(ttp.lp.chuoigia)
                If ttp.p.trangthai = 1 Or ttp.p.trangthai = 4 Then
                    If ttp.tp.chuoigia.ToString <> "" Then
                        txtgiatrihd.Value = return1giokara(ttp.tp.chuoigia)
                    End If
                End If
            End If
            Application.DoEvents()
            txtLoai_phong.Text = ttp.lp.tenloaiphong
            txtTenPhong.Text = ttp.p.tenphong
            dtp1.Value = frmMAIN.ngaygio
            ' With loaikhoatu above 0 and digit 0, checkout defaults to the next day at
            ' giocheckout hours; a 15:00 check-in with giocheckout 12 gives 12:00 the next day.
            If setting.loaikhoatu > 0 And ttp.lp.theloai Mod 10 = 0 Then
                dtp2.Value = frmMAIN.ngaygio.Date + New TimeSpan(1, setting.giocheckout, 0, 0)
            Else
                dtp2.Value = frmMAIN.ngaygio
            End If
            ' Statuses 1 and 4 load the stored record; any other status takes the Else branch with
            ' default values.
            If ttp.p.trangthai = 1 Or ttp.p.trangthai = 4 Then
                anh = "tp\" & ttp.p.mathuephong
                cbsonguoi.SelectedValue = ttp.tp.songuoi
                If ttp.ghichudatphong <> "" Then txtlydo.Text = ttp.ghichudatphong & ". "
                txtlydo.Text &= ttp.tp.ghichu
                txtphuthu.Value = ttp.tp.phuthu
                txtgiamtru.Value = ttp.tp.giamtru
                ' A reduction from 1 to 100 selects the second entry of cbbgiamtru; 0 or anything
                ' above 100 keeps the first.
                If txtgiamtru.Value <= 100 And txtgiamtru.Value > 0 Then cbbgiamtru.SelectedIndex = 1
                txtchuyenphong.Value = ttp.tp.chuyenphong
                txtphisale.Value = ttp.tp.hoahong
                cbb_hinh_thuc.SelectedValue = ttp.tp.hinhthuc
                txtnguoilon.Value = ttp.tp.nguoilon
                txttreem.Value = ttp.tp.treem
                txtansang.Value = ttp.tp.ansang
                cbbmagg.Text = ttp.tp.magg
                ' For hinhthuc 7 the value comes from the stored price string when there is one
                ' (first cbbchonhd choice), and otherwise from giatrihopdong (second choice).
                If ttp.tp.hinhthuc = 7 Then
                    If ttp.tp.chuoigia <> "" Then
                        cbbchonhd.SelectedIndex = 0
                        txtgiatrihd.Value = returngiangay(ttp.tp.chuoigia)
                    Else
                        cbbchonhd.SelectedIndex = 1
                        txtgiatrihd.Value = ttp.tp.giatrihopdong
                    End If
                    cbbchonhd.Visible = True
                    txtgiatrihd.Visible = True
                End If
                txt_tai_san.Text = ttp.tp.taisan
                ' A positive amount enables the label and styles the box blue with a hand cursor;
                ' 0 or less leaves them as designed.
                Dim ss As Integer = hoadontraphong.gettiendattruoc(ttp.tp.mathuephong)
                If ss > 0 Then
                    LabelX8.Enabled = True
                    txtdathanhtoan.Value = ss
                    txtdathanhtoan.ForeColor = Color.Blue
                    txtdathanhtoan.Cursor = Cursors.Hand
                End If

                ' The stored times replace the defaults set above.
                dtp1.Value = ttp.tp.nhanphong
                dtp2.Value = ttp.tp.traphong
                If ttp.tp.madatphong <> 0 Then cbbnhomphong.SelectedValue = ttp.tp.madatphong

                Application.DoEvents()
                loaddv()
                tinhtien()


                ' Each customer linked to this record becomes a dgvkhach row. The row whose
                ' makhach matches tp.makhach gets its flag column set to True; the first column
                ' starts empty and the last starts at 0.
                Dim dbkhach = db.filltb("SELECT makhach,cmnd_passport,dienthoai,diachi from khach left join nhom_khach on khach.makhach = nhom_khach.makh " & " where ma_thue_phong = '" & ttp.tp.mathuephong & "'")
                If dbkhach.Rows.Count > 0 Then
                    For i As Integer = 0 To dbkhach.Rows.Count - 1
                        Dim uotien = False
                        If strtoint(dbkhach.Rows(i)(0).ToString) = ttp.tp.makhach Then
                            uotien = True
                        End If
                        dgvkhach.Rows.Add("", dbkhach.Rows(i)(0).ToString, dbkhach.Rows(i)(1).ToString, dbkhach.Rows(i)(2).ToString, dbkhach.Rows(i)(3).ToString, uotien, dbkhach.Rows(i)(0), 0)
                    Next
                End If
                dbkhach.Dispose()
                Application.DoEvents()

                ' A nonzero chotkiemtoan locks the form type and the check-in time.
                If ttp.tp.chotkiemtoan <> 0 Then
                    cbb_hinh_thuc.Enabled = False
                    dtp1.Enabled = False
                End If
                ' Without permission 29, the pricing controls lock once more than thoigiansuagiahd
                ' minutes have passed since check-in, unless the selected hinhthuc is 0. A limit
                ' of 0 locks only cbb_hinh_thuc. Example: limit 30, check-in 45 minutes ago,
                ' hinhthuc 1 locks all four.
                If phanquyen2(29) = False Then
                    If (frmMAIN.ngaygio - dtp1.Value).TotalMinutes > setting.thoigiansuagiahd And setting.thoigiansuagiahd <> 0 And cbb_hinh_thuc.SelectedValue <> 0 Then
                        LabelX5.Enabled = False
                        cbb_hinh_thuc.Enabled = False
                        cbbchonhd.Enabled = False
                        txtgiatrihd.Enabled = False
                    ElseIf setting.thoigiansuagiahd = 0 Then
                        cbb_hinh_thuc.Enabled = False
                    End If
                End If
            Else
                cbb_hinh_thuc.SelectedIndex = 0
                If phanquyen2(29) = False And setting.thoigiansuagiahd = 0 Then
                    cbb_hinh_thuc.Enabled = False
                End If
                ' This tests theloai exactly, not its last digit. When exactly one loaikho 1
                ' warehouse exists, its sample items fill the sales grid with a line total of
                ' quantity times unit price (3 x 20,000 = 60,000). Otherwise lblchonkhomau is
                ' shown.
                If ttp.lp.theloai = 2 And setting.chucnang(setting.type_chucnang.setkhomau) Then
                    Dim kho As DataTable
                    kho = db.filltb("select makho from danhsachkho where loaikho = 1")
                    If kho.Rows.Count = 1 Then
                        Dim sanpham = db.filltb("select madichvu as [Mã hàng hóa], ten_dich_vu as [Tên hàng hóa], soluong as [Số Lượng], don_vi, don_gia, sanpham, giavon, chung_loai from dich_vu inner join khomau on dich_vu.ma_dich_vu = khomau.madichvu where makho = " & kho.Rows(0)(0))
                        If sanpham.Rows.Count > 0 Then
                            For i As Integer = 0 To sanpham.Rows.Count - 1
                                dgv_ban_hang.Rows.Add(sanpham.Rows(i)(0), sanpham.Rows(i)(1), sanpham.Rows(i)(2), sanpham.Rows(i)(3), sanpham.Rows(i)(4), (sanpham.Rows(i)(2) * sanpham.Rows(i)(4)), 0, cbloaikho.SelectedValue, "", 0, sanpham.Rows(i)(5), sanpham.Rows(i)(6), frmMAIN.ngaygio, sanpham.Rows(i)(7))
                            Next
                        End If
                    Else
                        lblchonkhomau.Visible = True
                    End If
                    kho.Dispose()

                End If
            End If
            ' Saves the three pricing fields as they stand after loading.
            kiemtrasuagia(0) = cbb_hinh_thuc.Text
            kiemtrasuagia(1) = cbbchonhd.GetItemText(cbbchonhd.SelectedItem)
            kiemtrasuagia(2) = txtgiatrihd.Value.ToString

            thoigiannhanphong = dtp1.Value
            run = True
            ' Called directly with a Nothing sender, after run is set, so it works on the fully
            ' loaded state.
            cbloaikho_SelectedIndexChanged(Nothing, New System.EventArgs)
            ' For digit 5 the end time is check-in plus the minutes in the sixth ";" field of the
            ' price string, so "a;b;c;d;e;90" adds 90. With fewer than six fields t stays 0, and
            ' dtp2 equals dtp1.
            If ttp.lp.theloai Mod 10 = 5 Then
                Dim chuoi = chuoigia(ttp.lp, dtp1.Value, dtp2.Value, cbsonguoi.SelectedValue)
                Dim arrgia() = System.Text.RegularExpressions.Regex.Split(chuoi, ";")
                Dim t As Integer = 0
                If arrgia.Length >= 6 Then
                    t = strtoint(arrgia(5))
                End If
                dtp2.Value = dtp1.Value + New TimeSpan(0, t, 0)
            End If
        End If
    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
