Imports System.IO.Compression
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Key-card encoders (khoathetu and the twelve vendor classes over the encoder stand-in), the relay
''' board (hw_on/hw_off, frmsos, frmthietbiphu), the daily report mail and the backup. The card
''' calls, the relays and the upload sit behind the licence: each test sets, in the test itself,
''' the licence state the code reads, and puts the trial state back.
''' </summary>
<Collection("program")>
Public Class DevicesTests
    Implements IClassFixture(Of ProgramFixture)
    ' Lock code of the test rooms: building 01, floor 02, room 015, lock number 1.
    Private Const makhoa As String = "0102015;1"

    ''' <summary>An occupied room (status 1) with its stay, as a check-in leaves them.</summary>
    Private Shared Sub phongcokhach(maphong As Integer, mathuephong As String, nhan As Date, tra As Date)
        MELVITRO.db.runquery("delete from phong where ma_phong = " & maphong)
        MELVITRO.db.runquery("delete from thue_phong where hd_thue = @str1", {mathuephong})
        MELVITRO.db.runquery("delete from thetu where mathuephong = @str1", {mathuephong})
        MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, ma_hd, makhoa, cong, bo_mach) values (" & maphong & ", @str1, 1, 1, @str2, @str3, 2, 1)", {"P" & maphong, mathuephong, makhoa})
        MELVITRO.db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra) values (@str1, " & maphong & ", @datetime1, @datetime2)", {mathuephong}, {nhan, tra})
    End Sub

    ''' <summary>The licence state of a copy with card locks and relay boards (lic.khoatu, lic.phancung).</summary>
    Private Shared Function banquyenthietbi() As MELVITRO.active
        Dim cu = MELVITRO.license.lic
        MELVITRO.license.lic = New MELVITRO.active("", cu.idmay, "0", cu.ngay.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), cu.sophong, cu.loaiquanly, 0, 0, 0, 1, 0, 0, 1, "", "", "")
        Return cu
    End Function

    ' The administrator signed in, as after the login form (the forms read asset.taikhoan).
    Private Shared Sub dangnhap()
        MELVITRO.asset.taikhoan = New MELVITRO.nguoidung("admin")
    End Sub

    Private Shared Function thecuaphong(mathuephong As String) As DataTable
        Return MELVITRO.db.filltb("select mathe, makhoaphong, ngaybatdau, hansudung, xoa from thetu where mathuephong = '" & mathuephong & "'")
    End Function

    ' The card "on the encoder": the stand-in keeps it beside libcardlock.so.
    Private Shared ReadOnly filethe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cardlock.txt")

    ' The room written on the card on the encoder ("" for a blank card).
    Private Shared Function phongcuathe() As String
        Return If(File.ReadAllLines(filethe).Where(Function(l) l.StartsWith("room=")).Select(Function(l) l.Substring(5)).FirstOrDefault(), "")
    End Function

    <Fact>
    Public Sub Each_lock_type_writes_reads_and_erases_the_card_of_an_occupied_room()
        ' The trial has no card locks: frmCaiDat hides the lock tab.
        dangnhap()
        Assert.False(MELVITRO.license.tichhopkhoatu())
        Using cd As New MELVITRO.frmCaiDat
            cd.Show()
            Assert.False(cd.tabkhoatu.Visible)
        End Using
        Dim cu = banquyenthietbi()
        Dim loaicu = MELVITRO.setting.loaikhoatu
        Dim cd2 As New MELVITRO.frmCaiDat
        Try
            Assert.True(MELVITRO.license.tichhopkhoatu())
            cd2.Show()
            Assert.True(cd2.tabkhoatu.Visible)
            cd2.txtmakhoaks.Text = "123456"
            cd2.txtidkhoaks.Text = "1"
            Dim nhan As Date = MELVITRO.frmMAIN.ngaygio
            Dim tra As Date = nhan.Date.AddDays(2).AddHours(12)
            For loai As Integer = 1 To 13
                Dim mathuephong = "THE" & loai
                phongcokhach(900 + loai, mathuephong, nhan, tra)
                ' The lock type chosen and saved on frmCaiDat's lock tab (setting row 79).
                cd2.cbbloaikhoaks.SelectedIndex = loai
                goi(cd2, "luukhoaks")
                Assert.Equal(loai, MELVITRO.setting.loaikhoatu)
                Assert.Equal(loai.ToString, MELVITRO.db.filltb("select value1 from setting where id = 79").Rows(0)(0).ToString)

                Dim mathe As String = ""
                Assert.True(MELVITRO.khoathetu.ghithemoi(mathuephong, makhoa, tra, mathe), "write, lock type " & loai)
                Assert.NotEqual("", mathe)
                Dim phongtrenthe = phongcuathe()
                Assert.NotEqual("", phongtrenthe)
                Dim the = thecuaphong(mathuephong)
                Assert.Equal(1, the.Rows.Count)
                Assert.Equal(mathe, the.Rows(0)("mathe").ToString)
                Assert.Equal("0102015", the.Rows(0)("makhoaphong").ToString)
                Assert.Equal(tra, CDate(the.Rows(0)("hansudung")))

                Dim docduoc As String = ""
                Assert.True(MELVITRO.khoathetu.docthe(docduoc), "read, lock type " & loai)
                Assert.Equal(mathe, docduoc)
                Assert.Equal(900 + loai, MELVITRO.thetu.maphong(docduoc))

                Assert.True(MELVITRO.khoathetu.xoathe(), "erase, lock type " & loai)
                Assert.NotEqual(phongtrenthe, phongcuathe())
                MELVITRO.thetu.Update_xoathe(docduoc, mathuephong)
                Assert.Equal(0, MELVITRO.thetu.maphong(docduoc))
            Next
        Finally
            cd2.Dispose()
            MELVITRO.setting.loaikhoatu = loaicu
            MELVITRO.setting.Update_value1(79, loaicu)
            MELVITRO.license.lic = cu
        End Try
    End Sub

    <Fact>
    Public Sub A_shorter_hotel_lock_code_saved_to_makhoaks_txt_replaces_the_longer_one()
        Dim tep = Path.Combine(Application.StartupPath, "makhoaks.txt")
        File.WriteAllText(tep, "123456" & Environment.NewLine)
        dangnhap()
        Dim cu = banquyenthietbi()
        Dim loaicu = MELVITRO.setting.loaikhoatu, macu = MELVITRO.setting.makhoaks
        Dim cd As New MELVITRO.frmCaiDat
        Try
            cd.Show()
            cd.cbbloaikhoaks.SelectedIndex = 1
            cd.txtmakhoaks.Text = "12"
            goi(cd, "luukhoaks")
            Assert.Equal({"12"}, File.ReadAllLines(tep))
        Finally
            cd.Dispose()
            File.Delete(tep)
            MELVITRO.setting.loaikhoatu = loaicu
            MELVITRO.setting.makhoaks = macu
            MELVITRO.setting.Update_value1(79, loaicu)
            MELVITRO.license.lic = cu
        End Try
    End Sub

    <Fact>
    Public Sub Checkout_erases_the_card_of_its_stay_and_refuses_another_rooms_card()
        Dim cu = banquyenthietbi()
        Dim loaicu = MELVITRO.setting.loaikhoatu
        Try
            MELVITRO.setting.loaikhoatu = 3
            MELVITRO.setting.makhoaks = "5"
            Dim nhan As Date = MELVITRO.frmMAIN.ngaygio
            phongcokhach(931, "TRA1", nhan, nhan.AddDays(1))
            phongcokhach(932, "TRA2", nhan, nhan.AddDays(1))
            Dim thekhac As String = ""
            Assert.True(MELVITRO.khoathetu.ghithemoi("TRA2", makhoa, nhan.AddDays(1), thekhac))
            Threading.Thread.Sleep(1100)
            Dim mathe As String = ""
            Assert.True(MELVITRO.khoathetu.ghithemoi("TRA1", makhoa, nhan.AddDays(1), mathe))

            ' frmMAIN's "read card" opens the checkout of the room the card belongs to.
            Dim doc As String = ""
            Assert.True(MELVITRO.khoathetu.docthe(doc))
            Assert.Equal(931, MELVITRO.thetu.maphong(doc))

            ' frmtraphong's card step: the card read must be one of this stay's cards still in use.
            Assert.Equal(1, MELVITRO.thetu.kiemtra_tongsothe_condung("TRA1"))
            Assert.False(MELVITRO.thetu.kiemtra_thecuaphong(doc, "TRA2"))
            Assert.True(MELVITRO.thetu.kiemtra_thecuaphong(doc, "TRA1"))
            Assert.True(MELVITRO.khoathetu.xoathe())
            MELVITRO.thetu.Update_xoathe(doc, "TRA1")
            Assert.Equal(0, MELVITRO.thetu.kiemtra_tongsothe_condung("TRA1"))
            Assert.Equal(1, MELVITRO.thetu.kiemtra_tongsothe_condung("TRA2"))
            ' An erased card opens no room.
            Assert.Equal(0, MELVITRO.thetu.maphong(doc))
        Finally
            MELVITRO.setting.loaikhoatu = loaicu
            MELVITRO.license.lic = cu
        End Try
    End Sub

    Private Shared Function trangthairelay() As String
        Return File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "relay.txt"))
    End Function

    Private Shared Sub goi(f As Form, ten As String, ParamArray thamso() As Object)
        f.GetType().GetMethod(ten, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, thamso)
    End Sub

    <Fact>
    Public Sub Relays_switch_through_hw_on_hw_off_frmsos_and_frmthietbiphu()
        ' The trial has no relay board: hw_on/hw_off answer True and send nothing.
        Assert.True(MELVITRO.Cac_ham_dung_chung.hw_on("7", "7"))
        Dim cu = banquyenthietbi()
        Try
            Assert.True(MELVITRO.Cac_ham_dung_chung.hw_on("7", "7"))
            Assert.Contains("7.7.0=1", trangthairelay())
            Assert.True(MELVITRO.Cac_ham_dung_chung.hw_off("7", "7"))
            Assert.Contains("7.7.0=0", trangthairelay())

            ' frmsos switches the power of every room with a board and a port (room 941: board 1, port 2).
            dangnhap()
            phongcokhach(941, "SOS1", MELVITRO.frmMAIN.ngaygio, MELVITRO.frmMAIN.ngaygio.AddDays(1))
            Using f As New MELVITRO.frmsos
                f.Show()
                    f.btnbatdien.PerformClick()
                Assert.Contains("P941 2 OK", f.txtthongbao.Text)
                Assert.Contains("1.2.0=1", trangthairelay())
                f.btntatdien.PerformClick()
                Assert.Contains("P941 2 OK", f.txtthongbao.Text)
                Assert.Contains("1.2.0=0", trangthairelay())
            End Using

            ' frmthietbiphu switches a room's extra device (channel 3) and keeps its state.
            MELVITRO.db.runquery("delete from congtacphu where maphong = 941")
            MELVITRO.db.runquery("insert into congtacphu (maphong, kenh, trangthai, ten) values (941, 3, 0, @str1)", {"Đèn"})
            Using f As New MELVITRO.frmthietbiphu
                f.Show()
                Dim hang = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 941).Index
                f.dgv.CurrentCell = f.dgv.Rows(hang).Cells(7)
                goi(f, "dgv_CellClick", f.dgv, New DataGridViewCellEventArgs(7, hang))
                Assert.Contains("1.2.3=1", trangthairelay())
                Assert.Equal("1", MELVITRO.db.filltb("select trangthai from congtacphu where maphong = 941").Rows(0)(0).ToString)
                goi(f, "dgv_CellClick", f.dgv, New DataGridViewCellEventArgs(7, hang))
                Assert.Contains("1.2.3=0", trangthairelay())
                Assert.Equal("0", MELVITRO.db.filltb("select trangthai from congtacphu where maphong = 941").Rows(0)(0).ToString)
            End Using
        Finally
            MELVITRO.license.lic = cu
        End Try
    End Sub

    <Fact>
    Public Sub Send_now_writes_the_daily_report_mail_with_its_reports_to_the_outbox()
        Dim outbox = Path.Combine(Application.StartupPath, "outbox")
        Dim truoc = If(Directory.Exists(outbox), Directory.GetFiles(outbox, "*.eml").Length, 0)
        Using f As New MELVITRO.frmthietlap_Mail
            f.Show()
            f.cbbchonmail.SelectedIndex = 1
            f.dgvmailnhan.Rows(0).Cells(0).Value = "owner@mail.example"
            f.ckmailngay.Checked = True
            f.dtpmailngay.Text = "07:00"
            f.ckmailtuan.Checked = False
            f.ckmailthang.Checked = False
            goi(f, "ButtonItem1_Click", f, EventArgs.Empty)
        End Using
        Dim moi = Directory.GetFiles(outbox, "*.eml").OrderBy(Function(x) File.GetLastWriteTime(x)).ToList
        Assert.Equal(truoc + 1, moi.Count)
        Dim thu = MimeKit.MimeMessage.Load(moi.Last)
        Assert.Equal(MELVITRO.setting.mailgui, thu.From.Mailboxes.First.Address)
        Assert.Equal("owner@mail.example", thu.To.Mailboxes.First.Address)
        Assert.Contains("Báo cáo tổng hợp theo ngày", thu.Subject)
        Dim tep = thu.Attachments.Select(Function(a) a.ContentDisposition.FileName).ToList
        Assert.Contains(tep, Function(t) t.StartsWith("baocaodoanhthu"))
        Assert.Contains("baocaokho.xls", tep)
        Assert.Contains(tep, Function(t) t.StartsWith("baocaothuchi"))
        ' The report of this cut-off is marked sent.
        Assert.Equal(MELVITRO.frmMAIN.ngaygio, MELVITRO.setting.mailngay_gui)
    End Sub

    <Fact>
    Public Sub Backup_dumps_the_database_and_the_drive_keeps_the_newest_50()
        ' The program's folder holds mysqldump (start.sh links it there).
        Dim mysqldump = New String() {"/usr/bin/mysqldump", "/usr/bin/mariadb-dump"}.First(Function(x) File.Exists(x))
        For Each ten In {"mysqldump", "mysqldump.exe"}
            Dim dich = Path.Combine(Application.StartupPath, ten)
            If Not File.Exists(dich) Then File.Copy(mysqldump, dich)
        Next
        ' A licence with the backup service and an online id (the trial backs up without uploading).
        Dim cu = MELVITRO.license.lic
        Dim dungthu = MELVITRO.license.dangdungthu
        Dim service = MELVITRO.license.service
        Try
            MELVITRO.license.dangdungthu = False
            MELVITRO.license.service = True
            MELVITRO.license.lic = New MELVITRO.active("K", cu.idmay, "77", cu.ngay.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), cu.sophong, cu.loaiquanly, 0, 0, 0, 0, 0, 0, 0, "", "", "")
            Dim drive = Path.Combine(Application.StartupPath, "gdrive", "77")
            Directory.CreateDirectory(drive)
            For Each cuhon In Directory.GetFiles(drive, "*.bak")
                File.Delete(cuhon)
            Next
            For i = 1 To 52
                Dim cuhon = Path.Combine(drive, "cu" & i.ToString("00") & ".bak")
                File.WriteAllText(cuhon, "")
                File.SetLastWriteTime(cuhon, Now.AddDays(-i))
            Next

            Dim bak As String = MELVITRO.backup.backupandupload()
            Assert.NotEqual("", bak)
            Using g As New GZipStream(File.OpenRead(bak), CompressionMode.Decompress), r As New StreamReader(g)
                Dim dump = r.ReadToEnd()
                Assert.Contains("CREATE TABLE `phong`", dump)
                Assert.Contains("INSERT INTO `setting`", dump)
            End Using
            Dim giu = Directory.GetFiles(drive, "*.bak").Select(Function(x) Path.GetFileName(x)).ToList
            Assert.Equal(50, giu.Count)
            Assert.Contains(Path.GetFileName(bak.Replace("\"c, "/"c)), giu)
            Assert.DoesNotContain("cu50.bak", giu)
            Assert.Contains("cu49.bak", giu)
        Finally
            MELVITRO.license.lic = cu
            MELVITRO.license.dangdungthu = dungthu
            MELVITRO.license.service = service
        End Try
    End Sub

    <Fact>
    Public Sub Backup_archive_of_a_folder_of_two_files_keeps_both_files()
        Dim thumuc = Path.Combine(Path.GetTempPath(), "38D-nen")
        If Directory.Exists(thumuc) Then Directory.Delete(thumuc, True)
        Directory.CreateDirectory(thumuc)
        File.WriteAllText(Path.Combine(thumuc, "a.mys"), "first dump line")
        File.WriteAllText(Path.Combine(thumuc, "b.mys"), "second dump line")
        Dim bak = thumuc & ".bak"
        Try
            MELVITRO.winzip.Compress(thumuc, bak)
            Using g As New GZipStream(File.OpenRead(bak), CompressionMode.Decompress), r As New StreamReader(g)
                Dim noidung = r.ReadToEnd()
                Assert.Contains("first dump line", noidung)
                Assert.Contains("second dump line", noidung)
            End Using
        Finally
            Directory.Delete(thumuc, True)
            File.Delete(bak)
        End Try
    End Sub
End Class
