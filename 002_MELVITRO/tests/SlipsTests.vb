Imports System.Windows.Forms
Imports MELVITRO

''' <summary>
''' The plain slips of issues 14 and 15 that a test reaches through the program's own code: each
''' test fails on the code before its mend. Slips behind a modal dialog or a device are checked by
''' running the screen instead.
''' </summary>
<Collection("program")>
Public Class SlipsTests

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
End Class
