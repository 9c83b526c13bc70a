Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The forms that their callers open: quick room creation, time-based and time-billed
''' prices, the sample store pick, the store lock, manual processing, other sales, the payment edit,
''' the purge before a date and the OTA channel. Each form is shown modeless, given its input in its
''' controls, and saved through its own save path (the message after the save is the click's only).
''' </summary>
<Collection("program")>
Public Class FormsTests
    Implements IClassFixture(Of ProgramFixture)

    ' The administrator signed in, as after the login form (the forms log asset.taikhoan).
    Private Shared Sub dangnhap()
        MELVITRO.asset.taikhoan = New MELVITRO.nguoidung("admin")
    End Sub

    Private Shared Sub goi(f As Form, ten As String, ParamArray thamso() As Object)
        f.GetType().GetMethod(ten, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, thamso)
    End Sub

    Private Shared Function so(sql As String) As Double
        Dim t = MELVITRO.db.filltb(sql)
        If t.Rows.Count = 0 OrElse IsDBNull(t.Rows(0)(0)) Then Return 0
        Return CDbl(t.Rows(0)(0))
    End Function

    ''' <summary>Room types, an area, two stores (1 sold from, 1 sample) and goods with stock.</summary>
    Private Shared Sub dulieu()
        MELVITRO.db.runquery("insert ignore into loai_phong (ma_loai_phong, ten_loai_phong, chuoi_gia, theloai, online) values (901, 'Thuong', 'gia thuong', 0, 0), (902, 'Cuoi tuan', 'gia cao diem', 0, 0), (903, 'Bi-a', '100000;10000;0;0;0', 1, 0), (904, 'Le', 'gia le', 0, 0)")
        MELVITRO.db.runquery("insert ignore into khuvuc (makhuvuc, tenkhuvuc, online, phankhu) values (901, 'Khu test', 0, 0)")
        MELVITRO.db.runquery("insert ignore into danhsachkho (makho, tenkho, loaikho, online, phankhu) values (901, 'Kho test', 0, 0, 0), (902, 'Kho mau test', 1, 0, 0)")
        MELVITRO.db.runquery("insert ignore into dich_vu (ma_dich_vu, ten_dich_vu, don_vi, don_gia, chung_loai, the_loai, nhaphang, banhang, thaydoigia, nguyenlieu, sanpham, inhoadon, chothue, donvi2, solan, online, giavon, mavach) values " &
                             "(901, 'Ca phe sua', 'ly', 20000, '', 1, 0, 1, 0, 0, 1, 1, 0, '', 0, 0, 0, ''), (902, 'Ca phe bot', 'g', 0, '', 1, 1, 0, 0, 1, 0, 1, 0, '', 0, 0, 200, ''), " &
                             "(903, 'Sua dac', 'ml', 0, '', 1, 1, 0, 0, 1, 0, 1, 0, '', 0, 0, 50, ''), (904, 'Nuoc suoi', 'chai', 10000, '', 1, 1, 1, 0, 0, 0, 1, 0, '', 0, 0, 5000, '')")
        MELVITRO.db.runquery("insert ignore into theloaihanghoa (matheloaihanghoa, tentheloaihanghoa, online) values (1, 'Do uong', 0)")
        If so("select count(*) from chebien where masanpham = 901") = 0 Then
            MELVITRO.db.runquery("insert into chebien (masanpham, manguyenlieu, soluong) values (901, 902, 20), (901, 903, 30)")
            MELVITRO.db.runquery("insert into khomau (madichvu, soluong, makho) values (904, 2, 902), (901, 1, 902)")
            Dim lh As New MELVITRO.lohang(0, "", 0, 0, "Nhập hàng", Now.AddDays(-1), "admin", 0, 0, 1, 0)
            lh.Insert()
            For Each ma In {902, 903, 904}
                Dim ct As New MELVITRO.chitietlohang(ma, 1000, 0, lh.malohang, lh.malohang, 0, 901, "", "", 901, 1, "0")
                ct.Insert()
            Next
        End If
    End Sub

    Private Shared Function tonkho(madichvu As Integer, makho As Integer) As Double
        Return so("select sum(so_luong * heso) from chi_tiet_lo_hang where ma_dich_vu = " & madichvu & " and makho = " & makho)
    End Function

    <Fact>
    Public Sub Quick_create_makes_the_rooms_of_the_range_and_skips_existing_codes()
        dangnhap()
        dulieu()
        MELVITRO.db.runquery("delete from phong where ma_phong between 201 and 203")
        MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, ma_hd, makhoa, makhuvuc, makho) values (202, 'Cu', 901, 0, '', '', 901, 901)")
        MELVITRO.db.runquery("update phong set thoi_gian = @datetime where ma_phong = 202", Now)
        Using f As New MELVITRO.frmTaoPhongNhanh
            f.Show()
            f.txttu.Value = 201
            f.txtden.Value = 203
            f.cbbmaloaiphong.SelectedValue = 902
            f.cbbmakhuvuc.SelectedValue = 901
            f.cbbmakho.SelectedValue = 901
            Dim boqua As String = ""
            Assert.Equal(2, f.taophong(boqua))
            Assert.Equal(" 202", boqua)
        End Using
        Dim t = MELVITRO.phong.filltb(" where ma_phong between 201 and 203 order by ma_phong")
        Assert.Equal(3, t.Rows.Count)
        Dim p201 As New MELVITRO.phong(201)
        Assert.Equal(MELVITRO.dich("Phòng") & " 201", p201.tenphong)
        Assert.Equal(902, p201.maloaiphong)
        Assert.Equal(901, p201.makhuvuc)
        Assert.Equal(0, p201.trangthai)
        Assert.Equal("Cu", New MELVITRO.phong(202).tenphong)
    End Sub

    <Fact>
    Public Sub A_daily_time_price_past_midnight_prices_the_stays_that_start_in_it()
        dangnhap()
        dulieu()
        MELVITRO.db.runquery("delete from giathoidiem where maloaiphong1 = 901")
        Dim ngay = Now.Date
        Using f As New MELVITRO.frmgiathoidiem
            f.Show()
            f.cbbmaloaiphong1.SelectedValue = 901
            f.cbbmaloaiphong2.SelectedValue = 902
            f.cbbkieu.SelectedIndex = 1
            f.cbbhinhthuc.SelectedIndex = 0
            f.dtp1.Value = ngay.AddHours(22)
            f.dtp2.Value = ngay.AddHours(6)
            f.txtuutien.Value = 3
            f.btnluu.PerformClick()
            Assert.Equal(1, f.dgvgiathoidiem.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells(2).Value.ToString = "Thuong"))
        End Using
        Dim t = MELVITRO.db.filltb("select kieu, hinhthuc, traphong2, uutien from giathoidiem where maloaiphong1 = 901 and maloaiphong2 = 902")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("1 0 1 3", String.Join(" ", t.Rows(0).ItemArray.Select(Function(o) o.ToString)))
        Dim lp As New MELVITRO.loaiphong(901)
        Assert.True(MELVITRO.setting.chucnang(1))
        ' 23:30 and 05:00 fall in 22:00-06:00; noon does not.
        Assert.Equal("gia cao diem", MELVITRO.chuoigia(lp, ngay.AddHours(23.5), ngay.AddDays(1).AddHours(10), 0))
        Assert.Equal("gia cao diem", MELVITRO.chuoigia(lp, ngay.AddHours(5), ngay.AddHours(10), 0))
        Assert.Equal("gia thuong", MELVITRO.chuoigia(lp, ngay.AddHours(12), ngay.AddHours(20), 0))
    End Sub

    <Fact>
    Public Sub A_dated_time_price_applies_inside_its_dates_and_the_higher_priority_wins()
        dangnhap()
        dulieu()
        MELVITRO.db.runquery("delete from giathoidiem where maloaiphong1 = 901")
        Dim ngay = Now.Date
        Using f As New MELVITRO.frmgiathoidiem
            f.Show()
            f.cbbmaloaiphong1.SelectedValue = 901
            f.cbbmaloaiphong2.SelectedValue = 902
            f.cbbkieu.SelectedIndex = 0
            f.cbbhinhthuc.SelectedIndex = 0
            f.dtp1.Value = ngay.AddDays(10)
            f.dtp2.Value = ngay.AddDays(12).AddHours(23)
            f.txtuutien.Value = 1
            f.btnluu.PerformClick()
            f.cbbmaloaiphong2.SelectedValue = 904
            f.txtuutien.Value = 2
            f.dtp1.Value = ngay.AddDays(12)
            f.btnluu.PerformClick()
        End Using
        Dim lp As New MELVITRO.loaiphong(901)
        Assert.Equal("gia thuong", MELVITRO.chuoigia(lp, ngay.AddDays(9), ngay.AddDays(10).AddHours(12), 0))
        Assert.Equal("gia cao diem", MELVITRO.chuoigia(lp, ngay.AddDays(11), ngay.AddDays(12).AddHours(12), 0))
        Assert.Equal("gia le", MELVITRO.chuoigia(lp, ngay.AddDays(12).AddHours(14), ngay.AddDays(13).AddHours(12), 0))
    End Sub

    <Fact>
    Public Sub Billiards_prices_are_saved_as_the_string_that_Tien_ban_bills()
        dangnhap()
        dulieu()
        Using f As New MELVITRO.frmgiaBiA
            f.Show()
            f.cbbmaloaiphong.SelectedValue = 903
            goi(f, "dientt")
            Assert.Equal(100000, f.txtgia1h.Value)
            f.txtgia1h.Value = 120000
            f.txtdonvilamtron.Value = 5000
            f.cbbcachlamtron.SelectedIndex = 0
            f.txtthoigiantre.Value = 5
            f.txttienmoban.Value = 30000
            f.txtthoigian1goi.Value = 0
            f.cbbtheloaitinhtien.SelectedIndex = 0
            f.luugia()
        End Using
        Dim chuoi = New MELVITRO.loaiphong(903).chuoigia
        Assert.Equal("120000;5000;0;5;30000;0;0", chuoi)
        Dim vao = Now.Date.AddHours(9)
        ' 50 minutes: 100,000 rounded up to 5,000 steps; 10 minutes: the opening charge; 3 minutes: free.
        Assert.Equal(100000, New Raltavik.Tien_ban(chuoi, vao, vao.AddMinutes(50)).tienbandalamtrong)
        Assert.Equal(30000, New Raltavik.Tien_ban(chuoi, vao, vao.AddMinutes(10)).tienbandalamtrong)
        Assert.Equal(0, New Raltavik.Tien_ban(chuoi, vao, vao.AddMinutes(3)).tienbandalamtrong)
    End Sub

    <Fact>
    Public Sub The_sample_store_picked_is_returned_in_makho_and_cancel_returns_0()
        dangnhap()
        dulieu()
        Using f As New MELVITRO.frmchonkhomau
            f.Show()
            f.cbbkhomau.SelectedValue = 902
            Assert.Equal(2, f.dgvkhomau.Rows.Count)
            f.btnok.PerformClick()
            Assert.Equal(902, f.makho)
        End Using
        Using f As New MELVITRO.frmchonkhomau
            f.Show()
            f.btnthoat.PerformClick()
            Assert.Equal(0, f.makho)
        End Using
    End Sub

    <Fact>
    Public Sub Store_lock_rows_follow_the_ticks_of_the_chosen_store()
        dangnhap()
        dulieu()
        MELVITRO.db.runquery("delete from lockho where makho = 901")
        Dim hang = Function(f As MELVITRO.frmlockho) f.dgvlockho.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(1).Value) = 904)
        Using f As New MELVITRO.frmlockho
            f.Show()
            f.cbloaikho.SelectedValue = 901
            hang(f).Cells(0).Value = True
            f.luu()
        End Using
        Assert.Equal(1.0, so("select count(*) from lockho where makho = 901 and madichvu = 904"))
        Using f As New MELVITRO.frmlockho
            f.Show()
            f.cbloaikho.SelectedValue = 901
            Assert.True(CBool(hang(f).Cells(0).Value))
            hang(f).Cells(0).Value = False
            f.luu()
        End Using
        Assert.Equal(0.0, so("select count(*) from lockho where makho = 901"))
    End Sub

    <Fact>
    Public Sub Manual_processing_takes_the_recipe_out_of_the_store_and_puts_the_product_in()
        dangnhap()
        dulieu()
        Dim bot = tonkho(902, 901), sua = tonkho(903, 901), sp = tonkho(901, 901)
        Using f As New MELVITRO.frmchebienthucong
            f.Show()
            f.cbloaikho.SelectedValue = 901
            f.cbbsanpham.SelectedValue = 901
            f.txtsoluong.Value = 3
            Assert.Equal(60.0, CDbl(f.dgvnguyenlieu.Rows(0).Cells(3).Value))
            f.chebien()
        End Using
        Assert.Equal(bot - 60, tonkho(902, 901))
        Assert.Equal(sua - 90, tonkho(903, 901))
        Assert.Equal(sp + 3, tonkho(901, 901))
        Dim lo = MELVITRO.db.filltb("select tllohang, the_loai from lo_hang where id = (select max(ma_lo_hang) from chi_tiet_lo_hang where ma_dich_vu = 901)")
        Assert.Equal("3", lo.Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub A_new_recipe_quantity_saved_and_then_changed_is_updated()
        dangnhap()
        MELVITRO.db.runquery("insert ignore into dich_vu (ma_dich_vu, ten_dich_vu, don_vi, don_gia, chung_loai, the_loai, nhaphang, banhang, thaydoigia, nguyenlieu, sanpham, inhoadon, chothue, donvi2, solan, online, giavon, mavach) values " &
                             "(911, 'Tra dao', 'ly', 25000, '', 1, 0, 1, 0, 0, 1, 1, 0, '', 0, 0, 0, ''), (912, 'Dao ngam', 'mieng', 0, '', 1, 1, 0, 0, 1, 0, 1, 0, '', 0, 0, 3000, '')")
        Using f As New MELVITRO.frmdinhluong, t As New Timer With {.Interval = 300}
            f.Show()
            ' The notice after each save (modal) is closed once it shows.
            AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.OK)
            t.Start()
            f.dgvsanpham.CurrentCell = f.dgvsanpham.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 911).Cells(1)
            Dim dao = Function() f.dgvnguyenlieu.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 912)
            dao().Cells(2).Value = "2"
            f.btnluu.PerformClick()
            dao().Cells(2).Value = "3"
            f.btnluu.PerformClick()
        End Using
        Assert.Equal(3.0, so("select sum(soluong) from chebien where masanpham = 911 and manguyenlieu = 912"))
    End Sub

    <Fact>
    Public Sub Other_sales_take_the_items_out_of_the_store_with_a_batch_and_its_invoice()
        dangnhap()
        dulieu()
        Dim nuoc = tonkho(904, 901)
        Using f As New MELVITRO.frmBanHangKhac
            f.Show()
            f.cbloaikho.SelectedValue = 901
            Dim r = f.dgvbanhang.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells(0).Value) = 904)
            Assert.Equal(nuoc, CDbl(r.Cells(2).Value))
            r.Cells(3).Value = 4
            f.txtnoidung.Text = "Ban cho doan"
            goi(f, "tinhtong")
            f.txtthanhtoan.Value = 40000
            Assert.Equal(40000, f.txttongtien.Value)
            Assert.Equal(0, f.txtconno.Value)
            f.luu(0)
        End Using
        Assert.Equal(nuoc - 4, tonkho(904, 901))
        Dim lo = MELVITRO.db.filltb("select id, tllohang, so_tien, conno from lo_hang where the_loai = 'Ban cho doan'")
        Assert.Equal("6 40000 0", lo.Rows(0)(1).ToString & " " & lo.Rows(0)(2).ToString & " " & lo.Rows(0)(3).ToString)
        Dim hd = MELVITRO.db.filltb("select tlhd, tien_thanh_toan, tongtien from hoa_don_tra_phong where malohang = " & lo.Rows(0)(0).ToString)
        Assert.Equal("4 40000 40000", hd.Rows(0)(0).ToString & " " & hd.Rows(0)(1).ToString & " " & hd.Rows(0)(2).ToString)
    End Sub

    <Fact>
    Public Sub The_payment_edit_writes_the_kind_the_amount_its_worth_and_the_debt()
        dangnhap()
        dulieu()
        MELVITRO.db.runquery("insert ignore into hinhthucthanhtoan (tygia, mangoaite, loaitien) values (25000, 'USD', 1)")
        Dim sohd = MELVITRO.hoadontraphong.sinhmahoadon
        Dim hd As New MELVITRO.hoadontraphong(sohd, "", "", "admin", "VNĐ", "", 100000, 0, 300000, 0, 300000, 200000, 0, 0, 100000, 0, 0, Now, False, 4)
        hd.Insert()
        Using f As New MELVITRO.frmsuathanhtoan
            f.hdtp = New MELVITRO.hoadontraphong(sohd)
            f.Show()
            Assert.Equal("VNĐ", f.cbbngoaite.Text)
            Assert.Equal(100000, f.txtthanhtoan.Value)
            f.txtquydoi.Value = 8
            f.cbbngoaite.SelectedIndex = f.cbbngoaite.FindStringExact("USD")
            Assert.Equal(200000, f.txtthanhtoan.Value)
            Assert.Equal(100000, f.txtno.Value)
            f.btnluu.PerformClick()
            Assert.True(f.ok)
        End Using
        Dim sau As New MELVITRO.hoadontraphong(sohd)
        Assert.Equal("USD 8 200000 100000", sau.mangoaite & " " & sau.quydoi & " " & sau.tienthanhtoan & " " & sau.no)
    End Sub

    <Fact>
    Public Sub Purge_before_a_date_archives_the_rows_keeps_the_stock_and_later_rows()
        dangnhap()
        dulieu()
        Dim ngay = Now.Date.AddDays(-300)
        Dim cu As New MELVITRO.lohang(0, "", 0, 0, "Nhập cũ", ngay.AddDays(-100), "admin", 0, 0, 1, 0)
        cu.Insert()
        Dim ct As New MELVITRO.chitietlohang(904, 7, 0, cu.malohang, cu.malohang, 0, 901, "", "", 901, 1, "0")
        ct.Insert()
        MELVITRO.nhatky.Insert("admin", "nhat ky cu", ngay.AddDays(-50), 0, "", -1)
        Dim nuoc = tonkho(904, 901)
        Dim nhatkymoi = so("select count(*) from nhatky where thoi_gian >= '" & ngay.ToString("yyyy-MM-dd") & "'")
        Using f As New MELVITRO.frmxoadulieu
            f.Show()
            Assert.True(f.ckbluutru.Checked)
            f.xoa(ngay)
        End Using
        Dim ten = ngay.ToString("dd_MM_yyyy")
        Assert.Equal(1.0, so("select count(*) from `" & ten & "_lo_hang` where id = " & cu.malohang))
        Assert.Equal(1.0, so("select count(*) from `" & ten & "_chi_tiet_lo_hang` where ma_lo_hang = " & cu.malohang))
        Assert.Equal(1.0, so("select count(*) from `" & ten & "_nhatky` where tac_dong = 'nhat ky cu'"))
        Assert.Equal(0.0, so("select count(*) from lo_hang where id = " & cu.malohang))
        Assert.Equal(0.0, so("select count(*) from nhatky where tac_dong = 'nhat ky cu'"))
        ' The stock before the day stays as one Backup batch dated at the day; later rows stay.
        Assert.Equal(nuoc, tonkho(904, 901))
        Assert.Equal(7.0, so("select sum(so_luong) from chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where the_loai = 'Backup' and ma_dich_vu = 904"))
        Assert.True(so("select count(*) from nhatky where thoi_gian >= '" & ngay.ToString("yyyy-MM-dd") & "'") >= nhatkymoi)
    End Sub

    <Fact>
    Public Sub OTA_settings_write_rows_96_and_97_and_the_room_type_codes()
        dangnhap()
        dulieu()
        Using f As New MELVITRO.frmota_setting
            f.Show()
            f.txtuser.Text = "khachsan"
            f.txtpass.Text = "matkhau"
            f.txthotelid.Text = "H123"
            f.txtauthkey.Text = "K456"
            Dim r = f.dgvloaiphong.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells(0).Value) = 901)
            r.Cells(2).Value = "OTA901"
            r.Cells(3).Value = "RP901"
            f.luu()
        End Using
        Dim t = MELVITRO.db.filltb("select id, value1, value2 from setting where id in (96, 97) order by id")
        Assert.Equal("khachsan matkhau", t.Rows(0)(1).ToString & " " & t.Rows(0)(2).ToString)
        Assert.Equal("H123 K456", t.Rows(1)(1).ToString & " " & t.Rows(1)(2).ToString)
        Assert.Equal("OTA901", MELVITRO.ota_loaiphong.return_maloaiphongota("901"))
        Assert.Equal(1.0, so("select count(*) from ota_rateplan where maloaiphongota = 'OTA901' and rateplanid = 'RP901'"))
        MELVITRO.setting.laythongtinnhanghi()
        Assert.Equal("H123", MELVITRO.setting.ota_hotelid)
    End Sub

    <Fact>
    Public Sub The_OTA_form_shows_the_local_inventory_without_the_channel()
        dangnhap()
        dulieu()
        MELVITRO.db.runquery("insert into ota_rateplan (maloaiphongota, rateplanid) values ('OTAX', 'RPX')")
        MELVITRO.ota_booking.Merge_phongtrong(Now.Date.AddDays(1), Now.Date.AddDays(2), "RPX", 5)
        Using f As New MELVITRO.frmota_booking
            f.Show()
            Dim dt = CType(f.dgvota.DataSource, DataTable)
            Assert.Equal(2, dt.Select("[Rate plan] = 'RPX'").Length)
            Assert.True(f.cbbrateplan.Items.Count >= 1)
        End Using
    End Sub

    <Fact>
    Public Sub Own_details_open_on_the_user_and_the_group_form_adds_a_customer_group()
        dangnhap()
        Using f As New MELVITRO.frmthongtin_canhan
            f.Show()
            Assert.Equal("admin", f.txttk.Text)
        End Using
        Using f As New MELVITRO.frmnhomkhach
            f.Show()
            f.txtmanhomkhach.Value = 7
            f.txttenhomkhach.Text = "Doan du lich"
            f.btnluu.PerformClick()
        End Using
        Assert.Equal(1.0, so("select count(*) from nhomkhach where manhomkhach = 7 and tennhomkhach = 'Doan du lich'"))
    End Sub

    <Fact>
    Public Sub A_new_password_retyped_in_another_case_is_not_saved()
        dangnhap()
        MELVITRO.asset.nhomtaikhoan = New MELVITRO.nhomnguoidung(MELVITRO.asset.taikhoan.manhomnguoidung)
        Using f As New MELVITRO.frmthongtin_canhan
            f.Show()
            f.ckdoimatkhau.Checked = True
            f.txtPass_cu.Text = "admin"
            f.txtPass_moi.Text = "Secret1"
            f.txtNhac_lai_pass.Text = "secret1"
            f.btnluu.PerformClick()
        End Using
        Assert.Equal(Raltavik.mahoa.md5("admin"), MELVITRO.db.filltb("select mat_khau from nguoi_dung where tai_khoan = 'admin'").Rows(0)(0).ToString)
        ' The account form's add button checks the retyped password the same way.
        Using f As New MELVITRO.frmTaiKhoan
            f.Show()
            f.txttk.Text = "letan"
            f.txthoten.Text = "Le tan"
            f.txtpass1.Text = "Secret1"
            f.txtpass2.Text = "secret1"
            f.btnedt.PerformClick()
        End Using
        Assert.False(MELVITRO.nguoidung.kiemtra("letan"))
    End Sub

    <Fact>
    Public Sub Deleting_a_customer_lists_exactly_the_remaining_ones()
        dangnhap()
        For Each ten In {"Xoa Mot", "Xoa Hai", "Xoa Ba"}
            Call New MELVITRO.khach(ten, "", "", "", "").Insert()
        Next
        Using f As New MELVITRO.frmkhach, t As New Timer With {.Interval = 300}
            f.Show()
            f.txttimkiem.Text = "Xoa "
            ' Yes to the delete's confirmation (modal) once it shows.
            AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.Yes)
            t.Start()
            goi(f, "dgvdskhach_CellContentClick", f.dgvdskhach, New DataGridViewCellEventArgs(0, 1))
            Assert.Equal("Xoa Ba|Xoa Mot", String.Join("|", f.dgvdskhach.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(4).Value))))
        End Using
    End Sub

    <Fact>
    Public Sub The_customer_export_puts_each_field_in_the_column_the_import_reads()
        dangnhap()
        ' Numbers without a leading zero: Excel takes a number-like text as the number and drops it.
        Call New MELVITRO.khach("Tran Thi Xuat", "79456", "911", "Hue", "Giao vien").Insert()
        Using f As New MELVITRO.frmkhach
            f.Show()
            f.btnxuatexcel.PerformClick()
        End Using
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(Path.Combine(Application.StartupPath, "BC", "danhsachkhach.xls")).Worksheets(1)
        ' The import's columns: 2 id card, 3 name, 4 phone, 6 job; data rows from row 8 on.
        Dim h = 8
        Do Until ws.Cells(h, 3).Text = "Tran Thi Xuat" OrElse h > 20 : h += 1 : Loop
        Assert.Equal("79456 911 Giao vien", ws.Cells(h, 2).Text & " " & ws.Cells(h, 4).Text & " " & ws.Cells(h, 6).Text)
    End Sub
End Class
