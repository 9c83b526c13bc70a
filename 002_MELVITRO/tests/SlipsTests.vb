Imports System.Windows.Forms
Imports MELVITRO

''' <summary>
''' The plain slips that a test reaches through the program's own code: each
''' test fails on the code before its mend. Slips behind a modal dialog or a device are checked by
''' running the screen instead.
''' </summary>
<Collection("program")>
Public Class SlipsTests
    Implements IClassFixture(Of ProgramFixture)

    ''' <summary>The screens read the signed-in account, as the login leaves it.</summary>
    Public Sub New()
        If asset.taikhoan Is Nothing Then
            asset.taikhoan = New nguoidung("admin")
            asset.nhomtaikhoan = New nhomnguoidung(asset.taikhoan.manhomnguoidung)
        End If
    End Sub

    Private Shared Function Gt(sql As String) As Object
        Return db.filltb(sql).Rows(0)(0)
    End Function

    <Fact>
    Public Sub Delayed_power_off_is_stored_and_flags_the_power_loop()
        tatdien.run = False
        Dim luc As New Date(2030, 1, 2, 3, 4, 5)
        tatdien.Insert(7, 3, luc)
        Dim t = db.filltb("select idmaster, idslave, thoigian from tatdien where idmaster = 7 and idslave = 3")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(luc, CDate(t.Rows(0)(2)))
        ' The panel loop only reads the table while run is set.
        Assert.True(tatdien.run)
        ' A second order for the same relay replaces the first.
        tatdien.Insert(7, 3, luc.AddMinutes(5))
        Assert.Equal(luc.AddMinutes(5), CDate(Gt("select thoigian from tatdien where idmaster = 7 and idslave = 3")))
        Assert.Equal(1L, CLng(Gt("select count(*) from tatdien where idmaster = 7 and idslave = 3")))
    End Sub

    <Fact>
    Public Sub Sample_stock_keeps_the_fraction_of_its_quantity()
        khomau.Insert(901, 1.5, 4)
        Assert.Equal(1.5, CDbl(Gt("select soluong from khomau where madichvu = 901 and makho = 4")))
        khomau.Update(901, 2.25, 4)
        Assert.Equal(2.25, CDbl(Gt("select soluong from khomau where madichvu = 901 and makho = 4")))
    End Sub

    <Fact>
    Public Sub Guest_from_an_online_booking_keeps_the_email()
        Dim k As New khach("BK-77", "Ms Lan Tran", "lan@example.com", "0901", "12 Le Loi", "Hue", "TTH", "53000", "VN")
        k.Insert()
        Dim luu As New khach(k.makhach)
        Assert.Equal("lan@example.com", luu.email)
        Assert.Equal("", luu.nghenghiep)
        Assert.Equal("BK-77", luu.cmnd)
    End Sub

    Private Shared Function Gon(s As String) As String
        Return String.Join(" ", s.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    <Fact>
    Public Sub Amount_in_words_under_a_thousand_and_with_an_empty_thousands_group()
        Assert.Equal("NĂM TRĂM ĐỒNG", Gon(Doc_so.doc(500)))
        Assert.Equal("HAI MƯƠI NĂM ĐỒNG", Gon(Doc_so.doc(25)))
        Assert.Equal("MỘT TRIỆU NĂM TRĂM ĐỒNG", Gon(Doc_so.doc(1000500)))
        Assert.Equal("HAI NGHÌN BA TRĂM ĐỒNG", Gon(Doc_so.doc(2300)))
    End Sub

    <Fact>
    Public Sub Amount_in_words_of_a_billion_or_more()
        Assert.Equal("MỘT TỶ HAI TRĂM TRIỆU ĐỒNG", Gon(Doc_so.doc(1200000000)))
        Assert.Equal("HAI TỶ ĐỒNG", Gon(Doc_so.doc(2000000000)))
    End Sub

    <Fact>
    Public Sub Amount_written_with_thousands_dots_reads_back_as_its_number()
        Assert.Equal(1234567L, Doc_so.loai_dau_cham("1.234.567"))
        Assert.Equal(-1500L, Doc_so.loai_dau_cham("-1.500"))
    End Sub

    <Fact>
    Public Sub Card_collection_list_takes_a_click_and_a_double_click_on_its_tick_column_header()
        ' An uncollected invoice paid by a card kind of payment (loaitien 1).
        db.runquery("insert into hinhthucthanhtoan (mangoaite, tygia, loaitien) values ('38D-CARD', 1, 1)")
        db.runquery("insert into hoa_don_tra_phong (so_hoa_don, tien_thanh_toan, date, mangoaite, tt) values ('38D-THE', 250000, @datetime1, '38D-CARD', 0)", {}, {frmMAIN.ngaygio})
        Try
            Using f As New frmthutienthe
                f.Show()
                Dim tick = f.dgvthutien.ColumnCount - 1
                Dim tong = f.txt_tong_tien.Value
                ' A click on a header's text arrives as a content click of row -1.
                For Each ten In {"dgvthutien_CellContentClick", "dgvthutien_CellContentDoubleClick"}
                    f.GetType().GetMethod(ten, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.dgvthutien, New DataGridViewCellEventArgs(tick, -1)})
                Next
                Assert.Equal(tong, f.txt_tong_tien.Value)
                Assert.True(f.dgvthutien.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).All(Function(r) CBool(r.Cells(tick).Value)))
            End Using
        Finally
            db.runquery("delete from hoa_don_tra_phong where so_hoa_don = '38D-THE'")
            db.runquery("delete from hinhthucthanhtoan where mangoaite = '38D-CARD'")
        End Try
    End Sub

    <Fact>
    Public Sub Group_list_of_occupied_rooms_joins_code_and_name_like_the_staying_groups()
        db.runquery("insert into dat_phong (ma_dat_phong, tendoan) values (8101, 'Doan A')")
        db.runquery("insert into thue_phong (hd_thue, ma_phong, madatphong, kq) values ('TP8101', 8101, 8101, 1)")
        db.runquery("insert into phong (ma_phong, ten_phong, trang_thai, ma_hd) values (8101, 'P8101', 1, 'TP8101')")
        Dim dango = phong.filltendoan_dango().Select("madatphong = 8101")
        Dim dangthue = phong.filltendoan().Select("madatphong = 8101")
        Assert.Equal("8101_Doan A", dangthue.Single()("tendoan").ToString)
        Assert.Equal(dango.Single()("tendoan").ToString, dangthue.Single()("tendoan").ToString)
    End Sub

    <Fact>
    Public Sub Deleting_a_retail_batch_removes_that_batch_only()
        Dim id = CInt(db.queryinsertreturnID("insert into lo_hang (ten_lo_hang, tllohang) values ('', 2)"))
        Dim khac = CInt(db.queryinsertreturnID("insert into lo_hang (ten_lo_hang, tllohang) values (@str1, 2)", {CStr(id)}, New Date() {}))
        lohang.Delete(id)
        Assert.Equal(0L, CLng(Gt("select count(*) from lo_hang where id = " & id)))
        Assert.Equal(1L, CLng(Gt("select count(*) from lo_hang where id = " & khac)))
    End Sub

    ''' <summary>Picks the preset on a shown report form, as the user does, and reads the range.</summary>
    Private Shared Function Khoang(chon As ComboBox, dtp1 As Object, dtp2 As Object, ngay As Date, so As Integer) As Tuple(Of Date, Date)
        frmMAIN.ngaygio = ngay
        chon.SelectedIndex = 3
        chon.SelectedIndex = so
        Return Tuple.Create(CDate(dtp1.Value), CDate(dtp2.Value))
    End Function

    <Fact>
    Public Sub Last_week_presets_span_the_whole_week_on_Sunday_and_Monday()
        Dim chunhat As New Date(2026, 3, 15, 10, 30, 0)
        Dim thuhai As New Date(2026, 3, 16, 10, 30, 0)
        Dim giu = frmMAIN.ngaygio
        Try
            Using thuchi As New frmbaocaothuchi, phantich As New frmphantichdoanhthu, khachhang As New frmbaocaokhachhang
                ' The guest report is not shown: its Load runs the stay list, whose "Khach" table name
                ' fails on a case-sensitive MySQL server. No report is picked, so presets only set the range.
                thuchi.Show() : phantich.Show()
                For Each f In {Function(ng As Date, so As Integer) Khoang(thuchi.cbbchonthoigian, thuchi.dtp1, thuchi.dtp2, ng, so),
                               Function(ng As Date, so As Integer) Khoang(phantich.cbbchonthoigian, phantich.dtp1, phantich.dtp2, ng, so),
                               Function(ng As Date, so As Integer) Khoang(khachhang.cbbchonthoigian, khachhang.dtp1, khachhang.dtp2, ng, so)}
                    ' 9: last week, Sunday to Sunday; 10: last week, Monday to Monday.
                    Assert.Equal(Tuple.Create(New Date(2026, 3, 8), New Date(2026, 3, 15)), f(chunhat, 9))
                    Assert.Equal(Tuple.Create(New Date(2026, 3, 9), New Date(2026, 3, 16)), f(thuhai, 10))
                    ' A mid-week day gives the same week as before the mend.
                    Assert.Equal(Tuple.Create(New Date(2026, 3, 8), New Date(2026, 3, 15)), f(New Date(2026, 3, 18, 9, 0, 0), 9))
                Next
            End Using
        Finally
            frmMAIN.ngaygio = giu
        End Try
    End Sub

    <Fact>
    Public Sub Log_last_week_presets_and_the_last_working_week_preset_span_one_week()
        ' A week before Sunday 22/03/2026 is a Sunday, a week before Monday 23/03 a Monday.
        Dim chunhat As New Date(2026, 3, 22, 10, 30, 0)
        Dim thuhai As New Date(2026, 3, 23, 10, 30, 0)
        Dim giu = frmMAIN.ngaygio
        Try
            Using ghithe As New frmnhatkyghithe, hethong As New frmnhatkyhethong, phantich As New frmphantichdoanhthu
                ghithe.Show() : hethong.Show() : phantich.Show()
                ' 9: last week, Sunday to Sunday; 10: last week, Monday to Monday.
                Assert.Equal(Tuple.Create(New Date(2026, 3, 15), New Date(2026, 3, 22)), Khoang(ghithe.cbbchonthoigian, ghithe.dtp1, ghithe.dtp2, chunhat, 9))
                Assert.Equal(Tuple.Create(New Date(2026, 3, 16), New Date(2026, 3, 23)), Khoang(ghithe.cbbchonthoigian, ghithe.dtp1, ghithe.dtp2, thuhai, 10))
                ' 11: last working week, Monday to Saturday 00:00.
                For Each f In {Function(ng As Date, so As Integer) Khoang(ghithe.cbbchonthoigian, ghithe.dtp1, ghithe.dtp2, ng, so),
                               Function(ng As Date, so As Integer) Khoang(hethong.cbbchonthoigian, hethong.dtp1, hethong.dtp2, ng, so),
                               Function(ng As Date, so As Integer) Khoang(phantich.cbbchonthoigian, phantich.dtp1, phantich.dtp2, ng, so)}
                    Assert.Equal(Tuple.Create(New Date(2026, 3, 9), New Date(2026, 3, 14)), f(chunhat, 11))
                Next
            End Using
        Finally
            frmMAIN.ngaygio = giu
        End Try
    End Sub

    <Fact>
    Public Sub Revenue_analysis_for_yesterday_lists_yesterday_only()
        Dim giu = frmMAIN.ngaygio
        Try
            frmMAIN.ngaygio = New Date(2026, 3, 18, 9, 0, 0)
            db.runquery("insert into hoa_don_tra_phong (so_hoa_don, tien_thanh_toan, date) values ('HD-HQ', 300000, @datetime1)", {}, {New Date(2026, 3, 17, 20, 0, 0)})
            db.runquery("insert into hoa_don_tra_phong (so_hoa_don, tien_thanh_toan, date) values ('HD-HN', 500000, @datetime1)", {}, {New Date(2026, 3, 18, 8, 0, 0)})
            Using f As New frmphantichdoanhthu
                f.Show()
                f.cbbchonthoigian.SelectedIndex = 5
                Assert.Equal(New Date(2026, 3, 17), CDate(f.dtp1.Value))
                Assert.Equal(New Date(2026, 3, 18), CDate(f.dtp2.Value))
                Assert.Equal(1, f.dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                Assert.Equal(New Date(2026, 3, 17), CDate(f.dgv.Rows(0).Cells(0).Value))
                Assert.Equal(300000.0, CDbl(f.dgv.Rows(0).Cells(2).Value))
            End Using
        Finally
            frmMAIN.ngaygio = giu
        End Try
    End Sub

    <Fact>
    Public Sub Pdf_exports_of_xlsx_reports_are_named_after_the_report()
        Dim giu = setting.xuatpdf
        Try
            setting.xuatpdf = True
            Directory.CreateDirectory(Path.Combine(Application.StartupPath, "BC"))
            Dim dt As New DataTable
            dt.Columns.Add("Ngày") : dt.Columns.Add("Thu", GetType(Double))
            dt.Rows.Add("01/03/2026", 100000.0)
            Dim kiemtoan = exportxls.export_bckiemtoan("slipkiemtoan.xlsx", 0, dt, {"Báo cáo"}, {0}, False, "")
            Assert.Equal("slipkiemtoan.pdf", Path.GetFileName(kiemtoan.Replace("\", "/")))
            Assert.True(File.Exists(kiemtoan))
            Using dgv As New DataGridView
                dgv.Columns.Add("a", "Phòng") : dgv.Rows.Add("101")
                Dim datphong = exportxls.exportdgv_datphong("slipdatphong.xlsx", dgv, {"Báo cáo đặt phòng"}, New Integer() {}, False, False, "")
                Assert.Equal("slipdatphong.pdf", Path.GetFileName(datphong.Replace("\", "/")))
            End Using
        Finally
            setting.xuatpdf = giu
        End Try
    End Sub

    <Fact>
    Public Sub Bill_list_of_a_stay_keeps_one_button_column_on_reload()
        Dim id = CInt(db.queryinsertreturnID("insert into lo_hang (ten_lo_hang, so_tien, tllohang, date) values ('TP-CT', 120000, 2, @datetime1)", {}, {New Date(2026, 3, 17, 20, 0, 0)}))
        Using f As New frmchitiet
            f.cbb_chon.SelectedIndex = 0
            f.txtvalue.Text = "TP-CT"
            f.Show()
            f.cbbthuephong2.SelectedIndex = 2
            f.btn_xem.PerformClick()
            f.btn_xem.PerformClick()
            Assert.Equal(4, f.dgv.Columns.Count)
            ' The pay click reads the batch id from cell 1 and the amount from cell 3.
            Assert.Equal(id, CInt(f.dgv.Rows(0).Cells(1).Value))
            Assert.Equal(120000.0, CDbl(f.dgv.Rows(0).Cells(3).Value))
        End Using
    End Sub

    <Fact>
    Public Sub Payment_list_of_a_stay_opened_after_its_bill_list_formats_the_amount_owed()
        db.runquery("insert into lo_hang (ten_lo_hang, so_tien, tllohang, date) values ('TP-364', 50000, 2, @datetime)", New Date(2026, 3, 18, 9, 0, 0))
        Using f As New frmchitiet
            f.cbb_chon.SelectedIndex = 0
            f.txtvalue.Text = "TP-364"
            f.Show()
            f.cbbthuephong2.SelectedIndex = 2
            ' Back to the payment list: its money columns, up to the amount owed, take the number format.
            f.cbbthuephong2.SelectedIndex = 0
            Assert.Equal(0, f.dgv.Columns.OfType(Of DataGridViewButtonColumn).Count())
            Assert.Equal("#,###", f.dgv.Columns("Còn Nợ").DefaultCellStyle.Format)
        End Using
    End Sub

    <Fact>
    Public Sub Currency_list_of_a_fresh_install_takes_a_click_on_its_column_header()
        Using f As New frmquydoingoaite
            f.Show()
            Assert.Equal(0, f.dgvloaiphong.Rows.Count)
            ' A click on a header's text arrives as a content click of row -1.
            f.GetType().GetMethod("dgvloaiphong_CellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.dgvloaiphong, New DataGridViewCellEventArgs(1, -1)})
            Assert.Equal(0, f.dgvloaiphong.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Room_prices_set_by_code_are_not_scaled_like_typed_ones()
        ' A booking in the window, so the form loads it as it opens.
        db.runquery("insert into dat_phong (ma_dat_phong, tendoan, batdau, ketthuc, time) values (8201, 'Doan X', @datetime1, @datetime2, @datetime1)", frmMAIN.ngaygio.AddDays(-1), frmMAIN.ngaygio.AddDays(1))
        ' Not disposed: under Mono, disposing the form clears the booking grid's selection, whose
        ' handler then reloads a booking from grids already torn down.
        Dim f As New frmxepphong
        f.Show()
        f.txttimkiem.Focus()
        Dim r = f.dgvphong.Rows.Add(Nothing, Nothing, False, "", Nothing, 0, 0, "", "", 0, 0)
        ' As the auto-assign fills in the room type's prices while the grid has no focus.
        f.dgvphong.Rows(r).Cells(5).Value = 350500
        f.dgvphong.Rows(r).Cells(6).Value = 350500
        Assert.Equal(350500, CInt(f.dgvphong.Rows(r).Cells(5).Value))
        Assert.Equal(350500, CInt(f.dgvphong.Rows(r).Cells(6).Value))
        f.Hide()
    End Sub

    <Fact>
    Public Sub Room_already_received_stays_ticked_when_its_select_cell_is_clicked()
        ' A booking two years ahead holding room 8301, its guest already received (kq 1), and one
        ' more room of the type still to assign.
        Call New loaiphong(83, 0, "Phong xep", "0,0,0,0,22,6,200000,0,12,250000,0,0,10,0,0,0,0,0,0,12,0@@@@@@@@@@").Insert()
        Dim ma = thuephong.taoma()
        db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (8301, 'X1', 83, 1, now(), 0, 0, '" & ma & "', 0, 0, 0, '', '')")
        Dim bd = Now.Date.AddYears(2), kt = bd.AddDays(2)
        db.runquery("insert into dat_phong (ma_dat_phong, tendoan, batdau, ketthuc, time) values (8301, 'Doan Y', @datetime1, @datetime2, @datetime1)", bd, kt)
        db.runquery("insert into datloaiphong (madatphong, maloaiphong, soluong, batdau, ketthuc) values (8301, 83, 1, @datetime1, @datetime2)", bd, kt)
        db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, madatphong, kq, timekiemtoan) values ('" & ma & "', 8301, @datetime1, @datetime2, 8301, 1, @datetime1)", bd, kt)
        ' Not disposed, as above.
        Dim f As New frmxepphong
        f.data = True
        f.dtp1.Value = bd
        f.dtp2.Value = kt
        f.Show()
        Dim phong = f.dgvphong.Rows.Cast(Of DataGridViewRow)().First(Function(x) CInt(x.Cells(1).Value) = 8301)
        Dim loai = f.dgvloaiphong.Rows.Cast(Of DataGridViewRow)().First(Function(x) CInt(x.Cells(0).Value) = 83)
        f.dgvphong.Focus()
        Assert.True(f.dgvphong.Focused)
        f.GetType().GetMethod("dgvphong_CellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.dgvphong, New DataGridViewCellEventArgs(2, phong.Index)})
        Assert.True(CBool(phong.Cells(2).Value))
        Assert.Equal(1, CInt(loai.Cells(1).Value))
        f.Hide()
    End Sub

    <Fact>
    Public Sub Price_table_follows_a_room_type_picked_with_the_list_closed()
        Call New loaiphong(8301, 0, "Don", "0,0,0,0,22,6,200000,0,12,250000,0,0,10,0,0,0,0,0,0,12,0@@@@@@@@@@").Insert()
        Call New loaiphong(8302, 0, "Doi", "0,0,0,0,22,6,300000,0,12,350000,0,0,10,0,0,0,0,0,0,12,0@@@@@@@@@@").Insert()
        Using f As New frmBangGia
            f.Show()
            f.cbbmaloaiphong.SelectedValue = 8301
            f.cbbmaloaiphong.Focus()
            Assert.True(f.cbbmaloaiphong.Focused)
            ' As the down arrow or the mouse wheel moves the box on.
            f.cbbmaloaiphong.SelectedValue = 8302
            Assert.Equal(300000, f.txtnghidem.Value)
            Assert.Equal(350000, f.txtnghingay.Value)
            f.btnluu.PerformClick()
        End Using
        ' The night price (field 6) of the type saved is its own, not the first type's.
        Assert.Equal("300000", New loaiphong(8302).chuoigia.Split(","c)(6))
    End Sub

    <Fact>
    Public Sub Group_check_in_lets_the_unbooked_rooms_box_be_unticked()
        Dim f As New frmkhachdoan
        f.Show()
        Assert.Equal(0, f.cbchon.SelectedValue)
        f.cbboquadatphong.Checked = False
        Assert.False(f.cbboquadatphong.Checked)
        f.Close()
    End Sub

    <Fact>
    Public Sub Area_list_with_no_areas_takes_a_header_click()
        Using f As New frmKhuVuc
            f.Show()
            Assert.Equal(0, f.dgvkhuvuc.Rows.Count)
            ' A click on the name column's header raises CellClick with row -1.
            f.GetType().GetMethod("dgvloaiphong_CellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.dgvkhuvuc, New DataGridViewCellEventArgs(2, -1)})
            Assert.Equal("", f.txttenkhuvuc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Lost_property_keeps_the_status_of_each_item_saved()
        Dim f As New frmdokhachquen
        f.Show()
        For Each ten In {"Vi da", "O den"}
            f.txttendo.Text = ten
            f.btnluu.PerformClick()
            Assert.Equal(0, f.cbbtinhtrang.SelectedIndex)
        Next
        Assert.Equal(0L, CLng(Gt("select count(*) from docuakhach where tinhtrang <> 0")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Lost_property_saved_while_another_status_is_searched_keeps_the_status_picked()
        Dim f As New frmdokhachquen
        f.Show()
        f.cbbtinhtrang.SelectedIndex = 1
        ' The search filter is then moved to the returned items.
        f.cbtimtinhtrang.SelectedIndex = 2
        f.txttendo.Text = "Ao mua"
        f.btnluu.PerformClick()
        f.Close()
        Try
            Assert.Equal(1L, CLng(Gt("select tinhtrang from docuakhach where tendo = 'Ao mua'")))
        Finally
            ' The case above counts the items not yet contacted.
            db.runquery("delete from docuakhach where tendo = 'Ao mua'")
        End Try
    End Sub
End Class
