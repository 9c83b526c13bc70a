' When the form loads, it sets up a room's sale and rental screen. It first hides or locks
' controls according to settings and phanquyen2 permission checks. It then fills the warehouse,
' menu-category tab, currency, customer and group lists. If p.trangthai is 1 or 4 it loads the
' existing thuephong record; otherwise it builds a new one in memory with a fresh code. Next it
' lists that rental's customers in dgvkhach and sets run before invoking
' cbloaikho_SelectedIndexChanged. return_madatphong later turns the group combo's selection or
' typed text into a booking code.
Option Compare Text
Imports DevComponents.DotNetBar
Imports DevComponents.Editors.ComboItem
Partial Public Class frmnhanbancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    'Biến toàn cục
    Private Sub frmthuephong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The detail checkbox shows only when setting.inorder is on, and its default tick is
        ' applied only in that case.
        ckbinchitiet.Visible = setting.inorder
        If setting.inorder Then
            ckbinchitiet.Checked = setting.macdinhinorder
        End If
        If setting.tabsingleline Then
            SuperTabStrip1.TabLayoutType = eSuperTabLayoutType.SingleLine
        End If
        'phân quyền 
        btnthemhangmoi.Visible = phanquyen2(Chuc_nang.Cho_phep_them_hang_moi)
        ' This can only hide GroupPanel6; a panel that is already hidden stays hidden whatever the
        ' permission.
        If GroupPanel6.Visible Then
            GroupPanel6.Visible = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
        End If
        dgv_ban_hang.ReadOnly = Not phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
        If Not phanquyen2(Chuc_nang.Cho_phep_thay_doi_phu_thu) Then
            txtphuthu.Enabled = False
        End If
        If Not phanquyen2(Chuc_nang.Cho_phep_thay_doi_giam_tru) Then
            txtgiamtru.Enabled = False
        End If
        If Not phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) Then
            dgv_ban_hang.Columns(8).Visible = False
        End If
        'Bắt đầu đổ dữ liệu vào các control
        cbloaikho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho
        cbmakho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbmakho.ValueMember = danhsachkho._makho
        cbmakho.DisplayMember = danhsachkho._tenkho
        'đổ dữ liệu cho các tab nhóm thực đơn
        Dim dt1 As DataTable = db.filltb("select chung_loai from dich_vu where banhang = true group by chung_loai")
        If dt1.Rows.Count > 0 Then
            For i = 0 To dt1.Rows.Count - 1
                ' One tab is added per remaining distinct chung_loai, skipping the translated "Tất
                ' cả" and the literal "Cho thuê".
                If dt1.Rows(i)(0).ToString <> dich("Tất cả") And dt1.Rows(i)(0).ToString <> "Cho thuê" Then
                    Dim supertab As New SuperTabItem()
                    supertab.Text = dt1.Rows(i)(0).ToString
                    SuperTabStrip1.Tabs.Add(supertab)
                End If
            Next
        End If
        ' Returning here skips everything below, so thuephog is never assigned and run stays
        ' unset.
        If cbloaikho.Items.Count = 0 Then
            MsgBox(dich("Xin vui lòng tạo kho trước khi nhập hàng"))
            Exit Sub
        ElseIf cbloaikho.Items.Count = 1 Then
            cbloaikho.Visible = False
            dgv_ban_hang.Columns(7).Visible = False
        Else
            cbloaikho.SelectedValue = p.makho
        End If
        'đỗ đũ liệu hình thức thanh toán cho combobox

        Dim dt As DataTable = db.filltb("select * from hinhthucthanhtoan")
        ' A local-currency row is filled by column position, inserted at index 0 and selected as
        ' the default.
        Dim dr As DataRow = dt.NewRow
        dr(0) = setting.loaitien
        dr(1) = 1
        dt.Rows.InsertAt(dr, 0)
        cbbngoaite.DataSource = dt
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.SelectedIndex = 0
        ' A count of 1 means hinhthucthanhtoan was empty. In that case the currency combo is
        ' hidden and the prepayment box is widened to take its place.
        If dt.Rows.Count = 1 Then
            cbbngoaite.Visible = False
            txtthanhtoantruoc.Size = New Size(132, 23)
        Else
            txtthanhtoantruoc.DisplayFormat = "#,###"
            txtthanhtoantruoc.WatermarkText = ""
        End If
        'Lấy danh mục khách cho combobox
        hoten.DataSource = khach.fillconbobox("")
        hoten.ValueMember = "makhach"
        hoten.DisplayMember = "hoten"
        'HIỂN Thị thông tin phòng
        txtLoai_phong.Text = lp.tenloaiphong
        txtTenPhong.Text = p.tenphong
        'Thời gian
        dtp1.Value = frmMAIN.ngaygio
        dtp2.Value = frmMAIN.ngaygio
        dtp1.Enabled = phanquyen2(Chuc_nang.Cho_phep_sua_thoi_gian_ra_vao)
        'Khách trong phòng 
        btnaddkhach.Location = dgvkhach.Location
        btnaddkhach.Size = New Size(dgvkhach.RowHeadersWidth, dgvkhach.ColumnHeadersHeight)
        'Tên đoàn
        cbbnhomphong.DataSource = phong.filltendoan_dango()
        cbbnhomphong.ValueMember = "madatphong"
        cbbnhomphong.DisplayMember = "tendoan"
        cbbnhomphong.SelectedIndex = -1
        ' Without booking permission, the list-only style stops new group names from being typed,
        ' so return_madatphong cannot create a booking. An empty list is fully disabled.
        If Not phanquyen2(Chuc_nang.Cho_phep_dat_phong) Then
            cbbnhomphong.DropDownStyle = ComboBoxStyle.DropDownList
            If cbbnhomphong.Items.Count = 0 Then
                cbbnhomphong.Enabled = False
            Else
                cbbnhomphong.Enabled = phanquyen2(Chuc_nang.Cho_phep_chon_thay_doan)
            End If
        End If
        If p.trangthai = 1 Or p.trangthai = 4 Then
            thuephog = New thuephong(p.mathuephong)
            'đang ở đây
            txtlydo.Text = thuephog.ghichu
            txtphuthu.Value = thuephog.phuthu
            txtgiamtru.Value = thuephog.giamtru
            ' A discount in (0, 100] is shown as a percentage; anything else is shown as money.
            ' For example, 10 shows as "10 PT", 150000 as "150,000 đ", and 0 uses the money
            ' format.
            If txtgiamtru.Value <= 100.0 And txtgiamtru.Value > 0 Then
                txtgiamtru.DisplayFormat = "## PT"
            Else
                txtgiamtru.DisplayFormat = "#,### đ"
            End If
            Dim tiendatcoc As Integer = hoadontraphong.gettiendattruoc(thuephog.mathuephong)
            ' Only a positive deposit enables the label and shows the amount in blue with a hand
            ' cursor.
            If tiendatcoc > 0 Then
                LabelX8.Enabled = True
                txtdathanhtoan.Value = tiendatcoc
                txtdathanhtoan.ForeColor = Color.Blue
                txtdathanhtoan.Cursor = Cursors.Hand
            End If
            dtp1.Value = thuephog.nhanphong
            dtp2.Value = thuephog.traphong
            If thuephog.madatphong <> 0 Then
                cbbnhomphong.SelectedValue = thuephog.madatphong
            End If
            loaddv()
            ' The sale grid is locked only when the setting is on and the journal reports a
            ' provisional print for this rental.
            If CBool(setting.khoahangcafesauintamtinh) Then
                If nhatky.kiemtraintamtinh(thuephog.mathuephong) Then
                    dgv_ban_hang.Enabled = False
                    GroupPanel6.Visible = False
                End If
            End If


        Else
            ' The new rental is only constructed here, using the room, room type and current time
            ' for check-in and check-out.
            Dim mathuephong As String = thuephong.taoma()
            thuephog = New thuephong(mathuephong, "", "", 0, 0, p.maphong, 0, 0, 0, 0, 0, 0, frmMAIN.ngaygio, frmMAIN.ngaygio, 0, 0, "", lp.theloai, 1, "", 0, 0, 0, 0, frmMAIN.ngaygio, 0, 0, "")
        End If

        ' This is read after dtp1 may have been replaced by the stored check-in time.
        thoigiannhanphong = dtp1.Value
        Dim dt2 As DataTable = db.filltb("SELECT makhach,cmnd_passport,dienthoai,diachi from khach left join nhom_khach on khach.makhach = nhom_khach.makh " & " where ma_thue_phong = '" & thuephog.mathuephong & "'")
        If dt2.Rows.Count > 0 Then
            For i As Integer = 0 To dt2.Rows.Count - 1
                Dim kc As Boolean = False
                ' kc marks the customer whose code matches the rental's makhach.
                If strtoint(dt2.Rows(i)(0).ToString) = thuephog.makhach Then
                    kc = True
                End If
                dgvkhach.Rows.Add("", dt2.Rows(i)(0).ToString, dt2.Rows(i)(1).ToString, dt2.Rows(i)(2).ToString, dt2.Rows(i)(3).ToString, kc, dt2.Rows(i)(0), 0)
            Next
        End If
        dt2.Dispose()

        ' run is set only after every control is filled; the warehouse handler is then called once
        ' explicitly.
        run = True
        cbloaikho_SelectedIndexChanged(sender, e)
        ' Translation runs last so that the dynamically added tabs and rows are included.
        dich(dgv_ban_hang)
        dich(Me)
        dich(dgvkhach)
    End Sub
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Close()
    End Sub
    Private Function return_madatphong() As Integer
        ' A blank, unselected combo yields 0. Typed text that matches no item creates and inserts
        ' a new datphong named by that text, dated dtp1–dtp2, and returns its code. Otherwise the
        ' selected value is returned.
        If cbbnhomphong.SelectedIndex = -1 And cbbnhomphong.Text.Trim = "" Then
            Return 0
        ElseIf cbbnhomphong.SelectedIndex = -1 And cbbnhomphong.Text.Trim <> "" Then
            Dim t_datphong As New datphong(datphong.taoma, 0, frmMAIN.ngaygio, "", cbbnhomphong.Text, dtp1.Value, dtp2.Value, "", "", "", "", "", 0, 0, 0, 0)
            t_datphong.Insert()
            Return t_datphong.madatphong
        Else
            Return cbbnhomphong.SelectedValue
        End If
    End Function
End Class
