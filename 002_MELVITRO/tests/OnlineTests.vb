Imports MySql.Data.MySqlClient

''' <summary>
''' The jobs that talk to online hosts (online copy of the data, OTA channel, Zalo notices, update
''' check), each through the program's own code against the hosts' stand-in (stubs/hosts), started
''' here on a free port of 127.0.0.1 with its folder beside the tests and its online database
''' (the test database's name + "_online", made by start.sh --db-only); the "hosts" setting is
''' pointed at it. The online copy sits behind the licence: the test sets, in the test itself, the
''' licence state the code reads and puts the trial state back.
''' </summary>
<Collection("program")>
Public Class OnlineTests
    Implements IClassFixture(Of ProgramFixture), IDisposable
    Private ReadOnly maychu As Process
    Private ReadOnly thumuc As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hosts")
    Private ReadOnly onlineconn As String

    Public Sub New()
        Dim b As New MySqlConnectionStringBuilder(ProgramFixture.ConnStr)
        Dim ten = b.Database & "_online"
        b.Database = ten
        onlineconn = b.ConnectionString
        b.Database = ""
        Using c As New MySqlConnection(b.ConnectionString)
            c.Open()
            Call New MySqlCommand("DROP DATABASE IF EXISTS `" & ten & "`; CREATE DATABASE `" & ten & "`", c).ExecuteNonQuery()
        End Using
        If Directory.Exists(thumuc) Then Directory.Delete(thumuc, True)
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        maychu = Process.Start(New ProcessStartInfo("mono", "hosts.exe " & port & " """ & thumuc & """ """ & onlineconn & """") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
        MELVITRO.Cac_ham_dung_chung.maychu = "http://127.0.0.1:" & port
        For i = 1 To 100
            Try
                Net.WebRequest.Create(MELVITRO.Cac_ham_dung_chung.maychu).GetResponse()
            Catch ex As Net.WebException When ex.Response IsNot Nothing
                Exit For
            Catch ex As Net.WebException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MELVITRO.Cac_ham_dung_chung.maychu = ""
        maychu.Kill()
    End Sub

    Private Function dongonline(sql As String) As DataTable
        Dim dt As New DataTable
        Using c As New MySqlConnection(onlineconn)
            Call New MySqlDataAdapter(sql, c).Fill(dt)
        End Using
        Return dt
    End Function

    <Fact>
    Public Sub A_check_in_reaches_the_online_database_of_the_hotels_licence()
        Dim cu = MELVITRO.license.lic, dv = MELVITRO.license.service, ol = MELVITRO.setting.chedoonline, bancu = MELVITRO.setting.dbonlineversion, up = MELVITRO.setting.kiemtraupload
        ' A licence with online id 7 and the online service, online mode on, online tables not made yet.
        MELVITRO.license.lic = New MELVITRO.active("", cu.idmay, "7", cu.ngay.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), cu.sophong, cu.loaiquanly, 0, 0, 0, 0, 0, 0, 0, "", "", "")
        MELVITRO.license.service = True
        MELVITRO.setting.chedoonline = True
        MELVITRO.setting.dbonlineversion = ""
        Try
            Assert.True(MELVITRO.kiemtra_upload())
            Assert.True(MELVITRO.dbonline.kiemtraphienbanonline())
            Dim nhan As Date = MELVITRO.frmMAIN.ngaygio
            MELVITRO.db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, timekiemtoan, ghi_chu) values ('ONL1', 3, @datetime1, @datetime2, @datetime1, 'Khách (VIP) & co')", nhan, nhan.AddDays(1))
            MELVITRO.thuephong.runonline = 1
            MELVITRO.thuephong.Update_online()
            Dim r = dongonline("select ma_phong, nhan_phong, ghi_chu, online from 7_thue_phong where hd_thue = 'ONL1'")
            Assert.Equal(1, r.Rows.Count)
            Assert.Equal(nhan.ToString("yyyy-MM-dd HH:mm:ss"), CDate(r.Rows(0)("nhan_phong")).ToString("yyyy-MM-dd HH:mm:ss"))
            Assert.Equal("Khách (VIP) & co", r.Rows(0)("ghi_chu"))
            Assert.Equal(7, CInt(r.Rows(0)("online")))
            Assert.Equal(2, CInt(MELVITRO.db.filltb("select online from thue_phong where hd_thue = 'ONL1'").Rows(0)(0)))
        Finally
            MELVITRO.license.lic = cu
            MELVITRO.license.service = dv
            MELVITRO.setting.chedoonline = ol
            MELVITRO.setting.dbonlineversion = bancu
            MELVITRO.setting.kiemtraupload = up
        End Try
    End Sub

    <Fact>
    Public Sub A_booking_cancelled_after_its_upload_shows_cancelled_in_the_online_copy()
        Dim cu = MELVITRO.license.lic, dv = MELVITRO.license.service, ol = MELVITRO.setting.chedoonline, bancu = MELVITRO.setting.dbonlineversion, up = MELVITRO.setting.kiemtraupload
        MELVITRO.license.lic = New MELVITRO.active("", cu.idmay, "7", cu.ngay.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), cu.sophong, cu.loaiquanly, 0, 0, 0, 0, 0, 0, 0, "", "", "")
        MELVITRO.license.service = True
        MELVITRO.setting.chedoonline = True
        MELVITRO.setting.dbonlineversion = ""
        Try
            Assert.True(MELVITRO.kiemtra_upload())
            Assert.True(MELVITRO.dbonline.kiemtraphienbanonline())
            Dim d As Date = MELVITRO.frmMAIN.ngaygio
            MELVITRO.db.runquery("insert into dat_phong (ma_dat_phong, ghi_chu, `time`, batdau, ketthuc, online) values (9071, 'Agoda', @datetime1, @datetime1, @datetime2, 0)", d, d.AddDays(2))
            MELVITRO.datphong.runonline = 1
            MELVITRO.datphong.Update_online()
            Assert.Equal("Agoda", dongonline("select ghi_chu from 7_dat_phong where ma_dat_phong = 9071").Rows(0)(0))
            ' The channel cancels it (hotellink.getbooking); the pass runs here, not on a thread of its own.
            MELVITRO.setting.kiemtraupload = False
            MELVITRO.datphong.Update_ghichu(9071, "Cancelled")
            MELVITRO.datphong.Update_online()
            Assert.Equal("Cancelled", dongonline("select ghi_chu from 7_dat_phong where ma_dat_phong = 9071").Rows(0)(0))
        Finally
            MELVITRO.license.lic = cu
            MELVITRO.license.service = dv
            MELVITRO.setting.chedoonline = ol
            MELVITRO.setting.dbonlineversion = bancu
            MELVITRO.setting.kiemtraupload = up
        End Try
    End Sub

    <Fact>
    Public Sub A_room_status_changed_after_two_quick_changes_still_reaches_the_online_copy()
        Dim cu = MELVITRO.license.lic, dv = MELVITRO.license.service, ol = MELVITRO.setting.chedoonline, bancu = MELVITRO.setting.dbonlineversion, up = MELVITRO.setting.kiemtraupload
        MELVITRO.license.lic = New MELVITRO.active("", cu.idmay, "7", cu.ngay.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), cu.sophong, cu.loaiquanly, 0, 0, 0, 0, 0, 0, 0, "", "", "")
        MELVITRO.license.service = True
        MELVITRO.setting.chedoonline = True
        MELVITRO.setting.dbonlineversion = ""
        Try
            Assert.True(MELVITRO.kiemtra_upload())
            Assert.True(MELVITRO.dbonline.kiemtraphienbanonline())
            For p = 3611 To 3620
                MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, ma_hd, makhoa, online) values (" & p & ", 'P" & p & "', 1, 0, @datetime, '', '', 0)", MELVITRO.frmMAIN.ngaygio)
            Next
            MELVITRO.phong.runonline = 1
            MELVITRO.phong.Update_online()
            Assert.Equal(10, CInt(dongonline("select count(*) from 7_phong where ma_phong between 3611 and 3620").Rows(0)(0)))
            ' Ten rooms change while the upload is off (no connection); then, online again, two
            ' quick changes each start an upload pass.
            MELVITRO.setting.kiemtraupload = False
            For p = 3611 To 3620
                MELVITRO.phong.settrangthai(1, p)
            Next
            MELVITRO.setting.kiemtraupload = True
            MELVITRO.phong.settrangthai(2, 3611)
            MELVITRO.phong.settrangthai(2, 3612)
            For i = 1 To 100
                If CInt(MELVITRO.db.filltb("select count(*) from phong where ma_phong between 3611 and 3620 and online <> 2").Rows(0)(0)) = 0 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Threading.Thread.Sleep(2000)
            ' The next change goes out with the next pass (run here, not on a thread of its own).
            MELVITRO.setting.kiemtraupload = False
            MELVITRO.phong.settrangthai(3, 3620)
            MELVITRO.phong.Update_online()
            Assert.Equal(3, CInt(dongonline("select trang_thai from 7_phong where ma_phong = 3620").Rows(0)(0)))
        Finally
            MELVITRO.license.lic = cu
            MELVITRO.license.service = dv
            MELVITRO.setting.chedoonline = ol
            MELVITRO.setting.dbonlineversion = bancu
            MELVITRO.setting.kiemtraupload = up
        End Try
    End Sub

    <Fact>
    Public Sub The_online_host_refuses_a_licence_lookup()
        Using c As New MySqlConnection(onlineconn)
            c.Open()
            Call New MySqlCommand("create table active like " & New MySqlConnectionStringBuilder(ProgramFixture.ConnStr).Database & ".active; insert into active (`key`, idonline) values ('K-ONE', 7)", c).ExecuteNonQuery()
        End Using
        Dim dt As New DataTable
        Assert.True(MELVITRO.dbonline.filltbonline(dt, "select * from khach_san where online = 7"))
        Assert.Null(New MELVITRO.active("K-ONE").key)
        Assert.False(New MELVITRO.active("K-ONE", "M1", "7", "", 0, "", 0, 0, 0, 0, 0, 0, 0, "", "", "").Update_key_active())
    End Sub

    <Fact>
    Public Sub An_OTA_booking_put_into_the_channel_arrives_as_a_booking_and_is_acknowledged()
        MELVITRO.db.runquery("insert into loai_phong values (31, 'Phòng OTA', '0,17,23,1,21,10,150,1,12,250,0,0,23,0,0,0,17,2,20@2,3,4,5,6,7@100,120,140,160,180,200@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@', 0, 0)")
        MELVITRO.db.runquery("insert into ota_loaiphong (maloaiphong, maloaiphongota) values ('31', 'R31')")
        MELVITRO.db.runquery("insert into ota_rateplan (maloaiphongota, rateplanid) values ('R31', 'RP31')")
        ' The channel account as frmota_setting saves it; no token yet.
        MELVITRO.setting.ota_user = "hotel"
        MELVITRO.setting.ota_pass = "secret"
        MELVITRO.setting.ota_hotelid = "H31"
        MELVITRO.setting.ota_hotelauthkey = "K31"
        MELVITRO.setting.ota_hansudung = Nothing
        Dim d = MELVITRO.frmMAIN.ngaygio.Date
        Dim sach = Path.Combine(thumuc, "ota", "bookings", "OTA-77.json")
        File.WriteAllText(sach, "{""NotificationType"": ""New"", ""BookingId"": ""OTA-77"", ""BookingDate"": ""D0 09:00:00"", ""CheckIn"": ""D1"", ""CheckOut"": ""D3"",
            ""BookingStatus"": ""Confirmed"", ""BookingSource"": {""Name"": ""Agoda""}, ""BookingExtras"": [{""Amount"": 0}], ""Amount"": 1000000, ""TaxFee"": 0,
            ""TaxFeeOnArrival"": 0, ""Discount"": 0, ""AdditionalComments"": """", ""PayAtHotel"": true,
            ""Guests"": {""Title"": ""Mr"", ""FirstName"": ""An"", ""LastName"": ""Tran"", ""Email"": ""an@mail.test"", ""Phone"": ""0900"", ""Address"": ""1 Le Loi"", ""City"": ""Hue"", ""State"": """", ""PostalCode"": """", ""Country"": ""VN""},
            ""Rooms"": [{""RoomId"": ""R31"", ""RatePlanId"": ""RP31"", ""Quantity"": 1, ""Amount"": 1000000, ""Adults"": 2, ""ExtraAdults"": 0, ""Children"": 0, ""ExtraChildren"": 0,
                ""RoomRate"": {""RatePerNights"": [{""Date"": ""D1"", ""Rate"": 500000}, {""Date"": ""D2"", ""Rate"": 500000}]}}]}".Replace("D0", d.ToString("yyyy-MM-dd")).Replace("D1", d.AddDays(1).ToString("yyyy-MM-dd")).Replace("D2", d.AddDays(2).ToString("yyyy-MM-dd")).Replace("D3", d.AddDays(3).ToString("yyyy-MM-dd")))

        Call New MELVITRO.hotellink().getbooking()
        Dim dp = MELVITRO.db.filltb("select ma_dat_phong, nguon, batdau from dat_phong where mabooking = 'OTA-77'")
        Assert.Equal(1, dp.Rows.Count)
        Assert.Equal("Agoda", dp.Rows(0)("nguon"))
        Assert.Equal(d.AddDays(1).AddHours(14), CDate(dp.Rows(0)("batdau")))
        Assert.Equal(2, MELVITRO.db.filltb("select ngay from ota_banggia where madatphong = " & dp.Rows(0)(0)).Rows.Count)
        ' The free rooms of the stay were pushed back and accepted, then the booking acknowledged.
        Assert.True(MELVITRO.db.filltb("select ngay from ota_booking where rateplanid = 'RP31'").Rows.Count > 0)
        Assert.False(File.Exists(sach))
    End Sub

    <Fact>
    Public Sub An_OTA_booking_without_extras_is_saved_and_moving_it_frees_its_old_nights_on_the_channel()
        MELVITRO.db.runquery("insert into loai_phong values (32, 'Phòng OTA 2', '0,17,23,1,21,10,150,1,12,250,0,0,23,0,0,0,17,2,20@2,3,4,5,6,7@100,120,140,160,180,200@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@', 0, 0)")
        MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai) values (3201, 'P3201', 32, 0), (3202, 'P3202', 32, 0)")
        MELVITRO.db.runquery("insert into ota_loaiphong (maloaiphong, maloaiphongota) values ('32', 'R32')")
        MELVITRO.db.runquery("insert into ota_rateplan (maloaiphongota, rateplanid) values ('R32', 'RP32')")
        MELVITRO.setting.ota_user = "hotel"
        MELVITRO.setting.ota_pass = "secret"
        MELVITRO.setting.ota_hotelid = "H32"
        MELVITRO.setting.ota_hotelauthkey = "K32"
        MELVITRO.setting.ota_hansudung = Nothing
        Dim d = MELVITRO.frmMAIN.ngaygio.Date
        Dim sach = Path.Combine(thumuc, "ota", "bookings", "OTA-78.json")
        ' One room of the two for the nights of D1 and D2, with no extras; then moved to D5.
        Dim dat = Function(loai As String, vao As Integer, ra As Integer) ("{""NotificationType"": """ & loai & """, ""BookingId"": ""OTA-78"", ""BookingDate"": ""D0 09:00:00"", ""CheckIn"": ""DV"", ""CheckOut"": ""DR"",
            ""BookingStatus"": ""Confirmed"", ""BookingSource"": {""Name"": ""Agoda""}, ""BookingExtras"": [], ""Amount"": 500000, ""TaxFee"": 0,
            ""TaxFeeOnArrival"": 0, ""Discount"": 0, ""AdditionalComments"": """", ""PayAtHotel"": true,
            ""Guests"": {""Title"": ""Ms"", ""FirstName"": ""Binh"", ""LastName"": ""Le"", ""Email"": ""binh@mail.test"", ""Phone"": ""0901"", ""Address"": ""2 Le Loi"", ""City"": ""Hue"", ""State"": """", ""PostalCode"": """", ""Country"": ""VN""},
            ""Rooms"": [{""RoomId"": ""R32"", ""RatePlanId"": ""RP32"", ""Quantity"": 1, ""Amount"": 500000, ""Adults"": 1, ""ExtraAdults"": 0, ""Children"": 0, ""ExtraChildren"": 0,
                ""RoomRate"": {""RatePerNights"": [{""Date"": ""DV"", ""Rate"": 250000}]}}]}").Replace("D0", d.ToString("yyyy-MM-dd")).Replace("DV", d.AddDays(vao).ToString("yyyy-MM-dd")).Replace("DR", d.AddDays(ra).ToString("yyyy-MM-dd"))
        Dim phongtrong = Function(ngay As Integer) CInt(MELVITRO.db.filltb("select phongtrong from ota_booking where rateplanid = 'RP32' and ngay = @datetime", d.AddDays(ngay)).Rows(0)(0))

        File.WriteAllText(sach, dat("New", 1, 3))
        Call New MELVITRO.hotellink().getbooking()
        Assert.Equal(1, MELVITRO.db.filltb("select ma_dat_phong from dat_phong where mabooking = 'OTA-78'").Rows.Count)
        Assert.False(File.Exists(sach))
        Assert.Equal({1, 1}, {phongtrong(1), phongtrong(2)})

        File.WriteAllText(sach, dat("Modified", 5, 6))
        Call New MELVITRO.hotellink().getbooking()
        Assert.False(File.Exists(sach))
        Assert.Equal(1, phongtrong(5))
        ' The nights it left are free again on the channel.
        Assert.Equal({2, 2}, {phongtrong(1), phongtrong(2)})
    End Sub

    <Fact>
    Public Sub A_check_in_notice_reaches_the_zalo_recipient_of_the_user_id()
        Dim cu = MELVITRO.setting.zalo_user_id
        Directory.CreateDirectory(Path.Combine(thumuc, "www", "zalo"))
        File.WriteAllText(Path.Combine(thumuc, "www", "zalo", "84900000001.txt"), "R-5551")
        MELVITRO.setting.zalo_user_id = "84900000001"
        Try
            ' Three notices in a row (a hang fails the test instead of blocking it).
            Assert.True(Task.Run(Sub()
                                     For i = 1 To 3
                                         MELVITRO.zalo.tbnhanphong("P10" & i, "Khach A", 50000, "TP" & i)
                                     Next
                                 End Sub).Wait(15000))
            Dim s = File.ReadAllText(Path.Combine(thumuc, "zalo.txt"))
            Assert.StartsWith("to R-5551" & vbLf, s)
            Assert.Contains("Khach A nhận P101", s)
            Assert.Contains("Mã TP: TP3", s)
        Finally
            MELVITRO.setting.zalo_user_id = cu
        End Try
    End Sub

    <Fact>
    Public Sub The_update_check_fetches_the_update_program_of_another_version_and_runs_again()
        ' The served update program (any assembly with a version will do) and its version.
        Dim app7 = Path.Combine(thumuc, "www", "app7")
        Directory.CreateDirectory(app7)
        Dim banmoi = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Raltavik.dll")
        File.Copy(banmoi, Path.Combine(app7, "update.exe"))
        File.WriteAllText(Path.Combine(app7, "updateversion.txt"), FileVersionInfo.GetVersionInfo(banmoi).FileVersion)
        Dim capnhat = Path.Combine(Windows.Forms.Application.StartupPath, "update.exe")
        File.Delete(capnhat)
        Try
            MELVITRO.updateonline.checkupdate()
            ' The download runs in the background; the file is locked while it is written.
            For i = 1 To 100
                Try
                    If File.ReadAllBytes(capnhat).SequenceEqual(File.ReadAllBytes(banmoi)) Then Exit For
                Catch ex As IOException
                End Try
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal(File.ReadAllBytes(banmoi), File.ReadAllBytes(capnhat))
            ' Checked again (the update button, the exit): the same version, no download; a hang fails.
            Assert.True(Task.Run(Sub()
                                     MELVITRO.updateonline.checkupdate()
                                     MELVITRO.updateonline.checkupdate()
                                 End Sub).Wait(15000))
        Finally
            File.Delete(capnhat)
        End Try
    End Sub

    <Fact>
    Public Sub The_time_comes_from_the_clock_of_the_time_host()
        Dim truoc = Now.AddSeconds(-1), t As Date
        ' Three times in a row, as the 5-minute timer asks (a hang fails the test instead of blocking it).
        Assert.True(Task.Run(Sub()
                                 For i = 1 To 3
                                     Assert.True(MELVITRO.Cac_ham_dung_chung.GetNISTDate(t))
                                 Next
                             End Sub).Wait(15000))
        Assert.InRange(t, truoc, Now)
    End Sub

    <Fact>
    Public Sub The_remote_ip_lookup_answers_the_callers_address()
        Assert.Equal("127.0.0.1", MELVITRO.dbonline.getIPremote())
    End Sub
End Class
