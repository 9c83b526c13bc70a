Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The stay: check-in through frmthuephong, the bill of the checkout, the customer directory
''' (frmkhach) and the room move (frmdoiphong), each through the form's own handlers.
''' </summary>
<Collection("program")>
Public Class StayTests
    Implements IClassFixture(Of ProgramFixture)
    Private Shared ReadOnly khoa As New Object
    Private Shared dagieo As Boolean = False

    ''' <summary>A room type with the default hotel price string, rooms 21-28 in one area (25 is the room move's target), a store with two stocked items.</summary>
    Public Sub New()
        SyncLock khoa
            If dagieo Then Return
            MELVITRO.db.runquery("insert into loai_phong values (21, 'Phòng đơn', '0,17,23,1,21,10,150,1,12,250,0,0,23,0,0,0,17,2,20@2,3,4,5,6,7@100,120,140,160,180,200@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@', 0, 0)")
            MELVITRO.db.runquery("insert into khuvuc (makhuvuc, tenkhuvuc) values (21, 'Tầng 2')")
            MELVITRO.db.runquery("insert into danhsachkho values (21, 'Kho chính', 0, 0, 0)")
            For Each ma In {21, 22, 23, 24, 25, 26, 27, 28}
                MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (" & ma & ", '" & (ma + 180) & "', 21, 0, now(), 0, 0, '', 21, 21, 0, '', '')")
            Next
            MELVITRO.db.runquery("insert into dich_vu (ma_dich_vu, ten_dich_vu, don_vi, don_gia, chung_loai, the_loai, nhaphang, banhang, thaydoigia, inhoadon, chothue, donvi2, giavon, mavach) values (21, 'Nước suối', 'Chai', 10000, 'Đồ uống', 1, 1, 1, 0, 0, '', '', 5000, 'NS21')")
            MELVITRO.db.runquery("insert into lo_hang (id, ten_lo_hang, the_loai, nhan_vien, tllohang) values (21, '0', 'Nhập hàng', 'admin', 1)")
            MELVITRO.db.runquery("insert into chi_tiet_lo_hang (ma_dich_vu, ten_dich_vu, so_luong, don_vi, don_gia, thanh_tien, ma_lo_hang, makhoden, makho, heso, giavon) values (21, 'Nước suối', 100, 'Chai', 5000, 500000, 21, 21, 21, 1, 5000)")
            MELVITRO.asset.taikhoan = New MELVITRO.nguoidung("admin")
            MELVITRO.asset.nhomtaikhoan = New MELVITRO.nhomnguoidung(MELVITRO.asset.taikhoan.manhomnguoidung)
            dagieo = True
        End SyncLock
    End Sub

    Private Shared Function goi(ByVal form As Object, ByVal ten As String, ParamArray thamso() As Object) As Object
        Return form.GetType().GetMethod(ten, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, thamso)
    End Function

    ''' <summary>Checks a guest pair into room maphong with one bottle of water and a prepayment, as btnluu saves it.</summary>
    Private Shared Function nhanphong(ByVal maphong As Integer, ByVal k1 As MELVITRO.khach, ByVal k2 As MELVITRO.khach, ByVal dattruoc As Integer) As String
        Dim f As New MELVITRO.frmthuephong
        f.ttp = New MELVITRO.ttphong(maphong)
        f.loadsa()
        f.dgvkhach.Rows.Add("", k1.makhach, k1.cmnd, k1.dienthoai, k1.diachi, True, 0, 0)
        f.dgvkhach.Rows.Add("", k2.makhach, k2.cmnd, k2.dienthoai, k2.diachi, False, 0, 0)
        ' The 14 columns of a new sales line, as the stock grid's add button writes it.
        f.dgv_ban_hang.Rows.Add(21, "Nước suối", 1, "Chai", 10000, 10000, 0, 21, "", 100, 0, 5000, MELVITRO.frmMAIN.ngaygio, "Đồ uống")
        f.txtthanhtoantruoc.Value = dattruoc
        goi(f, "btnluu_Click", f.btnluu, EventArgs.Empty)
        f.Dispose()
        Return New MELVITRO.phong(maphong).mathuephong
    End Function

    Private Shared Function khachmoi(ByVal ten As String, ByVal cmnd As String) As MELVITRO.khach
        Dim k As New MELVITRO.khach(ten, cmnd, "0900", "Hà Nội", "")
        k.Insert()
        Return k
    End Function

    <Fact>
    Public Sub Check_in_saves_the_stay_its_guests_service_and_prepayment_and_fills_the_room()
        Dim k1 = khachmoi("Khách Một", "C101"), k2 = khachmoi("Khách Hai", "C102")
        Dim ma = nhanphong(21, k1, k2, 50000)

        Dim p As New MELVITRO.phong(21)
        Assert.Equal(1, p.trangthai)
        Dim tp As New MELVITRO.thuephong(ma)
        Assert.Equal(k1.makhach, tp.makhach)
        Assert.Equal(2, MELVITRO.db.filltb("select makh from nhom_khach where ma_thue_phong = @str", ma).Rows.Count)
        Assert.Equal(50000, MELVITRO.hoadontraphong.gettiendattruoc(ma))
        Dim dv = MELVITRO.chitietlohang.filldv(ma)
        Assert.Equal(1, dv.Rows.Count)
        Assert.Equal(1.0, CDbl(dv.Rows(0)(2)))
    End Sub

    <Fact>
    Public Sub Reopened_stay_loads_its_guests_and_services_and_an_edit_with_its_reason_is_saved()
        Dim k1 = khachmoi("Khách Ba", "C103"), k2 = khachmoi("Khách Bốn", "C104")
        Dim ma = nhanphong(22, k1, k2, 0)

        Dim f As New MELVITRO.frmthuephong
        f.ttp = New MELVITRO.ttphong(22)
        f.loadsa()
        Assert.Equal(2, f.dgvkhach.Rows.Count - 1)
        Assert.Equal(1, f.dgv_ban_hang.Rows.Count)
        f.dgv_ban_hang.Rows(0).Cells(2).Value = 3
        f.txtphuthu.Value = 20000
        ' A surcharge needs its reason in the note (setting kiemtraghichu, on by default).
        goi(f, "btnluu_Click", f.btnluu, EventArgs.Empty)
        Assert.Equal(0, New MELVITRO.thuephong(ma).phuthu)
        f.GetType().GetField("ghichuchange", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, True)
        f.txtlydo.Text = "Thêm giường phụ"
        goi(f, "btnluu_Click", f.btnluu, EventArgs.Empty)
        f.Dispose()

        Dim tp As New MELVITRO.thuephong(ma)
        Assert.Equal(20000, tp.phuthu)
        Assert.Contains("Thêm giường phụ", tp.ghichu)
        Assert.Equal(3.0, CDbl(MELVITRO.chitietlohang.filldv(ma).Rows(0)(2)))
        Assert.Equal(2, MELVITRO.db.filltb("select makh from nhom_khach where ma_thue_phong = @str", ma).Rows.Count)
    End Sub

    <Fact>
    Public Sub Checkout_bill_holds_the_room_charge_the_services_and_the_total()
        Dim k1 = khachmoi("Khách Năm", "C105"), k2 = khachmoi("Khách Sáu", "C106")
        Dim ma = nhanphong(23, k1, k2, 5000)
        Dim ttp As New MELVITRO.ttphong(23)
        Dim tp As New MELVITRO.thuephong(ma)
        ' The service lines the checkout prints: the stay's sales batches, items printed on bills.
        Dim dv = MELVITRO.db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi, now(), now() , 0 from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = @str and tllohang = 2 group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia,chi_tiet_lo_hang.don_vi", ma)
        Dim hd As New MELVITRO.hoadontraphong(MELVITRO.hoadontraphong.sinhmahoadon, ma, "Trả " & ttp.p.tenphong, "admin", "VNĐ", "", 125000, 120000, 10000, 5000, 130000, 0, 0, 0, 125000, k1.makhach, 0, MELVITRO.frmMAIN.ngaygio, False, 0)
        Dim tep = Path.Combine(Application.StartupPath, "print", "hoadon1.html")
        If File.Exists(tep) Then File.Delete(tep)

        MELVITRO.taohoadon.InHoaDon_TraPhong("hoadon1.html", hd, ttp.p, New MELVITRO.khach(k1.makhach), tp, dv, False, 1, ttp.lp, 0, 21)

        Dim html = File.ReadAllText(tep)
        Assert.Contains("Khách Năm", html)
        Assert.Contains("Nước suối", html)
        Assert.Contains("120.000", html)
        Assert.Contains("130.000", html)
        Assert.Contains("125.000", html)
    End Sub

    <Fact>
    Public Sub Group_checkout_row_keeps_its_room_charge_when_its_surcharge_is_edited()
        MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (31, '211', 21, 0, now(), 0, 0, '', 21, 21, 0, '', '')")
        Dim madp As Integer = MELVITRO.datphong.taoma()
        Call New MELVITRO.datphong(madp, 0, Now, "", "Doan Tra", Now, Now.AddDays(2), "", "", "", "", "", 1, 0, 0, 0).Insert()
        Dim ma = nhanphong(31, khachmoi("Khach Doan", "C120"), khachmoi("Khach Doan Hai", "C121"), 0)
        MELVITRO.db.runquery("update thue_phong set madatphong = " & madp & ", nhan_phong = date_sub(now(), interval 1 day) where hd_thue = @str", ma)
        Dim f As New MELVITRO.frmtradoan With {.madatphong = madp}
        f.Show()
        Dim r = f.dgvphong.Rows(0)
        Assert.True(CLng(r.Cells(4).Value) > 0)
        Dim truoc = CLng(r.Cells(10).Value)
        ' The surcharge typed into the row's column 7; column 10 is the balance the invoice takes.
        f.dgvphong.CurrentCell = r.Cells(7)
        r.Cells(7).Value = 50000
        Assert.Equal(truoc + 50000, CLng(r.Cells(10).Value))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Customer_directory_adds_and_finds_a_customer_and_refuses_to_delete_one_with_stays()
        Dim f As New MELVITRO.frmkhach
        goi(f, "frmkhach_Load", f, EventArgs.Empty)
        f.txttenkh.Text = "Phạm Văn Tìm"
        f.txtcmnd.Text = "TIM777"
        f.txtdienthoai.Text = "0912"
        f.cbkhachhang.Checked = True
        goi(f, "btnedt_Click", f.btnedt, EventArgs.Empty)
        Dim ma As Integer = f.txtmakhach.Value
        Assert.True(MELVITRO.khach.kiemtra(ma))

        f.cbtimkiem.SelectedIndex = 0
        f.txttimkiem.Text = "TIM777"
        Assert.Equal(1, f.dgvdskhach.Rows.Count)
        Assert.Equal(ma, CInt(f.dgvdskhach.Rows(0).Cells(2).Value))

        ' With a stay on record the delete button only warns.
        MELVITRO.nhom_khach.Insert("TPXOA", ma)
        goi(f, "dgvdskhach_CellContentClick", f.dgvdskhach, New DataGridViewCellEventArgs(0, 0))
        Assert.True(MELVITRO.khach.kiemtra(ma))
        Assert.Equal(1, f.dgvdskhach.Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Merging_two_customers_saved_without_a_gender_keeps_only_the_first()
        Dim k1 = khachmoi("Gộp Một", "GOP201"), k2 = khachmoi("Gộp Hai", "GOP202")
        Dim f As New MELVITRO.frmkhach
        Dim giu As Integer
        Using t As New Timer With {.Interval = 300}
            ' OK to the notices (modal) once they show.
            AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.OK)
            t.Start()
            goi(f, "frmkhach_Load", f, EventArgs.Empty)
            f.cbtimkiem.SelectedIndex = 0
            f.txttimkiem.Text = "GOP20"
            Assert.Equal(2, f.dgvdskhach.Rows.Count)
            For Each r As DataGridViewRow In f.dgvdskhach.Rows
                r.Cells(1).Value = True
            Next
            goi(f, "btndienthongtin_Click", f.btndienthongtin, EventArgs.Empty)
            giu = f.txtmakhach.Value
            goi(f, "btngopkhach_Click", f.btngopkhach, EventArgs.Empty)
        End Using
        f.Dispose()
        Assert.True(MELVITRO.khach.kiemtra(giu))
        Assert.False(MELVITRO.khach.kiemtra(If(giu = k1.makhach, k2.makhach, k1.makhach)))
    End Sub

    <Fact>
    Public Sub Room_move_frees_the_old_room_and_fills_the_new_one_with_the_same_stay()
        Dim k1 = khachmoi("Khách Bảy", "C107"), k2 = khachmoi("Khách Tám", "C108")
        Dim ma = nhanphong(24, k1, k2, 0)
        Dim ttp As New MELVITRO.ttphong(24)
        Dim f As New MELVITRO.frmdoiphong
        f.p = ttp.p
        f.lp = ttp.lp
        goi(f, "frmdoiphong_Load", f, EventArgs.Empty)
        f.ckbtheotime.Checked = True
        f.ckbtheotien.Checked = False
        f.cbbphongmoi.SelectedValue = 25
        Dim moi As Integer = CInt(f.cbbphongmoi.SelectedValue)
        Assert.Equal(25, moi)
        goi(f, "btnluu_Click", f.btnluu, EventArgs.Empty)
        f.Dispose()

        Dim cu As New MELVITRO.phong(24)
        Assert.NotEqual(1, cu.trangthai)
        Assert.Equal("", cu.mathuephong)
        Dim pm As New MELVITRO.phong(moi)
        Assert.Equal(1, pm.trangthai)
        Assert.Equal(ma, pm.mathuephong)
        Assert.Equal(moi, New MELVITRO.thuephong(ma).maphong)
    End Sub

    <Fact>
    Public Sub Check_in_saves_a_typed_guest_with_no_phone_or_address()
        Dim f As New MELVITRO.frmthuephong
        f.ttp = New MELVITRO.ttphong(26)
        f.loadsa()
        ' A guest typed into the new row: only the name and the passport cells filled.
        f.dgvkhach.Rows.Add("", "Khach Go Tay", "C109", Nothing, Nothing, True, 0, 0)
        goi(f, "btnluu_Click", f.btnluu, EventArgs.Empty)
        f.Dispose()
        Dim ma = New MELVITRO.phong(26).mathuephong
        Assert.Equal("Khach Go Tay", New MELVITRO.khach(New MELVITRO.thuephong(ma).makhach).hoten)
    End Sub

    <Fact>
    Public Sub Guest_cell_left_empty_in_the_check_in_grid_ends_its_edit_without_an_error()
        Dim f As New MELVITRO.frmthuephong
        Dim r = f.dgvkhach.Rows.Add("", Nothing, "", Nothing, Nothing, True, 0, 0)
        f.dgvkhach.CurrentCell = f.dgvkhach.Rows(r).Cells(1)
        goi(f, "dgvkhach_CellEndEdit", f.dgvkhach, New DataGridViewCellEventArgs(1, r))
        Assert.Null(f.dgvkhach.Rows(r).Cells(1).Value)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Virtual_room_invoice_takes_a_service_line_from_the_stock_grid_and_prints_its_fractional_quantity()
        ' In the culture frmMAIN_Load sets, the bill line holds half a unit as the text "0,5".
        Dim vanhoa = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("vi-VN")
        Dim tep = Path.Combine(Application.StartupPath, "print", "hoadon1.html")
        Try
            Using f As New MELVITRO.frmphongao
                f.Show()
                f.cbbtenphong.SelectedValue = 27
                f.ckxemtruoc.Checked = False
                f.dgvkho.CurrentCell = f.dgvkho.Rows(0).Cells(1)
                goi(f, "dgvkho_CellContentClick", f.dgvkho, New DataGridViewCellEventArgs(12, 0))
                Assert.Equal("Nước suối", CStr(f.dgv_ban_hang.Rows(0).Cells(1).Value))
                f.dgv_ban_hang.Rows(0).Cells(2).Value = 0.5
                If File.Exists(tep) Then File.Delete(tep)
                f.btntraphong.PerformClick()
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = vanhoa
        End Try
        Assert.Matches("Nước suối</td><td[^>]*>[^<]*</td><td[^>]*>0,5 ", File.ReadAllText(tep))
    End Sub

    <Fact>
    Public Sub Virtual_room_prints_a_guest_typed_with_only_a_name_or_only_an_ID()
        Dim f As New MELVITRO.frmphongao
        f.Show()
        f.cbbtenphong.SelectedValue = 27
        f.ckxemtruoc.Checked = False
        f.dgvkhach.Rows.Add("", "Khach Chi Ten")
        Dim tep = Path.Combine(Application.StartupPath, "print", "hoadon1.html")
        If File.Exists(tep) Then File.Delete(tep)
        f.btntraphong.PerformClick()
        Assert.Contains("Khach Chi Ten", File.ReadAllText(tep))
        ' Now the first row has an ID, phone and address but no name.
        f.dgvkhach.Rows.Insert(0, "", Nothing, "C115", "0900", "Hà Nội")
        File.Delete(tep)
        f.btntraphong.PerformClick()
        f.Dispose()
        Assert.True(File.Exists(tep))
    End Sub

    <Fact>
    Public Sub Virtual_room_moved_from_one_stay_to_another_shows_only_the_second_stays_guests_and_services()
        For Each ma In {29, 30}
            MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (" & ma & ", '" & (ma + 180) & "', 21, 0, now(), 0, 0, '', 21, 21, 0, '', '')")
        Next
        nhanphong(29, khachmoi("Khach Phong A", "C116"), khachmoi("Khach Di Cung A", "C117"), 0)
        nhanphong(30, khachmoi("Khach Phong B", "C118"), khachmoi("Khach Di Cung B", "C119"), 0)
        Dim f As New MELVITRO.frmphongao
        f.Show()
        f.cbbtenphong.SelectedValue = 29
        Assert.Equal("Nước suối", CStr(f.dgv_ban_hang.Rows(0).Cells(1).Value))
        f.cbbtenphong.SelectedValue = 30
        Dim ten = f.dgvkhach.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) New MELVITRO.khach(CInt(r.Cells(1).Value)).hoten).ToList()
        Assert.Equal(2, ten.Count)
        Assert.Contains("Khach Phong B", ten)
        Assert.Contains("Khach Di Cung B", ten)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Virtual_room_moved_from_a_stay_to_an_empty_room_keeps_none_of_the_stays_guests_or_services()
        For Each ma In {3840, 3841}
            MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (" & ma & ", '38D" & ma & "', 21, 0, now(), 0, 0, '', 21, 21, 0, '', '')")
        Next
        nhanphong(3840, khachmoi("Khach Phong 38D", "C3840"), khachmoi("Khach Di Cung 38D", "C3841"), 0)
        Dim f As New MELVITRO.frmphongao
        f.Show()
        f.cbbtenphong.SelectedValue = 3840
        Assert.Equal(2, f.dgvkhach.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal(1, f.dgv_ban_hang.Rows.Count)
        ' Room 3841 is empty: its bill starts with no guest and no service.
        f.cbbtenphong.SelectedValue = 3841
        Assert.Equal(0, f.dgvkhach.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal(0, f.dgv_ban_hang.Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Booking_grid_shows_the_guest_of_a_booking_and_of_a_stay()
        Dim k = khachmoi("Khach Dat Truoc", "C112")
        Dim madp As Integer = MELVITRO.datphong.taoma()
        Call New MELVITRO.datphong(madp, k.makhach, Now, "", "", Now, Now.AddDays(2), "", "", "", "", "", 1, 0, 0, 0).Insert()
        Call New MELVITRO.thuephong(MELVITRO.thuephong.taoma(), "", "", 0, 0, 27, 3, 0, 0, 0, 0, 0, Now, Now.AddDays(2), 0, 0, "", 0, 0, "", 1, 0, 0, madp, Now, 0, 0, "").Insert()
        ' The booked guest checked in, staying two days.
        MELVITRO.db.runquery("update thue_phong set madatphong = " & madp & ", du_kien_tra = date_add(now(), interval 2 day) where hd_thue = @str", nhanphong(28, khachmoi("Khach Dang O", "C113"), khachmoi("Khach Di Cung", "C114"), 0))
        Dim f As New MELVITRO.frmdatphong_grid
        f.Show()
        Dim o = Function(ma As Integer) String.Join("|", f.dgv.Rows(CInt(goi(f, "returnrow", ma))).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
        Assert.Contains("Khach Dat Truoc", o(27))
        Assert.Contains("Khach Dang O", o(28))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Booking_grid_draws_a_booking_from_the_column_its_start_falls_in()
        ' Room 32, alone in its type, booked from 11:36 with a second room of the type still to
        ' assign. With 6-hour columns from midnight, 11:36 falls in column 2 (06:00 to 12:00).
        MELVITRO.db.runquery("insert into loai_phong values (32, 'Phòng ba', '0,17,23,1,21,10,150,1,12,250,0,0,23,0,0,0,17,2,20@2,3,4,5,6,7@100,120,140,160,180,200@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@', 0, 0)")
        MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (32, '212', 32, 0, now(), 0, 0, '', 21, 21, 0, '', '')")
        Dim ngay = Now.Date.AddDays(30)
        Dim madp As Integer = MELVITRO.datphong.taoma()
        Call New MELVITRO.datphong(madp, 0, Now, "", "", ngay, ngay.AddDays(1), "", "", "", "", "", 1, 0, 0, 0).Insert()
        MELVITRO.db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, madatphong, timekiemtoan) values ('" & MELVITRO.thuephong.taoma() & "', 32, @datetime1, @datetime2, " & madp & ", @datetime1)", ngay.AddMinutes(696), ngay.AddHours(20))
        MELVITRO.db.runquery("insert into datloaiphong (madatphong, maloaiphong, soluong, batdau, ketthuc) values (" & madp & ", 32, 1, @datetime1, @datetime2)", ngay.AddMinutes(696), ngay.AddHours(20))
        Dim f As New MELVITRO.frmdatphong_grid
        f.Show()
        f.ckbviewphong.Checked = True
        f.ckbviewloaiphong.Checked = True
        f.txttimespace.Value = 6
        f.dtp1.Value = ngay
        f.dtp2.Value = ngay.AddDays(1)
        goi(f, "xem")
        Dim phong = f.dgv.Rows(CInt(goi(f, "returnrow", 32)))
        Assert.Equal(CStr(madp), CStr(phong.Cells(2).Tag))
        ' The type's summary for column 2: one room, one to assign, one assigned.
        Dim loai = f.dgv.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells(0).Tag).StartsWith("LP;32;"))
        Assert.Equal("1;1;1;0;0", CStr(loai.Cells(2).Tag))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub New_booking_button_with_no_cell_selected_does_nothing()
        Dim f As New MELVITRO.frmdatphong_grid
        f.Show()
        f.dgv.ClearSelection()
        Assert.True(f.btndatphongmoi.Enabled)
        f.btndatphongmoi.PerformClick()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Room_list_opened_before_any_area_ends_with_its_message()
        MELVITRO.db.runquery("delete from khuvuc")
        Try
            Dim f As New MELVITRO.frmqlphong
            f.Show()
            f.SuperTabControl1.SelectedTab = f.dsphong
            Application.DoEvents()
            Assert.Empty(f.SuperTabControlPanel12.Controls)
            f.Dispose()
        Finally
            MELVITRO.db.runquery("insert into khuvuc (makhuvuc, tenkhuvuc) values (21, 'Tầng 2')")
        End Try
    End Sub
End Class
