Imports System.Reflection
Imports System.Windows.Forms
Imports MELVITRO

''' <summary>
''' Sales and stock: goods receipt, counter sale and sale onto a bill, the goods catalogue, the café
''' table opened and paid. The forms are opened without a modal loop (Show) and driven through their
''' own buttons and methods; a save that ends in a message box (frmNhapHang, frmBanHang,
''' frmtrabancafe) is followed by the same class calls it makes, in its order.
''' </summary>
<Collection("program")>
Public Class SalesTests
    Implements IClassFixture(Of ProgramFixture)
    ' Codes of this file's rows (warehouse, kind, items, table type, tables).
    Const KHO As Integer = 71, THELOAI As Integer = 71, CAPHE As Integer = 7101, SINHTO As Integer = 7102
    Const LOAIBAN As Integer = 71, BAN1 As Integer = 71, BAN2 As Integer = 72, BAN3 As Integer = 73, BAN4 As Integer = 74

    Private Shared dachuanbi As Boolean = False

    Public Sub New()
        If dachuanbi Then Return
        asset.taikhoan = New nguoidung("admin")
        asset.nhomtaikhoan = New nhomnguoidung(asset.taikhoan.manhomnguoidung)
        Call New danhsachkho(KHO, 0, "Kho quầy", 0).Insert()
        theloaihanghoa.Insert("Đồ uống", THELOAI)
        Call New dichvu(CAPHE, 20000, THELOAI, "Cà phê sữa", "Ly", "Đồ uống", True, True, False, False, False, False, "", 1, "Ly", 8000, "").Insert()
        ' A product made from a recipe (sanpham).
        Call New dichvu(SINHTO, 30000, THELOAI, "Sinh tố bơ", "Ly", "Đồ uống", False, True, False, False, True, False, "", 1, "Ly", 12000, "").Insert()
        Call New loaiphong(LOAIBAN, 4, "Bàn cafe", "").Insert()
        For Each b In {BAN1, BAN2, BAN3, BAN4}
            Call New phong(b, LOAIBAN, 0, 0, 0, "", 0, KHO, "Bàn " & b, Now, "", "").Insert()
        Next
        dachuanbi = True
    End Sub

    Private Shared Function Goi(f As Object, ten As String, ParamArray thamso() As Object) As Object
        Return f.GetType().GetMethod(ten, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, thamso)
    End Function

    Private Shared Function TonKho(madv As Integer) As Double
        Dim f As New frmbaocaotonkho
        f.Show()
        Try
            For Each r As DataGridViewRow In f.dgv_bc_nhap_kho.Rows
                If CInt(r.Cells(0).Value) = madv Then Return CDbl(r.Cells(2).Value)
            Next
            Return 0
        Finally
            f.Close()
        End Try
    End Function

    ''' <summary>As frmNhapHang.btnluu after its confirmation: a batch (tllohang 1) and one line of heso 1 per item.</summary>
    Private Shared Sub NhapHang(madv As Integer, soluong As Double)
        Dim f As New frmNhapHang
        f.Show()
        Try
            f.cbloaikho.SelectedValue = KHO
            For Each r As DataGridViewRow In f.dgvnhaphang.Rows
                If CInt(r.Cells(0).Value) = madv Then r.Cells(2).Value = soluong
            Next
            Goi(f, "tinhtong")
            Dim lh As New lohang(0, "", 0, f.txttongtien.Value, "Nhập hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, f.txtconno.Value, 0, 1, 0)
            lh.Insert()
            For Each r As DataGridViewRow In f.dgvnhaphang.Rows
                Dim sl As Double = strtodouble(r.Cells(2).Value.ToString)
                If sl <> 0 Then
                    Dim gia As Integer = strtoint(r.Cells(4).Value.ToString)
                    Call New chitietlohang(r.Cells(0).Value, sl, gia, lh.malohang, lh.malohang, 0, KHO, r.Cells(1).Value.ToString, r.Cells(3).Value.ToString, KHO, 1, gia).Insert()
                End If
            Next
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>Opens a table through frmnhanbancafe.btnluu (a new stay, the table in use).</summary>
    Private Shared Function MoBan(maban As Integer) As phong
        Dim p As New phong(maban)
        Dim f As New frmnhanbancafe With {.p = p, .lp = New loaiphong(LOAIBAN)}
        f.Show()
        f.btnluu.PerformClick()
        Return New phong(maban)
    End Function

    ''' <summary>Puts qty of an item onto a stay's bill through frmBanHang (cart filled from its stock grid) as btnluu writes it; returns the batch.</summary>
    Private Shared Function BanLenBill(mathuephong As String, madv As Integer, soluong As Integer) As lohang
        Dim f As New frmBanHang With {.mathuephong = mathuephong}
        f.Show()
        Try
            f.cbloaikho.SelectedValue = KHO
            For i = 0 To f.dgvkho.Rows.Count - 1
                If CInt(f.dgvkho.Rows(i).Cells(0).Value) = madv Then
                    For k = 1 To soluong
                        Goi(f, "dgvkho_CellContentClick", f.dgvkho, New DataGridViewCellEventArgs(12, i))
                    Next
                End If
            Next
            Dim lh As New lohang(0, mathuephong, 0, f.txt_tong_tien.Value, "Bán hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 2, New thuephong(mathuephong).maphong)
            lh.Insert()
            For Each r As DataGridViewRow In f.dgv_ban_hang.Rows
                Call New chitietlohang(r.Cells(0).Value, r.Cells(2).Value - r.Cells(6).Value, r.Cells(4).Value, lh.malohang, 0, r.Cells(7).Value, 0, r.Cells(1).Value, r.Cells(3).Value, r.Cells(7).Value, -1, r.Cells(11).Value).Insert()
            Next
            Return lh
        Finally
            f.Close()
        End Try
    End Function

    <Fact>
    Public Sub Goods_receipt_raises_the_stock_the_stock_report_shows()
        Dim truoc = TonKho(CAPHE)
        NhapHang(CAPHE, 10)
        Assert.Equal(truoc + 10, TonKho(CAPHE))
    End Sub

    <Fact>
    Public Sub Goods_receipt_keeps_a_fractional_quantity_typed_into_the_grid()
        Dim f As New frmNhapHang
        f.Show()
        Dim r = f.dgvnhaphang.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells(0).Value) = CAPHE)
        ' Typed as the grid's editing does (2.5 or 2,5, as the culture writes it): the editor's text, parsed at the end of the edit.
        f.dgvnhaphang.CurrentCell = r.Cells(2)
        f.dgvnhaphang.BeginEdit(True)
        f.dgvnhaphang.EditingControl.Text = (2.5).ToString
        f.dgvnhaphang.EndEdit()
        ' As btnluu reads it for the saved line.
        Assert.Equal(2.5, strtodouble(r.Cells(2).Value.ToString))
        f.Close()
    End Sub

    <Fact>
    Public Sub Editing_a_received_line_stores_a_fractional_quantity_in_the_vietnamese_culture()
        Dim vanhoa = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("vi-VN")
        Try
            Dim lh As New lohang(0, "", 0, 20000, "Nhập hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 1, 0)
            lh.Insert()
            Call New chitietlohang(CAPHE, 1, 20000, lh.malohang, lh.malohang, 0, KHO, "Cà phê sữa", "Ly", KHO, 1, "20000").Insert()
            ' As the stock report's "Sửa nhập hàng" opens it; 2,5 typed over the 1. A failed save's message box is closed.
            Using f As New frmdoigia With {.manhaphang = lh.malohang, .madichvu = CAPHE}, t As New Timer With {.Interval = 300}
                AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.OK)
                t.Start()
                f.Show()
                f.txtsoluong.Value = 2.5
                f.btnok.PerformClick()
            End Using
            Assert.Equal(2.5, CDbl(db.filltb("select so_luong from chi_tiet_lo_hang where ma_lo_hang = " & lh.malohang).Rows(0)(0)))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = vanhoa
        End Try
    End Sub

    <Fact>
    Public Sub Counter_sale_is_saved_with_its_invoice_and_lowers_the_stock()
        NhapHang(CAPHE, 5)
        Dim truoc = TonKho(CAPHE)
        Dim f As New frmBanHang
        f.Show()
        f.cbloaikho.SelectedValue = KHO
        Assert.Equal(0, f.cbbmathuephong.SelectedIndex)
        For i = 0 To f.dgvkho.Rows.Count - 1
            If CInt(f.dgvkho.Rows(i).Cells(0).Value) = CAPHE Then
                Goi(f, "dgvkho_CellContentClick", f.dgvkho, New DataGridViewCellEventArgs(12, i))
                Goi(f, "dgvkho_CellContentClick", f.dgvkho, New DataGridViewCellEventArgs(12, i))
            End If
        Next
        ' Two cups in the cart, paid in full by default.
        Assert.Equal(40000, f.txt_tong_tien.Value)
        Assert.Equal(40000, f.txtthanhtoan.Value)
        Assert.Equal(0, f.txt_con_no.Value)
        ' btnluu, walk-in path.
        Dim lh As New lohang(0, "", f.cbtenkh.SelectedValue, f.txt_tong_tien.Value, "Bán hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, f.txt_con_no.Value, 0, 2, 0)
        lh.Insert()
        Dim hd As New hoadontraphong(hoadontraphong.sinhmahoadon, "", "Bán hàng khách lẻ", asset.taikhoan.taikhoan, f.cbbngoaite.Text, "", f.txtthanhtoan.Value * f.cbbngoaite.SelectedValue, 0, f.txt_tong_tien.Value, 0, f.txt_tong_tien.Value, f.txt_con_no.Value, lh.malohang, 0, f.txtthanhtoan.Value, f.cbtenkh.SelectedValue, 0, frmMAIN.ngaygio, False, 4)
        hd.Insert()
        For Each r As DataGridViewRow In f.dgv_ban_hang.Rows
            Call New chitietlohang(r.Cells(0).Value, r.Cells(2).Value - r.Cells(6).Value, r.Cells(4).Value, lh.malohang, 0, r.Cells(7).Value, 0, r.Cells(1).Value, r.Cells(3).Value, r.Cells(7).Value, -1, r.Cells(11).Value).Insert()
        Next
        f.Close()
        Dim luu As New hoadontraphong(hd.sohoadon)
        Assert.Equal(lh.malohang, luu.malohang)
        Assert.Equal(40000, luu.tienthanhtoan)
        Assert.Equal(truoc - 2, TonKho(CAPHE))
    End Sub

    <Fact>
    Public Sub Counter_sale_paid_in_a_foreign_currency_shows_the_change_due()
        NhapHang(CAPHE, 5)
        db.runquery("insert ignore into hinhthucthanhtoan (tygia, mangoaite, loaitien) values (25000, 'USD', 1)")
        Dim f As New frmBanHang
        f.Show()
        Try
            f.cbloaikho.SelectedValue = KHO
            For i = 0 To f.dgvkho.Rows.Count - 1
                If CInt(f.dgvkho.Rows(i).Cells(0).Value) = CAPHE Then
                    Goi(f, "dgvkho_CellContentClick", f.dgvkho, New DataGridViewCellEventArgs(12, i))
                    Goi(f, "dgvkho_CellContentClick", f.dgvkho, New DataGridViewCellEventArgs(12, i))
                End If
            Next
            Assert.Equal(40000, f.txt_tong_tien.Value)
            ' 40000 at 25000 is rounded up to 2 USD, 50000: 10000 is given back.
            f.cbbngoaite.SelectedIndex = f.cbbngoaite.FindStringExact("USD")
            Assert.Equal(2, f.txtthanhtoan.Value)
            Assert.Equal(-10000, f.txt_con_no.Value)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Catalogue_item_is_added_edited_and_deleted()
        Dim f As New frmhanghoa
        f.Show()
        Dim ma As Integer = f.txtmadichvu.Value
        Assert.Equal(dichvu.taoma(), ma)
        f.txttendichvu.Text = "Trà đào"
        f.txtdongia.Value = 25000
        f.cbtheloai.SelectedValue = THELOAI
        f.cbbanhang.Checked = True
        f.btnedt.PerformClick()
        Assert.True(dichvu.kiemtra(ma))
        Assert.Equal(ma + 1, f.txtmadichvu.Value)
        f.txtmadichvu.Value = ma
        f.txttendichvu.Text = "Trà đào cam sả"
        f.txtdongia.Value = 28000
        f.btnsua.PerformClick()
        Dim dv As New dichvu(ma)
        Assert.Equal("Trà đào cam sả", dv.tendichvu)
        Assert.Equal(28000, dv.dongia)
        ' The grid's delete button asks first (modal); yes runs dichvu.Delete.
        dichvu.Delete(ma)
        Assert.False(dichvu.kiemtra(ma))
        f.Close()
    End Sub

    <Fact>
    Public Sub Cafe_table_is_opened_paid_and_freed()
        NhapHang(CAPHE, 5)
        Dim p = MoBan(BAN1)
        Assert.Equal(1, p.trangthai)
        Assert.True(thuephong.kiemtra(p.mathuephong))
        BanLenBill(p.mathuephong, CAPHE, 3)
        Dim f As New frmtrabancafe With {.phong = p, .lp = New loaiphong(LOAIBAN)}
        f.Show()
        Assert.Equal(60000, f.txtdichvu.Value)
        Assert.Equal(60000, f.txttongtien.Value)
        ' btntraphong after its confirmation: the invoice, the stay closed (kq 2), the table freed.
        Dim tp As New thuephong(p.mathuephong)
        Dim d1 As New hoadontraphong(hoadontraphong.sinhmahoadon, tp.mathuephong, "Thanh toán " & p.tenphong, asset.taikhoan.taikhoan, f.cbbngoaite.Text, "", f.txtthanhtoan.Value * f.cbbngoaite.SelectedValue, 0, f.txtdichvu.Value, f.txtdattruoc.Value, f.txttongtien.Value, f.txtkhachno.Value, 0, f.txtvat.Value, f.txtthanhtoan.Value, tp.makhach, 0, frmMAIN.ngaygio, False, 1)
        d1.Insert()
        tp.kq = 2 : tp.giamtru = f.txtgiamtru.Value : tp.Update()
        p.settrangthai(0)
        f.Close()
        Assert.Equal(0, phong.gettrangthai(BAN1))
        Assert.Equal(60000, New hoadontraphong(d1.sohoadon).tienthanhtoan)
        Assert.Equal(2, New thuephong(p.mathuephong).kq)
    End Sub

    <Fact>
    Public Sub Quick_cafe_order_saved_on_a_free_table_shows_its_guest_count_when_the_table_is_reopened()
        Const BAN5 As Integer = 75
        NhapHang(CAPHE, 2)
        Call New phong(BAN5, LOAIBAN, 0, 0, 0, "", 0, KHO, "Bàn " & BAN5, Now, "", "").Insert()
        Dim f As New frmcafenhanh With {.p = New phong(BAN5), .lp = New loaiphong(LOAIBAN)}
        f.Show()
        Dim o = f.MetroTilePanel1.Items.Cast(Of DevComponents.DotNetBar.BaseItem).First(Function(t) t.Name = CAPHE.ToString)
        Goi(f, "item_click", o, EventArgs.Empty)
        f.txtnguoilon.Value = 3
        f.btnluu.PerformClick()
        Assert.Equal(1, phong.gettrangthai(BAN5))
        Dim g As New frmcafenhanh With {.p = New phong(BAN5), .lp = New loaiphong(LOAIBAN)}
        g.Show()
        Assert.Equal(3, g.txtnguoilon.Value)
        g.Close()
    End Sub

    <Fact>
    Public Sub Quick_cafe_order_of_a_recipe_item_saved_with_cost_recalculation_gives_the_item_its_recipe_cost()
        Const BAN364 As Integer = 3643, SP364 As Integer = 3641, NL364 As Integer = 3642
        ' Two units of an ingredient costing 5,000 make one glass.
        Call New dichvu(NL364, 10000, THELOAI, "Đá xay 364", "Ly", "Đồ uống", True, False, False, True, False, False, "", 1, "Ly", 5000, "").Insert()
        Call New dichvu(SP364, 40000, THELOAI, "Trà đá 364", "Ly", "Đồ uống", False, True, False, False, True, False, "", 1, "Ly", 0, "").Insert()
        db.runquery("insert into chebien (masanpham, manguyenlieu, soluong) values (" & SP364 & ", " & NL364 & ", 2)")
        Call New phong(BAN364, LOAIBAN, 0, 0, 0, "", 0, KHO, "Bàn 364", Now, "", "").Insert()
        Dim giu = setting.tudongtinhgiavongsp, giuchebien = setting.tudongchebien
        Try
            ' Saving processes the recipe itself and recalculates the item's cost.
            setting.tudongchebien = True : setting.tudongtinhgiavongsp = True
            Dim f As New frmcafenhanh With {.p = New phong(BAN364), .lp = New loaiphong(LOAIBAN)}
            f.Show()
            Dim o = f.MetroTilePanel1.Items.Cast(Of DevComponents.DotNetBar.BaseItem).First(Function(t) t.Name = SP364.ToString)
            Goi(f, "item_click", o, EventArgs.Empty)
            f.btnluu.PerformClick()
            Assert.Equal(10000, New dichvu(SP364).giavon)
            Assert.Equal(1, phong.gettrangthai(BAN364))
        Finally
            setting.tudongtinhgiavongsp = giu : setting.tudongchebien = giuchebien
        End Try
    End Sub

    ''' <summary>The sheet the export wrote (Application.StartupPath\BC\name), every cell as text.</summary>
    Private Shared Function DocBaoCao(ten As String) As List(Of String)
        Dim duongdan = Path.Combine(Application.StartupPath, "BC", ten)
        Assert.True(File.Exists(duongdan), duongdan)
        Dim kq As New List(Of String)
        Using fs = File.OpenRead(duongdan)
            Dim sh = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
            For r = 0 To sh.LastRowNum
                If sh.GetRow(r) Is Nothing Then Continue For
                For Each c In sh.GetRow(r).Cells
                    kq.Add(c.ToString())
                Next
            Next
        End Using
        Return kq
    End Function

    <Fact>
    Public Sub Stock_report_and_customer_list_export_their_grid_rows_to_a_workbook()
        NhapHang(CAPHE, 1)
        Dim f As New frmbaocaotonkho
        f.Show()
        f.btnxuatexcel.PerformClick()
        Dim o = DocBaoCao("baocaotonkho.xls")
        Assert.Contains("Cà phê sữa", o)
        Assert.Contains(f.dgv_bc_nhap_kho.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = CAPHE).Cells(2).Value.ToString, o)
        f.Close()
        Call New khach("Nguyễn Văn Xuất", "079123", "0909", "Huế", "").Insert()
        Dim k As New frmkhach
        k.Show()
        k.btnxuatexcel.PerformClick()
        Assert.Contains("Nguyễn Văn Xuất", DocBaoCao("danhsachkhach.xls"))
        k.Close()
    End Sub

    ' ----- Slips

    <Fact>
    Public Sub Cafe_checkout_applies_a_stored_percentage_discount_to_the_services()
        Dim p = MoBan(BAN2)
        BanLenBill(p.mathuephong, CAPHE, 5)
        Dim tp As New thuephong(p.mathuephong)
        tp.giamtru = 10 : tp.Update()
        Dim f As New frmtrabancafe With {.phong = New phong(BAN2), .lp = New loaiphong(LOAIBAN)}
        f.Show()
        Assert.Equal(100000, f.txtdichvu.Value)
        Assert.Equal(10, f.txtgiamtruphantram.Value)
        Assert.Equal(10000, f.txtgiamtru.Value)
        Assert.Equal(90000, f.txttongtien.Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub Cafe_checkout_debt_of_a_typed_payment_leaves_out_the_points_used()
        Const BAN7 As Integer = 77
        NhapHang(CAPHE, 2)
        Call New phong(BAN7, LOAIBAN, 0, 0, 0, "", 0, KHO, "Bàn " & BAN7, Now, "", "").Insert()
        Dim p = MoBan(BAN7)
        BanLenBill(p.mathuephong, CAPHE, 2)
        Dim f As New frmtrabancafe With {.phong = p, .lp = New loaiphong(LOAIBAN)}
        f.Show()
        Assert.Equal(40000, f.txttongtien.Value)
        ' Five points of 1,000 each, as Load sets them up when points are on.
        f.txtsudungdiem.Tag = "1000" : f.txtsudungdiem.MaxValue = 5 : f.txtsudungdiem.Value = 5
        f.ckbsudungdiem.Checked = True
        Assert.Equal(35000, f.txtthanhtoan.Value)
        f.txtthanhtoan.Value = 30000
        Assert.Equal(5000, f.txtkhachno.Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub Cafe_checkout_return_button_stops_an_ordered_line_at_zero()
        Const BAN6 As Integer = 76
        NhapHang(CAPHE, 1)
        Call New phong(BAN6, LOAIBAN, 0, 0, 0, "", 0, KHO, "Bàn " & BAN6, Now, "", "").Insert()
        Dim p = MoBan(BAN6)
        BanLenBill(p.mathuephong, CAPHE, 1)
        Dim f As New frmtrabancafe With {.phong = p, .lp = New loaiphong(LOAIBAN)}
        f.Show()
        Assert.True(phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi))
        f.dgv_ban_hang.CurrentCell = f.dgv_ban_hang.Rows(0).Cells(1)
        For k = 1 To 2
            Goi(f, "dgv_ban_hang_CellContentClick", f.dgv_ban_hang, New DataGridViewCellEventArgs(8, 0))
        Next
        Assert.Equal(0.0, CDbl(f.dgv_ban_hang.Rows(0).Cells(2).Value))
        Assert.Equal(0, f.txtdichvu.Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub Cafe_checkout_still_asks_for_the_note_of_a_discount_after_a_provisional_bill()
        Const BAN364 As Integer = 3644
        NhapHang(CAPHE, 1)
        Call New phong(BAN364, LOAIBAN, 0, 0, 0, "", 0, KHO, "Bàn " & BAN364, Now, "", "").Insert()
        Dim p = MoBan(BAN364)
        BanLenBill(p.mathuephong, CAPHE, 1)
        Dim giu = setting.kiemtraghichu
        Try
            setting.kiemtraghichu = True
            Dim f As New frmtrabancafe With {.phong = p, .lp = New loaiphong(LOAIBAN)}
            f.Show()
            f.ckxemtruoc.Checked = False
            f.txtgiamtru.Value = 5000
            f.btnintamtinh.RaiseClick()
            ' The provisional bill leaves the stay as stored, so the changed discount still needs its note.
            Assert.Equal(0, CType(f.GetType().GetField("thuephog", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), thuephong).giamtru)
            f.btnchuyentien.RaiseClick()
            Assert.Equal("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú", f.tb.Text)
            f.Close()
        Finally
            setting.kiemtraghichu = giu
        End Try
    End Sub

    <Fact>
    Public Sub Sale_onto_a_bill_reloads_the_product_flag_of_items_already_on_it()
        Dim p = MoBan(BAN3)
        BanLenBill(p.mathuephong, SINHTO, 1)
        Dim f As New frmBanHang With {.mathuephong = p.mathuephong}
        f.Show()
        Assert.Equal(p.mathuephong, f.cbbmathuephong.SelectedValue)
        Dim r = f.dgv_ban_hang.Rows.Cast(Of DataGridViewRow).Single(Function(x) CInt(x.Cells(0).Value) = SINHTO)
        ' Column 10 (sanpham) decides whether the recipe is deducted when the quantity changes.
        Assert.Equal(1, strtoint(r.Cells(10).Value.ToString))
        f.Close()
    End Sub

    <Fact>
    Public Sub Customer_form_counts_receipts_as_supplier_and_stays_brought_as_agent()
        Dim kh As New khach("Công ty Sữa", "", "", "", "")
        kh.Insert()
        Dim ma = kh.makhach
        Call New lohang(0, "", 0, 100000, "Nhập hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, ma, 1, 0).Insert()
        ' Opened to edit one customer (suamakhach), the form shows that customer's counts.
        Dim f As New frmkhach With {.suamakhach = ma}
        f.Show()
        Assert.Equal(1, f.txtgdncc.Value)
        Assert.Equal(0, f.txtgdaily.Value)
        Assert.Equal(DialogResult.None, f.btnxuatexcel.DialogResult)
        f.Close()
    End Sub

    <Fact>
    Public Sub Cart_line_keeps_its_quantity_when_selling_past_the_stock_is_off()
        NhapHang(CAPHE, 5)
        Dim cu = setting.chophepbanam
        setting.chophepbanam = False
        Try
            Dim f As New frmBanHang
            f.Show()
            f.cbloaikho.SelectedValue = KHO
            Dim i = f.dgvkho.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = CAPHE).Index
            Goi(f, "dgvkho_CellContentClick", f.dgvkho, New DataGridViewCellEventArgs(12, i))
            Assert.Equal(1, CInt(f.dgv_ban_hang.Rows(0).Cells(2).Value))
            f.Close()
        Finally
            setting.chophepbanam = cu
        End Try
    End Sub

    <Fact>
    Public Sub Sale_onto_a_table_with_an_earlier_order_stores_only_what_it_adds()
        NhapHang(CAPHE, 2)
        Dim p = MoBan(BAN4)
        Assert.Equal(20000, BanLenBill(p.mathuephong, CAPHE, 1).sotien)
        Assert.Equal(20000, BanLenBill(p.mathuephong, CAPHE, 1).sotien)
    End Sub

    ''' <summary>Types a number into a grid cell as its editing does; the end of the edit runs the form's CellEndEdit.</summary>
    Private Shared Sub Go(dgv As DataGridView, r As DataGridViewRow, so As Double)
        dgv.CurrentCell = r.Cells(2)
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = so.ToString
        dgv.EndEdit()
    End Sub

    <Fact>
    Public Sub Stock_transfer_moves_a_fractional_quantity_typed_in_the_move_list_or_the_destination()
        Const KHO2 As Integer = 72, THIT As Integer = 7103
        Call New danhsachkho(KHO2, 0, "Kho bếp", 0).Insert()
        Call New dichvu(THIT, 200000, THELOAI, "Thịt bò", "Kg", "Thực phẩm", True, True, False, False, False, False, "", 1, "Kg", 150000, "").Insert()
        NhapHang(THIT, 2.5)
        Using f As New frmchuyenhangnoibo, t As New Timer With {.Interval = 300}
            f.Show()
            f.cbloaikho1.SelectedValue = KHO
            f.cbloaikho2.SelectedValue = KHO2
            Dim hang = Function(dgv As DataGridView) dgv.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells(0).Value) = THIT)
            ' Yes to Lưu's confirmation (modal) once it shows.
            AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.Yes)
            t.Start()
            ' 0,5 typed in the move list over the 1 the move button put there.
            f.dgvkhoxuat.CurrentCell = hang(f.dgvkhoxuat).Cells(6)
            Goi(f, "dgvkhoxuat_CellContentClick", f.dgvkhoxuat, New DataGridViewCellEventArgs(6, f.dgvkhoxuat.CurrentRow.Index))
            Go(f.dgvsohang, hang(f.dgvsohang), 0.5)
            Assert.Equal(2.0, CDbl(hang(f.dgvkhoxuat).Cells(2).Value))
            Assert.Equal(0.5, CDbl(hang(f.dgvkhonhap).Cells(2).Value))
            f.btnluu.PerformClick()
            Assert.Equal(0.5, CDbl(hang(f.dgvkhonhap).Cells(2).Value))
            ' 1 typed in the destination over its 0,5 moves 0,5.
            Go(f.dgvkhonhap, hang(f.dgvkhonhap), 1)
            Assert.Equal(0.5, CDbl(hang(f.dgvsohang).Cells(2).Value))
            Assert.Equal(1.5, CDbl(hang(f.dgvkhoxuat).Cells(2).Value))
            f.btnluu.PerformClick()
            ' Both grids reloaded from the saved lines.
            Assert.Equal(1.5, CDbl(hang(f.dgvkhoxuat).Cells(2).Value))
            Assert.Equal(1.0, CDbl(hang(f.dgvkhonhap).Cells(2).Value))
        End Using
    End Sub
End Class
