Imports System.Reflection
Imports System.Windows.Forms
Imports MELVITRO

''' <summary>
''' Reports, settings and rights: the revenue report and the income/expense summary over stays and
''' invoices written through the program's classes, the debt report, a setting saved by frmCaiDat and
''' read again at start, a right taken away in frmphan_quyen and read by phanquyen2 at the next login.
''' The forms are opened without a modal loop (Show) and driven through their own buttons; the notice
''' that a save ends with (frmthongbao) closes itself after a second.
''' Every row of this file lies in March 2031 and uses rooms 8101.., so other files' rows stay out.
''' </summary>
<Collection("program")>
Public Class ReportsTests
    Implements IClassFixture(Of ProgramFixture)
    Const LOAI As Integer = 81, P1 As Integer = 8101, P2 As Integer = 8102
    Shared ReadOnly NGAY As New DateTime(2031, 3, 10, 0, 0, 0)
    Private Shared dachuanbi As Boolean = False

    Public Sub New()
        If dachuanbi Then Return
        asset.taikhoan = New nguoidung("admin")
        asset.nhomtaikhoan = New nhomnguoidung(asset.taikhoan.manhomnguoidung)
        Call New loaiphong(LOAI, 0, "Phòng báo cáo", "").Insert()
        Call New phong(P1, LOAI, 0, 0, 0, "", 0, 0, "R8101", NGAY, "", "").Insert()
        Call New phong(P2, LOAI, 0, 0, 0, "", 0, 0, "R8102", NGAY, "", "").Insert()
        ' Two stays checked out on the 10th (the second leaves a debt of 100 000), one on the 12th.
        TraPhong("BC1", P1, NGAY.AddHours(8), NGAY.AddHours(11), "BCHD1", 500000, 500000, 0)
        TraPhong("BC2", P2, NGAY.AddHours(9), NGAY.AddHours(15), "BCHD2", 300000, 200000, 100000)
        TraPhong("BC3", P1, NGAY.AddDays(2).AddHours(8), NGAY.AddDays(2).AddHours(10), "BCHD3", 400000, 400000, 0)
        ' On the 11th: an expense, an outside income, and goods bought with 400 000 still owed.
        db.runquery("insert into chi_phi (nv, chiphi, noi_dung, tt, malohang, maloaichiphi, manhacungcap, conno, mathuephong, thungoai, date) values ('admin', 150000, 'Mua nước', 0, 0, 0, 0, 0, '', 0, @datetime)", NGAY.AddDays(1).AddHours(9))
        db.runquery("insert into chi_phi (nv, chiphi, noi_dung, tt, malohang, maloaichiphi, manhacungcap, conno, mathuephong, thungoai, date) values ('admin', 0, 'Thu ngoài', 0, 0, 0, 0, 0, '', 80000, @datetime)", NGAY.AddDays(1).AddHours(10))
        Call New lohang(0, "", 0, 1000000, "Nhập hàng", NGAY.AddDays(1).AddHours(11), "admin", 400000, 0, 1, 0).Insert()
        dachuanbi = True
    End Sub

    ''' <summary>A stay and its checkout invoice, as the checkout writes them (thue_phong kq 1, invoice tlhd 1).</summary>
    Private Shared Sub TraPhong(mathue As String, maphong As Integer, vao As DateTime, ra As DateTime, sohd As String, tong As Integer, thu As Integer, no As Integer)
        Call New thuephong(mathue, "", "", 0, 0, maphong, 3, no, 0, 0, 0, 0, vao, ra, 0, 0, "", 0, 1, "", 1, 0, 0, 0, vao, 0, 0, "").Insert()
        Call New hoadontraphong(sohd, mathue, "", "admin", "VNĐ", "", thu, tong, 0, 0, tong, no, 0, 0, thu, 0, 0, ra, False, 1).Insert()
    End Sub

    Private Shared Function Goi(f As Object, ten As String, ParamArray thamso() As Object) As Object
        Return f.GetType().GetMethod(ten, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, thamso)
    End Function

    Private Shared Function Bam(f As Object, ten As String) As Object
        Return Goi(f, ten, Nothing, EventArgs.Empty)
    End Function

    ''' <summary>Shows a report form and loads NGAY to NGAY + songay through its Xem button.</summary>
    Private Shared Sub Xem(f As Form, tu As Object, den As Object, songay As Integer)
        f.Show()
        tu.Value = NGAY
        den.Value = NGAY.AddDays(songay)
        Bam(f, "btn_xem_Click")
    End Sub

    <Fact>
    Public Sub Revenue_report_lists_the_invoices_of_a_period_with_their_total_and_its_search_box_filters_them()
        Dim f As New frmbaocao_doanhthu
        Try
            Xem(f, f.dtp1, f.dtp2, 1)
            Dim hien As Func(Of String) = Function() String.Join(",", f.dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) r.Cells("Số hóa đơn").Value.ToString).OrderBy(Function(x) x))
            Assert.Equal("BCHD1,BCHD2", hien())
            Assert.Equal(700000.0, CDbl(f.txt_tong_tien.Value))
            ' The search box of the bound grid under Mono, a match, none, and cleared again.
            f.txttimkiem.Text = "bchd2"
            Assert.Equal("BCHD2", hien())
            Assert.Equal(200000.0, CDbl(f.txt_tong_tien.Value))
            f.txttimkiem.Text = "bchd9"
            Assert.Equal("", hien())
            Assert.Equal(0.0, CDbl(f.txt_tong_tien.Value))
            f.txttimkiem.Text = ""
            Assert.Equal("BCHD1,BCHD2", hien())
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Cash_collection_log_keeps_fractional_amounts_in_the_programs_culture()
        ' frm_gd_noi_bo writes the collection in the culture frmMAIN_Load sets (vi-VN: "0,5"); a
        ' failed insert ends in a message box, so a hang fails the test instead of blocking it.
        Dim t As Date = NGAY.AddDays(5).AddHours(9)
        Assert.True(Task.Run(Sub()
                                 Dim vanhoa = Threading.Thread.CurrentThread.CurrentCulture
                                 Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("vi-VN")
                                 Try
                                     nhatkythutien.Insert(t, 100000.5, 0, 50000.5, "admin", 50000, "admin")
                                 Finally
                                     Threading.Thread.CurrentThread.CurrentCulture = vanhoa
                                 End Try
                             End Sub).Wait(15000))
        Dim r = db.filltb("select so_no_cu, tien_thu, con_no from nhat_ky_thu_tien where date = @datetime", t)
        Assert.Equal({100000.5, 50000.5, 50000.0}, {CDbl(r.Rows(0)(0)), CDbl(r.Rows(0)(1)), CDbl(r.Rows(0)(2))})
    End Sub

    <Fact>
    Public Sub Mailed_revenue_report_totals_the_debt_and_the_current_debt()
        Dim tep As String = gui_mai.baocaodoanhthu(NGAY, NGAY.AddDays(1))
        Using fs As New FileStream(tep.Replace("\"c, "/"c), FileMode.Open, FileAccess.Read)
            Dim sh = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
            ' The TỔNG CỘNG row comes last; after the numbering column, Nợ and Nợ hiện tại sit in
            ' columns R and S.
            Dim tong = sh.GetRow(sh.LastRowNum)
            Assert.Equal({100000.0, 100000.0}, {tong.GetCell(17).NumericCellValue, tong.GetCell(18).NumericCellValue})
        End Using
    End Sub

    <Fact>
    Public Sub Night_audit_report_counts_the_services_sold_during_each_audited_night()
        Dim cu As Boolean = setting.kiemtoandem
        setting.kiemtoandem = True
        Try
            Dim dem As Date = NGAY.AddDays(15)
            chitietthuephong.Insert(dem.AddHours(14), dem.AddDays(1).AddHours(12), 0, 1, 500000, "BCKT", 0, P1, "")
            Call New lohang(0, "BCKT", 0, 60000, "Dịch vụ", dem.AddHours(20), "admin", 0, 0, 2, P1).Insert()
            Dim tep As String = gui_mai.baocaokiemtoan(dem, dem.AddDays(1))
            Using fs As New FileStream(tep.Replace("\"c, "/"c), FileMode.Open, FileAccess.Read)
                Dim sh = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
                ' Row 9 holds the night; after the numbering column, Tiền phòng and Tiền DV sit in
                ' columns G and H.
                Dim dong = sh.GetRow(8)
                Assert.Equal({500000.0, 60000.0}, {dong.GetCell(6).NumericCellValue, dong.GetCell(7).NumericCellValue})
            End Using
        Finally
            setting.kiemtoandem = cu
        End Try
    End Sub

    <Fact>
    Public Sub Revenue_report_prints_nothing_on_an_empty_period_and_takes_a_deleted_invoice_out_of_its_total()
        TraPhong("BC5", P2, NGAY.AddDays(25).AddHours(8), NGAY.AddDays(25).AddHours(10), "BCHD5", 250000, 250000, 0)
        TraPhong("BC6", P2, NGAY.AddDays(25).AddHours(11), NGAY.AddDays(25).AddHours(12), "BCHD6", 150000, 150000, 0)
        Using f As New frmbaocao_doanhthu, t As New Timer With {.Interval = 300}
            f.Show()
            f.dtp1.Value = NGAY.AddDays(40)
            f.dtp2.Value = NGAY.AddDays(41)
            Bam(f, "btn_xem_Click")
            ' No row, so no current row: the print button does nothing.
            Bam(f, "btnin_Click")
            f.dtp1.Value = NGAY.AddDays(25)
            f.dtp2.Value = NGAY.AddDays(26)
            Bam(f, "btn_xem_Click")
            Assert.Equal(400000.0, CDbl(f.txt_tong_tien.Value))
            ' Yes to the delete's confirmation (modal) once it shows.
            AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.Yes)
            t.Start()
            Dim dong = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Số hóa đơn").Value.ToString = "BCHD5")
            f.dgv.CurrentCell = dong.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
            Bam(f, "menuxoahoadonToolStripMenuItem_Click")
            Assert.Equal("BCHD6", String.Join(",", f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Số hóa đơn").Value.ToString)))
            Assert.Equal(150000.0, CDbl(f.txt_tong_tien.Value))
        End Using
    End Sub

    <Fact>
    Public Sub Debt_report_lists_the_stays_still_owing_with_their_totals()
        Dim f As New frmbaocaocongno
        f.Show()
        Try
            f.cbbloai.SelectedIndex = 0
            f.dtp1.Value = NGAY
            f.dtp2.Value = NGAY.AddDays(3)
            Bam(f, "btn_xem_Click")
            Assert.Equal(1, f.dgv.Rows.Count)
            Assert.Equal("BC2", f.dgv.Rows(0).Cells("Mã thuê phòng").Value.ToString)
            Assert.Equal(300000.0, CDbl(f.txttongtien.Value))
            Assert.Equal(100000.0, CDbl(f.txtconno.Value))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Income_and_expense_summary_by_day_and_for_the_period()
        Dim theongay = frmbaocaothuchitonghop.bcthangtheongay(NGAY, NGAY.AddDays(3))
        Assert.Equal(3, theongay.Rows.Count)
        Assert.Equal(2.0, theongay.Rows(0)("Số hóa đơn"))
        Assert.Equal(700000.0, theongay.Rows(0)("Thu thực"))
        Assert.Equal(100000.0, theongay.Rows(0)("Nợ"))
        Assert.Equal(150000.0, theongay.Rows(1)("Chi phí"))
        Assert.Equal(80000.0, theongay.Rows(1)("Tổng thu"))
        Assert.Equal(-70000.0, theongay.Rows(1)("Chênh lệch"))
        Assert.Equal(400000.0, theongay.Rows(1)("Nợ nhà cung cấp"))
        Assert.Equal(1.0, theongay.Rows(2)("Số hóa đơn"))

        Dim tong = frmbaocaothuchitonghop.bctonghopngay(NGAY, NGAY.AddDays(3))
        Dim khoan As Func(Of String, Double) = Function(ten) CDbl(tong.Select("[Khoản mục] = '" & ten & "'")(0)(1))
        Assert.Equal(3.0, khoan("Số hóa đơn"))
        Assert.Equal(1100000.0, khoan("Thu thực"))
        Assert.Equal(1030000.0, khoan("Chênh lệch"))
        Assert.Equal(1100000.0, khoan("Thu thực - VNĐ"))
    End Sub

    <Fact>
    Public Sub Setting_saved_in_frmCaiDat_is_read_again_at_start()
        Dim truoc As Boolean = setting.nhatkykhach
        Try
            Dim f As New frmCaiDat
            f.Show()
            f.ckbnhatkykhach.Checked = Not truoc
            Bam(f, "btnluu_Click")
            setting.nhatkykhach = truoc
            setting.laythongtinnhanghi()
            Assert.Equal(Not truoc, setting.nhatkykhach)
        Finally
            db.runquery("update setting set dk = @str where id = 16", If(truoc, "1", "0"))
            setting.laythongtinnhanghi()
        End Try
    End Sub

    <Fact>
    Public Sub Unit_conversion_flag_saved_in_frmCaiDat_keeps_the_booked_cell_text()
        Dim truoc As String = setting.txtdatphong
        Try
            Dim f As New frmCaiDat
            f.Show()
            f.ckbquydoi.Checked = True
            Bam(f, "btnluu_Click")
            f.Close()
            setting.laythongtinnhanghi()
            Assert.True(setting.quydoidonvi)
            Assert.Equal(truoc, setting.txtdatphong)
        Finally
            db.runquery("update setting set dk = '' where id = 54")
            setting.laythongtinnhanghi()
        End Try
    End Sub

    <Fact>
    Public Sub Right_taken_away_in_frmphan_quyen_is_off_after_the_next_login()
        Dim nhom As Integer = asset.taikhoan.manhomnguoidung
        Call New nguoidung("bcnv", Raltavik.mahoa.md5("1"), "Nhân viên báo cáo", "", NGAY, 0, nhom).Insert()
        Dim admin = asset.taikhoan
        Try
            Dim f As New frmphan_quyen
            f.Show()
            f.cbbchon.SelectedValue = "bcnv"
            Assert.True(f.cktheonhom.Checked)
            f.cktheonhom.Checked = False
            f.clbquyen.SetItemChecked(10, False)
            Bam(f, "btnluu_Click")
            f.Close()

            ' The next login reads the account again.
            asset.taikhoan = New nguoidung("bcnv")
            asset.nhomtaikhoan = New nhomnguoidung(asset.taikhoan.manhomnguoidung)
            Assert.False(phanquyen2(10))
            Assert.True(phanquyen2(9))

            ' Ticked back to the group's rights, the account follows the group again.
            f = New frmphan_quyen
            f.Show()
            f.cbbchon.SelectedValue = "bcnv"
            Assert.False(f.clbquyen.GetItemChecked(10))
            f.cktheonhom.Checked = True
            Bam(f, "btnluu_Click")
            f.Close()
            asset.taikhoan = New nguoidung("bcnv")
            Assert.Equal("", asset.taikhoan.phanquyen)
            Assert.True(phanquyen2(10))
        Finally
            asset.taikhoan = admin
            asset.nhomtaikhoan = New nhomnguoidung(admin.manhomnguoidung)
        End Try
    End Sub

    <Fact>
    Public Sub Report_period_of_a_fresh_install_falls_back_to_now()
        db.runquery("update setting set value1 = '', value2 = '' where id = 31")
        setting.laythongtinnhanghi()
        Assert.Equal(frmMAIN.ngaygio, setting.chondate1)
    End Sub

    ' ----- Settings row 31 of a fresh install

    <Fact>
    Public Sub Log_of_a_fresh_install_opens_on_today()
        nhatky.Insert("admin", "Nhật ký hôm nay", frmMAIN.ngaygio.Date, 0, "", 0)
        Dim f As New frmnhatky
        f.Show()
        Try
            Dim nk = f.SuperTabControlPanel2.Controls.OfType(Of frmnhatkyhethong).First
            Assert.Contains("Nhật ký hôm nay", nk.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Tác Động").Value.ToString))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Shift_ends_at_the_next_handover_of_its_staff_member()
        Call New giaoca(NGAY.AddDays(1).AddHours(14), "admin", "bcnv", 0, 0, 0).Insert()
        Assert.Equal(NGAY.AddDays(1).AddHours(14), giaoca.thoigianhetca("admin", NGAY))
    End Sub

    <Fact>
    Public Sub Cash_ledger_numbers_its_rows_in_the_row_headers()
        Dim f As New frmgiaoca
        f.Show()
        Try
            Assert.NotNull(f.dgvquy.Rows(0).Cells(2).FormattedValue)
            Assert.Equal("1", f.dgvquy.Rows(0).HeaderCell.Value)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Staff_without_the_all_users_right_settling_twice_leaves_the_others_unsettled()
        Dim quyen = New String("1"c, 64).ToCharArray
        quyen(21) = "0"c
        Call New nguoidung("bcthu", Raltavik.mahoa.md5("1"), "Thu ngân báo cáo", New String(quyen), NGAY, 0, 1).Insert()
        Call New chiphi(NGAY.AddDays(26), "bcthu", "Thu của thu ngân", 0, 0, 0, 0, 0, 0, False, "", 50000).Insert()
        Call New chiphi(NGAY.AddDays(26), "admin", "Chi của quản trị", 30000, 0, 0, 0, 0, 0, False, "", 0).Insert()
        Dim admin = asset.taikhoan
        Try
            asset.taikhoan = New nguoidung("bcthu")
            Using f As New frm_gd_noi_bo, t As New Timer With {.Interval = 300}
                f.Show()
                f.ckinhoadon.Checked = False
                ' Yes to the confirmation and OK to the notice (both modal) once they show.
                AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.Yes)
                t.Start()
                Bam(f, "btnthanhtoan_Click")
                Bam(f, "btnthanhtoan_Click")
                Assert.Equal("bcthu", f.cbbnv.SelectedValue.ToString)
            End Using
            Assert.Equal(1L, CLng(db.filltb("select tt from chi_phi where noi_dung = 'Thu của thu ngân'").Rows(0)(0)))
            Assert.Equal(0L, CLng(db.filltb("select tt from chi_phi where noi_dung = 'Chi của quản trị'").Rows(0)(0)))
        Finally
            asset.taikhoan = admin
        End Try
    End Sub

    <Fact>
    Public Sub Revenue_analysis_export_returns_its_file_where_no_program_opens_it()
        Dim dt As New DataTable
        dt.Columns.Add("Ngày") : dt.Columns.Add("Thu", GetType(Double))
        dt.Rows.Add("10/03/2031", 100000.0)
        Assert.True(File.Exists(exportxls.export_bckiemtoan("baocaophantichquy.xlsx", 4, dt, {"Báo cáo"}, {0}, True, "")))
    End Sub

    <Fact>
    Public Sub Income_and_expense_export_totals_the_amounts_of_the_grid()
        loaichiphi.Insert(81, "Điện nước")
        Call New chiphi(NGAY.AddDays(20), "admin", "Thu", 0, 0, 0, 81, 0, 0, False, "", 1200000).Insert()
        Call New chiphi(NGAY.AddDays(20), "admin", "Chi", 500000, 0, 0, 81, 0, 0, False, "", 0).Insert()
        Dim f As New frmbaocaothuchi With {.loaibaocao = 0}
        Try
            Xem(f, f.dtp1, f.dtp2, 21)
            Bam(f, "btnxuatexcel_Click")
        Finally
            f.Close()
        End Try
        Using fs As New FileStream(Path.Combine(Application.StartupPath, "BC", "baocaochiphi.xls"), FileMode.Open, FileAccess.Read)
            Dim sh = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
            ' The TỔNG CỘNG row comes last; Thu and Chi sit in columns E and F, after the numbering column.
            Dim tong = sh.GetRow(sh.LastRowNum)
            Assert.Equal({1200000.0, 500000.0}, {tong.GetCell(4).NumericCellValue, tong.GetCell(5).NumericCellValue})
        End Using
    End Sub

    <Fact>
    Public Sub Room_repair_report_leaves_out_room_edits()
        nhatky.Insert("admin", "Sửa phòng R8101", NGAY.AddHours(7), P1, "", 5)
        nhatky.Insert("admin", "Kết thúc sửa phòng R8101", NGAY.AddHours(8), P1, "", 0)
        nhatky.Insert("admin", "Sửa phòng mã " & P2, NGAY.AddHours(9), 0, "", -1)
        Dim f As New frmbaocaochuyenphong With {.loaibaocao = 2}
        Try
            Xem(f, f.dtp1, f.dtp2, 1)
            Assert.Equal({"Kết thúc sửa phòng R8101", "Sửa phòng R8101"}, f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Tác động").Value.ToString).ToArray)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Stock_summary_totals_fractional_stock_at_cost()
        Call New danhsachkho(81, 0, "Kho báo cáo", 0).Insert()
        theloaihanghoa.Insert("Thực phẩm", 81)
        Call New dichvu(8101, 0, 81, "Thịt bò", "kg", "Thực phẩm", True, False, False, True, False, False, "", 1, "kg", 200000, "").Insert()
        Dim lh As New lohang(0, "", 0, 960000, "Nhập hàng", NGAY.AddHours(12), "admin", 0, 0, 1, 0)
        lh.Insert()
        Call New chitietlohang(8101, 4.8, 200000, lh.malohang, lh.malohang, 0, 81, "Thịt bò", "kg", 81, 1, "200000").Insert()
        Dim f As New frmbaocaokhotonghop With {.loaibaocao = 0}
        Try
            Xem(f, f.dtp1, f.dtp2, 3)
            Assert.Equal(960000.0, CDbl(f.txt_tong_tien.Value))
        Finally
            f.Close()
        End Try
    End Sub

    ' ----- The goods category and income/expense type of a fresh install

    <Fact>
    Public Sub Goods_and_an_expense_saved_with_their_boxes_as_they_start_show_in_the_stock_summary_and_the_income_report()
        Dim hn As New frmTaoHangNhanh
        hn.Show()
        Dim ma1 As Integer = hn.txtmadichvu.Value
        hn.txttendichvu.Text = "Chổi quét"
        Bam(hn, "btnedt_Click")
        Dim hh As New frmhanghoa
        hh.Show()
        Dim ma2 As Integer = hh.txtmadichvu.Value
        hh.txttendichvu.Text = "Khăn lau"
        hh.btnedt.PerformClick()
        hh.Close()
        Dim cp As New frmchi_phi
        cp.Show()
        cp.ckinhoadon.Checked = False
        cp.dtp1.Value = NGAY.AddDays(21).AddHours(9)
        cp.txtsotien.Value = 90000
        cp.txtnoidung.Text = "Mua chổi"
        Bam(cp, "btnedt_Click")
        cp.Close()
        ' The stock summary lists the warehouses' stock: it needs one.
        Call New danhsachkho(82, 0, "Kho tổng", 0).Insert()
        Dim f As New frmbaocaokhotonghop With {.loaibaocao = 0}
        Try
            Xem(f, f.dtp1, f.dtp2, 1)
            Dim theloai = f.dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) {ma1, ma2}.Contains(CInt(r.Cells("Mã hàng hóa").Value))).Select(Function(r) r.Cells("Thể loại").Value.ToString)
            Assert.Equal({"Hàng hóa chung", "Hàng hóa chung"}, theloai.ToArray)
        Finally
            f.Close()
        End Try
        Dim tc As New frmbaocaothuchi With {.loaibaocao = 0}
        Try
            tc.Show()
            tc.dtp1.Value = NGAY.AddDays(21)
            tc.dtp2.Value = NGAY.AddDays(22)
            Bam(tc, "btn_xem_Click")
            Assert.Equal({"Mua chổi"}, tc.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(5).Value.ToString).ToArray)
            Assert.Equal(90000.0, CDbl(tc.txtchiphi.Value))
        Finally
            tc.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Income_and_expense_report_prints_nothing_when_the_print_column_header_is_clicked()
        ' A period with no entry: the grid is empty and has no current row.
        Dim f As New frmbaocaothuchi With {.loaibaocao = 0}
        Try
            f.Show()
            f.dtp1.Value = NGAY.AddDays(362)
            f.dtp2.Value = NGAY.AddDays(363)
            Bam(f, "btn_xem_Click")
            Assert.Equal(0, f.dgv.Rows.Count)
            ' A click on the header of the print column (12) comes with row index -1.
            Goi(f, "dgv_CellClick", f.dgv, New DataGridViewCellEventArgs(12, -1))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Unpaid_invoices_of_one_staff_member_total_only_the_invoices_listed()
        ' A deposit payment form (loaitien 1) is left out of the unpaid list, so out of its totals too.
        hinhthucthanhtoan.Insert("T362", 1, 1)
        Call New hoadontraphong("BCHD3621", "", "", "nv362", "T362", "", 50000, 0, 0, 0, 50000, 0, 0, 0, 50000, 0, 0, NGAY.AddDays(30), False, 4).Insert()
        Call New hoadontraphong("BCHD3622", "", "", "nv362", "VNĐ", "", 70000, 0, 0, 0, 70000, 0, 0, 0, 70000, 0, 0, NGAY.AddDays(30), False, 4).Insert()
        Dim f As New frmbaocao_doanhthu With {.loaibaocao = 3, .nv = "nv362"}
        Try
            f.Show()
            Assert.Equal({"BCHD3622"}, f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Số hóa đơn").Value.ToString).ToArray)
            Dim tong = f.dgvtongtien.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString & "=" & CDbl(r.Cells(0).Value)).ToArray
            Assert.Equal({"VNĐ=70000", "Tổng tiền thu thực=70000"}, tong)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Unpaid_invoices_of_all_staff_total_the_invoices_listed()
        ' The default payment form has no hinhthucthanhtoan row; its unpaid invoices are listed
        ' and must be in the totals per currency.
        Call New hoadontraphong("BCHD3623", "", "", "nv3623", "VNĐ", "", 30000, 0, 0, 0, 30000, 0, 0, 0, 30000, 0, 0, NGAY.AddDays(31), False, 4).Insert()
        Dim f As New frmbaocao_doanhthu With {.loaibaocao = 3}
        Try
            f.Show()
            Dim ds = f.dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("Loại tiền").Value.ToString = "VNĐ")
            Assert.Contains("BCHD3623", ds.Select(Function(r) r.Cells("Số hóa đơn").Value.ToString))
            Dim tong = f.dgvtongtien.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells(1).Value.ToString = "VNĐ").Select(Function(r) CDbl(r.Cells(0).Value)).ToArray
            Assert.Equal({ds.Sum(Function(r) CDbl(r.Cells("Quy đổi").Value))}, tong)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Report_exports_that_fail_while_filling_the_sheet_return_no_file()
        ' With no numbering column a totals label ending at column 0 has no cell to end on, so
        ' filling the sheet fails in export, in export with a payment summary and in exportdgv.
        Dim dt As New DataTable
        dt.Columns.Add("Mã") : dt.Columns.Add("Tiền", GetType(Double))
        dt.Rows.Add("38A1", 100000.0)
        Dim tongtien As New DataTable
        tongtien.Columns.Add("Loại") : tongtien.Columns.Add("Tiền")
        tongtien.Rows.Add("Tiền mặt", "100000") : tongtien.Rows.Add("Thẻ", "0")
        Assert.Equal("", exportxls.export("bc38a.xls", dt, {"Báo cáo"}, {0, 2}, False, False, ""))
        Assert.Equal("", exportxls.export("bc38b.xls", dt, tongtien, {"Báo cáo"}, {0, 2}, False, False, ""))
        Using dgv As New DataGridView
            dgv.Columns.Add("a", "Phòng") : dgv.Rows.Add("3810")
            Assert.Equal("", exportxls.exportdgv("bc38c.xls", dgv, {"Báo cáo"}, {0}, False, False, ""))
        End Using
    End Sub
End Class
