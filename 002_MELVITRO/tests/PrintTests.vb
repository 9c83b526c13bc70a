Imports System.Text.RegularExpressions
Imports System.Drawing
Imports System.Windows.Forms
Imports MELVITRO

''' <summary>
''' Bills, receipts and slips (module taohoadon): each kind is printed with preview off, the way its
''' form calls it, and the page written to print\&lt;template&gt; beside the program is read back.
''' Then the chart of frmphantichdoanhthu and the Code 128 image of frmInMaVach.
''' </summary>
<Collection("program")>
Public Class PrintTests
    Implements IClassFixture(Of ProgramFixture)
    Private Shared ReadOnly Placeholder As New Regex("\$[a-zA-Z]")

    Private Shared Function Printed(template As String) As String
        Return File.ReadAllText(Path.Combine(Application.StartupPath, "print", template), System.Text.Encoding.UTF8)
    End Function

    Private Shared Sub Clear(template As String)
        Dim f = Path.Combine(Application.StartupPath, "print", template)
        If File.Exists(f) Then File.Delete(f)
    End Sub

    Private Shared Sub AllFilled(html As String)
        Assert.False(Placeholder.IsMatch(html), "placeholder left: " & If(Placeholder.Match(html).Success, html.Substring(Placeholder.Match(html).Index, Math.Min(30, html.Length - Placeholder.Match(html).Index)), ""))
        Assert.Contains(setting.tennhanghi, html)
    End Sub

    Private Shared Sub Hotel()
        db.runquery("update setting set value1 = @str1 where id = 10", {"Khách sạn Hoa Sen"})
        setting.laythongtinnhanghi()
        asset.taikhoan = New nguoidung("admin")
    End Sub

    ''' <summary>A room of a new type, as frmLoaiPhong and frmPhong save them.</summary>
    Private Shared Function Room(theloai As Integer, ten As String) As phong
        Dim ma As Integer = CInt(db.filltb("select coalesce(max(ma_loai_phong), 0) + 1 from loai_phong").Rows(0)(0))
        Call New loaiphong(ma, theloai, "Phòng đôi " & ma, "100000;10000;0;0;0").Insert()
        Dim maphong As Integer = CInt(db.filltb("select coalesce(max(ma_phong), 0) + 1 from phong").Rows(0)(0))
        Call New phong(maphong, ma, 1, 0, 0, "", 0, 0, ten, Now, "", "").Insert()
        Return New phong(maphong)
    End Function

    ''' <summary>A stay of two nights at 250000 with two services sold onto it.</summary>
    Private Shared Function Stay(p As phong, makhach As Integer) As thuephong
        Dim ma As String = thuephong.taoma()
        Dim tp As New thuephong(ma, "", "Khách đi sớm", 0, 0, p.maphong, 3, 0, 0, 0, 0, 0, Now.AddDays(-2), Now, 0, 0, "", 0, 1, "", 2, 0, 0, 0, Now, 0, makhach, "")
        tp.Insert()
        chitietthuephong.Insert(Now.AddDays(-2), Now, 0, 2, 500000, ma, 250000, 3, p.maphong, "")
        Dim lh As New lohang(0, ma, makhach, 75000, "", Now, "admin", 0, 0, 2, p.maphong)
        lh.Insert()
        Call New chitietlohang(1, 3, 15000, lh.malohang, 0, 0, 0, "Nước suối Lavie", "chai", 0, 1, "0").Insert()
        Call New chitietlohang(2, 1, 30000, lh.malohang, 0, 0, 0, "Bia Huda", "lon", 0, 1, "0").Insert()
        Return New thuephong(ma)
    End Function

    Private Shared Function Services(mathuephong As String) As DataTable
        ' The services query frmtraphong prints with (setting.chitiethoadon off).
        Return db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi, now(), now() , 0 from lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang where lo_hang.ten_lo_hang = @str and tllohang = 2 group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia, chi_tiet_lo_hang.don_vi", mathuephong)
    End Function

    Private Shared Function Items() As DataTable
        Dim tb As New DataTable
        For Each c In {"Tên DV", "Đơn giá", "Số lượng", "Thành tiền", "Đơn vị"}
            tb.Columns.Add(c)
        Next
        tb.Rows.Add("Cà phê sữa đá", 25000, 2, 50000, "ly")
        tb.Rows.Add("Bánh mì ốp la", 30000, 1, 30000, "đĩa")
        Return tb
    End Function

    <Fact>
    Public Sub Checkout_bill_holds_room_charge_services_and_total()
        Hotel()
        Dim p = Room(0, "101")
        Dim lp As New loaiphong(p.maloaiphong)
        Dim kh As New khach("Nguyễn Văn An", "079123456789", "0909000111", "Đà Nẵng", "Kỹ sư")
        Dim tp = Stay(p, 0)
        Dim hd As New hoadontraphong(hoadontraphong.sinhmahoadon, tp.mathuephong, "Trả " & p.tenphong, "admin", "VNĐ", "", 575000, 500000, 75000, 0, 575000, 0, 0, 0, 575000, 0, 0, Now, False, 1)
        hd.Insert()
        Clear("hoadon1.html")
        taohoadon.InHoaDon_TraPhong("hoadon1.html", hd, p, kh, tp, Services(tp.mathuephong), False, 1, lp, "vi", lp.theloai, lp.maloaiphong)
        Dim html = Printed("hoadon1.html")
        AllFilled(html)
        Assert.Contains("Nguyễn Văn An", html)
        Assert.Contains("101", html)
        Assert.Matches("Nghỉ ngày đêm[^<]*</td><td[^>]*>250[.,]000</td><td[^>]*>2 ngày</td><td[^>]*>500[.,]000", html)
        Assert.Matches("Nước suối Lavie</td><td[^>]*>15[.,]000</td><td[^>]*>3 chai</td><td[^>]*>45[.,]000", html)
        Assert.Matches("Bia Huda</td><td[^>]*>30[.,]000</td><td[^>]*>1 lon</td><td[^>]*>30[.,]000", html)
        Assert.Matches("Tổng tiền:.*575[.,]000", html)
        Assert.Contains(doc(575000), html)
    End Sub

    <Fact>
    Public Sub Provisional_bill_takes_the_room_lines_the_form_shows()
        Hotel()
        Dim p = Room(0, "102")
        Dim lp As New loaiphong(p.maloaiphong)
        Dim tp = Stay(p, 0)
        ' frmtraphong "in tạm tính": the room lines from its grid, the stay still open.
        Dim dtct As New DataTable
        For Each c In {"mathuephong", "date1", "date2", "kieu", "soluong", "thanhtien", "dongia"}
            dtct.Columns.Add(c)
        Next
        dtct.Rows.Add(tp.mathuephong, Now.AddDays(-2), Now.AddDays(-1), 0, 1, 250000, 250000)
        dtct.Rows.Add(tp.mathuephong, Now.AddDays(-1), Now, 0, 1, 250000, 250000)
        dtct.Rows.Add(tp.mathuephong, Now, Now.AddHours(2), 1, 2, 40000, 20000)
        Dim hd As New hoadontraphong(dich("in tạm tính"), tp.mathuephong, "", "", "VNĐ", "", 615000, 540000, 75000, 0, 615000, 0, 0, 0, 0, 0, 0, Now, False, 1)
        Clear("hoadon1.html")
        taohoadon.InHoaDontamtinh_TraPhong("hoadon1.html", hd, p, New khach("Khách lẻ", "", "", "", ""), tp, Services(tp.mathuephong), False, 1, lp, {"vi", lp.theloai, lp.maloaiphong}, dtct)
        Dim html = Printed("hoadon1.html")
        AllFilled(html)
        Assert.Contains("in tạm tính", html)
        ' Two equal nights print as one line; the late check-out is its own line.
        Assert.Matches(">2 ngày</td><td[^>]*>500[.,]000", html)
        Assert.Matches("Ra muộn[^<]*</td><td[^>]*>20[.,]000</td><td[^>]*>2 giờ</td><td[^>]*>40[.,]000", html)
        Assert.Matches("Tổng tiền:.*615[.,]000", html)
    End Sub

    <Fact>
    Public Sub Cafe_bill_prints_the_table_time_and_items()
        Hotel()
        Dim p = Room(4, "Bàn 5")
        Dim lp As New loaiphong(p.maloaiphong)
        Dim tp = Stay(p, 0)
        ' frmtrabancafe: hourly rows carry minutes and the hourly price.
        Dim dtct As New DataTable
        For Each c In {"mathuephong", "date1", "date2", "kieu", "soluong", "thanhtien", "dongia"}
            dtct.Columns.Add(c)
        Next
        dtct.Rows.Add(tp.mathuephong, Now.AddMinutes(-90), Now, 0, 90, 15000, 10000)
        Dim hd As New hoadontraphong(hoadontraphong.sinhmahoadon, tp.mathuephong, "", "admin", "VNĐ", "", 95000, 15000, 80000, 0, 95000, 0, 0, 0, 95000, 0, 0, Now, False, 1)
        Clear("hoadon1.html")
        taohoadon.InHoaDon_TraPhong("hoadon1.html", hd, p, New khach("Khách lẻ", "", "", "", ""), tp, Items(), False, 1, lp, {"vi", lp.theloai}, dtct)
        Dim html = Printed("hoadon1.html")
        AllFilled(html)
        Assert.Contains("Bàn 5", html)
        Assert.Matches("Tiền bàn[^<]*</td><td[^>]*>10[.,]000</td><td[^>]*>1 Giờ 30 phút", html)
        Assert.Matches("Cà phê sữa đá</td><td[^>]*>25[.,]000</td><td[^>]*>2 ly</td><td[^>]*>50[.,]000", html)
        Assert.Matches("Tổng tiền:.*95[.,]000", html)
    End Sub

    <Fact>
    Public Sub Counter_sale_receipt_totals_its_lines()
        Hotel()
        Dim hd As New hoadontraphong(hoadontraphong.sinhmahoadon, "", "Bán hàng", "admin", "VNĐ", "", 80000, 0, 80000, 0, 80000, 0, 0, 0, 80000, 0, 0, Now, False, 3)
        Clear("hoadon4.html")
        taohoadon.InHoaDon_BanHang("hoadon4.html", Nothing, hd, Items(), False, 1, "Trần Thị Bình", {"vi"})
        Dim html = Printed("hoadon4.html")
        AllFilled(html)
        Assert.Contains("Trần Thị Bình", html)
        Assert.Contains(hd.sohoadon, html)
        Assert.Matches("Bánh mì ốp la</td><td[^>]*>30[.,]000</td><td[^>]*>1 đĩa</td><td[^>]*>30[.,]000", html)
        Assert.Matches("Tổng tiền:.*80[.,]000", html)
    End Sub

    <Fact>
    Public Sub Group_bill_lists_each_room_and_the_group_total()
        Hotel()
        Dim madatphong As Integer = datphong.taoma()
        Call New datphong(madatphong, 0, Now, "", "Đoàn Hướng Dương", Now.AddDays(-1), Now, "", "", "", "", "", 4, 0, 0, 0).Insert()
        ' The group's deposit receipt, moved onto the first stay at the group check-out.
        Call New hoadontraphong(hoadontraphong.sinhmahoadon, "", "Đặt phòng", "admin", "VNĐ", "", 50000, 0, 0, 0, 0, 0, 0, 0, 50000, 0, madatphong, Now, False, 6).Insert()
        For Each ten In {"201", "202"}
            Dim p = Room(0, ten)
            Dim tp = Stay(p, 0)
            db.runquery("update thue_phong set madatphong = " & madatphong & " where hd_thue = @str", tp.mathuephong)
            hoadontraphong.Update(tp.mathuephong, madatphong)
            Call New hoadontraphong(hoadontraphong.sinhmahoadon, tp.mathuephong, "", "admin", "VNĐ", "", 575000, 500000, 75000, 0, 575000, 0, 0, 0, 575000, 0, madatphong, Now, False, 1).Insert()
        Next
        Clear("hoadondoan.html")
        taohoadon.InHoaDon_tradoan("hoadondoan.html", madatphong, 0, False, 1, "vi")
        Dim html = Printed("hoadondoan.html")
        AllFilled(html)
        Assert.Contains("Đoàn Hướng Dương", html)
        Assert.Matches("201</td>.*500[.,]000</td><td[^>]*>75[.,]000</td><td[^>]*>575[.,]000", html)
        Assert.Contains("202</td>", html)
        Assert.Matches("Tổng tiền:.*1[.,]150[.,]000", html)
        Assert.Contains("Số phòng:</td><td>2<", html)
        Assert.Matches("Thanh toán:.*1[.,]150[.,]000", html)
    End Sub

    <Fact>
    Public Sub Income_and_expense_slips_read_language_then_category()
        Hotel()
        db.runquery("insert into loaichiphi (maloaichiphi, loaichiphi) values (77, @str1)", {"Tiền điện"})
        Dim cp As New chiphi(Now, "admin", "Trả tiền điện tháng 11", 1250000, 0, 0, 77, 0, 0, False, "", 0)
        cp.Insert()
        ' A category template beside the plain one is picked by the second suffix.
        Dim mau = Path.Combine(Application.StartupPath, "template", "phieuchi_vi_77.html")
        File.WriteAllText(mau, File.ReadAllText(Path.Combine(Application.StartupPath, "template", "phieuchi.html")).Replace("PHIẾU CHI", "PHIẾU CHI ĐIỆN"))
        Try
            Clear("phieuchi.html")
            taohoadon.InPhieuThuChi("phieuchi.html", cp, False, 1, {"vi", "77"})
            Dim html = Printed("phieuchi.html")
            AllFilled(html)
            Assert.Contains("PHIẾU CHI ĐIỆN", html)
            Assert.Contains("Trả tiền điện tháng 11", html)
            Assert.Contains("Tiền điện", html)
            Assert.Matches("1[.,]250[.,]000", html)
            Assert.Contains(doc(1250000), html)
        Finally
            File.Delete(mau)
        End Try
        Dim thu As New chiphi(Now, "admin", "Thu tiền giữ xe", 0, 0, 0, 77, 0, 0, False, "", 40000)
        thu.Insert()
        Clear("phieuthu.html")
        taohoadon.InPhieuThuChi("phieuthu.html", thu, False, 1, {"vi", "77"})
        Dim html2 = Printed("phieuthu.html")
        AllFilled(html2)
        Assert.Contains("Thu tiền giữ xe", html2)
        Assert.Matches("40[.,]000", html2)
    End Sub

    <Fact>
    Public Sub Shift_handover_slip_holds_both_users_and_amounts()
        Hotel()
        Clear("hoadon_giaoca.html")
        taohoadon.InHoaDon_Giaoca("hoadon_giaoca.html", New nguoidung("admin"), New nguoidung("admin"), 2000000, 1500000, 500000, Now, False, 1, {"vi"})
        Dim html = Printed("hoadon_giaoca.html")
        AllFilled(html)
        Assert.Contains(New nguoidung("admin").tennguoidung, html)
        Assert.Matches("2[.,]000[.,]000", html)
        Assert.Matches("1[.,]500[.,]000", html)
        Assert.Matches("500[.,]000", html)
    End Sub

    <Fact>
    Public Sub Order_slip_lists_the_room_and_items()
        Hotel()
        Dim p = Room(0, "301")
        Dim lp As New loaiphong(p.maloaiphong)
        Dim tp = Stay(p, 0)
        Clear("order.html")
        taohoadon.InHoaDon_Order("order.html", p, "Ít đá", tp, Items(), False, 1, lp, "vi", lp.theloai, lp.maloaiphong)
        Dim html = Printed("order.html")
        AllFilled(html)
        Assert.Contains("301", html)
        Assert.Contains("Ít đá", html)
        Assert.Matches("Cà phê sữa đá</td><td[^>]*>25[.,]000</td><td[^>]*>2 ly", html)
        Assert.Matches("80[.,]000", html)
    End Sub

    <Fact>
    Public Sub Revenue_analysis_charts_the_days_in_the_database()
        Hotel()
        Dim ngay As Date = Now.Date.AddDays(-1).AddHours(10)
        Call New hoadontraphong(hoadontraphong.sinhmahoadon, "", "", "admin", "VNĐ", "", 640000, 640000, 0, 0, 640000, 0, 0, 0, 640000, 0, 0, ngay, False, 1).Insert()
        Using f As New frmphantichdoanhthu
            f.Show()
            Application.DoEvents()
            ' The form opens on a preset range that takes in the last days and charts it.
            Assert.True(f.ccchart.Series.Count > 0)
            Dim diem = f.ccchart.Series(0).Points.Cast(Of DevExpress.XtraCharts.SeriesPoint)().ToList()
            Assert.Contains(diem, Function(p) p.Values.Contains(640000.0))
            Using bmp As New Bitmap(f.ccchart.Width, f.ccchart.Height)
                f.ccchart.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                Dim mau As New HashSet(Of Integer)
                For x = 0 To bmp.Width - 1 Step 4
                    For y = 0 To bmp.Height - 1 Step 4
                        mau.Add(bmp.GetPixel(x, y).ToArgb)
                    Next
                Next
                Assert.True(mau.Count > 3, "chart drawn blank")
            End Using
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Barcode_labels_of_a_goods_receipt_are_code_128()
        Hotel()
        db.runquery("insert into dich_vu (ma_dich_vu, ten_dich_vu, don_vi, don_gia, chung_loai, mavach) values (901, @str1, 'gói', 12000, '', '8935049500018')", {"Mì Hảo Hảo"})
        Dim lh As New lohang(0, "", 0, 120000, "", Now, "admin", 0, 0, 1, 0)
        lh.Insert()
        Call New chitietlohang(901, 2, 10000, lh.malohang, 0, 0, 0, "Mì Hảo Hảo", "gói", 0, 1, "0").Insert()
        Using f As New frmInMaVach
            f.manhaphang = lh.malohang
            f.Show()
            Application.DoEvents()
            Assert.Equal(1, f.dgv.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
            Using trang = f.vetrang()
                Dim kq = New ZXing.BarcodeReader().Decode(trang)
                Assert.NotNull(kq)
                Assert.Equal(ZXing.BarcodeFormat.CODE_128, kq.BarcodeFormat)
                Assert.Equal("8935049500018", kq.Text)
            End Using
            ' Each page uses up one label of the quantity.
            Assert.Equal(1, CInt(f.dgv.Rows(0).Cells(3).Value))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Webcam_saves_a_photo_for_a_stay_and_shows_it_again()
        Dim thumuc = "tp\" & thuephong.taoma()
        ' The test database is new on each run, so a stay code can come back: start from no photos.
        Dim that = Path.Combine(Application.StartupPath, "tp", thumuc.Substring(3))
        If Directory.Exists(that) Then Directory.Delete(that, True)
        Using f As New frmwebcam
            f.fordel = thumuc
            f.Show()
            Dim het = Now.AddSeconds(10)
            Do While f.PictureBox1.Image Is Nothing And Now < het
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop
            Assert.NotNull(f.PictureBox1.Image)
            f.btnchuphinhvaluu.PerformClick()
            Assert.Single(Directory.GetFiles(that, "*.jpg"))
            f.Close()
        End Using
        Using f As New frmwebcam
            f.fordel = thumuc
            f.Show()
            Application.DoEvents()
            Assert.NotNull(f.PictureBox3.Image)
            Assert.Equal("1/1", f.lblanh.Text)
            f.Close()
        End Using
    End Sub
    ''' <summary>A photo folder of frmwebcam (fordel "kh\" &amp; ma) holding n pictures a.jpg, b.jpg, ...</summary>
    Private Shared Function Photos(ma As String, n As Integer) As String
        Dim thumuc = Path.Combine(Application.StartupPath, "kh", ma)
        If Directory.Exists(thumuc) Then Directory.Delete(thumuc, True)
        Directory.CreateDirectory(thumuc)
        For i = 0 To n - 1
            Using b As New Bitmap(64, 48)
                b.Save(Path.Combine(thumuc, ChrW(AscW("a"c) + i) & ".jpg"), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Return "kh\" & ma
    End Function

    ' True once the image has been disposed: GDI+ then refuses to read its size.
    Private Shared Function Freed(anh As Image) As Boolean
        Try
            Dim w = anh.Width
            Return False
        Catch ex As ArgumentException
            Return True
        End Try
    End Function

    Private Shared Sub Click(f As Form, ten As String, nut As Object)
        f.GetType().GetMethod(ten, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {nut, EventArgs.Empty})
    End Sub

    ' Yes to the delete's confirmation (modal) once it shows, then the delete of the shown picture.
    Private Shared Sub DeleteShown(f As frmwebcam)
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(m) m.Modal).ToList().ForEach(Sub(m) m.DialogResult = DialogResult.Yes)
            t.Start()
            Click(f, "LabelX1_Click", f.lblxoa)
        End Using
    End Sub

    ' Lets the form run (camera frames included) while the condition holds, for at most 10 seconds.
    Private Shared Sub WaitWhile(cond As Func(Of Boolean))
        Dim het = Now.AddSeconds(10)
        Do While cond() And Now < het
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub Webcam_frees_each_camera_frame_it_replaces_but_keeps_the_captured_one()
        Using f As New frmwebcam
            f.fordel = "kh\3820"
            f.Show()
            WaitWhile(Function() f.PictureBox1.Image Is Nothing)
            f.btnchuphinh.PerformClick()
            Dim chup = f.PictureBox2.Image
            Dim cu = f.PictureBox1.Image
            WaitWhile(Function() f.PictureBox1.Image Is cu)
            Dim cu2 = f.PictureBox1.Image
            WaitWhile(Function() f.PictureBox1.Image Is cu2)
            Assert.NotSame(cu2, f.PictureBox1.Image)
            Assert.True(Freed(cu2))
            ' The frame taken by Chụp hình stays whole in PictureBox2.
            Assert.Same(chup, f.PictureBox2.Image)
            Assert.False(Freed(chup))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Webcam_frees_the_picture_that_next_and_back_replace()
        Dim thumuc = Photos("3821", 3)
        Using f As New frmwebcam
            f.fordel = thumuc
            f.Show()
            Application.DoEvents()
            Dim cu = f.PictureBox3.Image
            f.btnnext.PerformClick()
            Assert.True(Freed(cu))
            cu = f.PictureBox3.Image
            f.btnback.PerformClick()
            Assert.True(Freed(cu))
            Assert.False(Freed(f.PictureBox3.Image))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Webcam_deleting_the_last_picture_of_the_list_shows_the_first_with_its_own_counter()
        Dim thumuc = Photos("3822", 3)
        Using f As New frmwebcam
            f.fordel = thumuc
            f.Show()
            Application.DoEvents()
            f.btnback.PerformClick()
            Assert.Equal("3/3", f.lblanh.Text)
            DeleteShown(f)
            Assert.Equal(2, Directory.GetFiles(Path.Combine(Application.StartupPath, "kh", "3822"), "*.jpg").Length)
            Assert.Equal("1/2", f.lblanh.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Webcam_deleting_the_only_picture_leaves_no_freed_image_in_the_box()
        Dim thumuc = Photos("3823", 1)
        Using f As New frmwebcam
            f.fordel = thumuc
            f.Show()
            Application.DoEvents()
            DeleteShown(f)
            Assert.Empty(Directory.GetFiles(Path.Combine(Application.StartupPath, "kh", "3823"), "*.jpg"))
            Assert.Null(f.PictureBox3.Image)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Webcam_saving_a_photo_while_at_the_third_picture_shows_the_counter_of_the_picture_shown()
        Dim thumuc = Photos("3824", 3)
        Using f As New frmwebcam
            f.fordel = thumuc
            f.Show()
            WaitWhile(Function() f.PictureBox1.Image Is Nothing)
            f.btnnext.PerformClick()
            f.btnnext.PerformClick()
            Assert.Equal("3/3", f.lblanh.Text)
            f.btnchuphinhvaluu.PerformClick()
            ' The first picture of the list is shown after a save, so its counter is 1.
            Assert.Equal("1/4", f.lblanh.Text)
            f.Close()
        End Using
    End Sub
End Class
