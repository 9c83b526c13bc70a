Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports MELVITRO

''' <summary>
''' The start path at run time: the licence the program runs under (the trial when there is no
''' licence, no licence file from another machine), the repair of a room from its tile's menu
''' (Menusuaphong) and the booking that the tile's check-in and cancel menus act on.
''' </summary>
<Collection("program")>
Public Class StartPathTests
    Implements IClassFixture(Of ProgramFixture)
    Private Shared Sub Sql(ByVal text As String, ParamArray values() As Object)
        Using c As New MySqlConnection(ProgramFixture.ConnStr)
            c.Open()
            Dim cmd As New MySqlCommand(text, c)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A hotel room (theloai 0) of a new room type, in area 1, made with the program's classes.</summary>
    Private Shared Sub TaoPhong(ByVal maphong As Integer, ByVal trangthai As Integer, Optional ByVal mathuephong As String = "")
        If Not loaiphong.kiemtra(90) Then
            Dim lp As New loaiphong(90, 0, "Loai thu", "100000;10000;0;0;0")
            lp.Insert()
        End If
        Sql("insert ignore into khuvuc (makhuvuc, tenkhuvuc) values (1, @p0)", "Tang 1")
        Sql("delete from phong where ma_phong = @p0", maphong)
        Dim p As New phong(maphong, 90, trangthai, 0, 0, mathuephong, 1, 0, "P" & maphong, Now, "", "")
        p.Insert()
    End Sub

    Private Shared Function Goi(ByVal frm As frmMAIN, ByVal ten As String, ParamArray args() As Object) As Object
        Return GetType(frmMAIN).GetMethod(ten, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(frm, args)
    End Function

    ''' <summary>Logged in as frmLOGIN does it.</summary>
    Private Shared Sub DangNhap()
        asset.taikhoan = New nguoidung("admin")
        asset.nhomtaikhoan = New nhomnguoidung(asset.taikhoan.manhomnguoidung)
    End Sub

    ''' <summary>The main window with its tiles built as after login, and the tile of one room picked
    ''' as a right click on it does.</summary>
    Private Shared Function ManHinh(ByVal maphong As Integer) As frmMAIN
        DangNhap()
        Dim frm As New frmMAIN
        frm.checklicense()
        Goi(frm, "reset_panel")
        Dim tabview = CType(GetType(frmMAIN).GetProperty("tabview", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), DevComponents.DotNetBar.SuperTabControl)
        For Each tab As DevComponents.DotNetBar.SuperTabItem In tabview.Tabs
            Dim panel = CType(tab.AttachedControl.Controls.Find("MetroPanel", True).First, DevComponents.DotNetBar.Metro.MetroTilePanel)
            For Each it As DevComponents.DotNetBar.Metro.MetroTileItem In panel.Items
                If it.Name = maphong.ToString Then GetType(frmMAIN).GetField("selectItem", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(frm, it)
            Next
        Next
        Return frm
    End Function

    Private Shared Function TileTag(ByVal frm As frmMAIN) As Integer
        Return CInt(CType(GetType(frmMAIN).GetField("selectItem", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), DevComponents.DotNetBar.Metro.MetroTileItem).Tag)
    End Function

    <Fact>
    Public Sub Without_a_licence_the_program_runs_as_the_trial_from_its_start_date()
        Dim frm As New frmMAIN
        frm.checklicense()
        Assert.True(license.dangdungthu)
        Assert.Equal(setting.ngaydungthu.Date.AddDays(license.songaydungthu), license.lic.ngay.Date)
        Assert.Equal("1", license.lic.loaiquanly.Substring(license.quanlychinh, 1))
        Assert.Equal(0, license.lic.phancung)
        Assert.False(license.tichhopkhoatu())
        Assert.False(license.khoaphanmem)
        Assert.False(license.isBlock(Now))
        Assert.True(license.isBlock(license.lic.ngay.AddDays(1)))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub A_licence_file_of_another_machine_or_unreadable_is_not_taken()
        Dim duongdan As String = Path.Combine(Application.StartupPath, "license.lic")
        Dim truoc As active = license.lic
        Try
            File.WriteAllText(duongdan, New Raltavik.mahoa().MaHoa(Now.AddYears(1).ToString("dd/MM/yyyy") & ";0;0;MAYKHAC;50;0;0;0;1;0;1;0;1000000000;KEY1;MM;0;", 2129, 6667))
            Assert.False(license.doclicense())
            File.WriteAllText(duongdan, "khong phai ban quyen")
            Assert.False(license.doclicense())
            Assert.Same(truoc, license.lic)
        Finally
            File.Delete(duongdan)
        End Try
    End Sub

    <Fact>
    Public Sub Out_of_trial_without_a_key_the_licence_is_blocked()
        Dim truoc As Boolean = license.dangdungthu
        Dim lic As active = license.lic
        Try
            license.dangdungthu = False
            license.lic = New active("", license.idmay(), "0", Now.AddYears(1).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), 10, "1000000000", 0, 0, 0, 0, 0, 0, 0, "", "", "")
            Assert.True(license.isBlock(Now))
        Finally
            license.dangdungthu = truoc
            license.lic = lic
        End Try
    End Sub

    <Fact>
    Public Sub Repair_from_the_tile_menu_takes_a_free_room_to_repair_and_back()
        TaoPhong(901, 0)
        Dim frm = ManHinh(901)
        Goi(frm, "Menusuaphong_Click", Nothing, EventArgs.Empty)
        Assert.Equal(5, New phong(901).trangthai)
        Assert.Equal(5, TileTag(frm) \ 100)
        Assert.Equal(1, db.filltb("select id from nhatky where tac_dong = @str", "Sửa phòng P901").Rows.Count)
        Goi(frm, "Menusuaphong_Click", Nothing, EventArgs.Empty)
        Assert.Equal(0, New phong(901).trangthai)
        Assert.Equal(0, TileTag(frm) \ 100)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub Repair_of_an_occupied_room_needs_the_setting_and_keeps_the_stay()
        Dim truoc As Boolean = setting.suaphongluu
        DangNhap()
        Sql("delete from thue_phong where hd_thue = 'TPSUA'")
        Dim o As New thuephong("TPSUA", "", "", 0, 0, 902, 0, 0, 0, 0, 0, 0, Now.AddHours(-2), Now.AddDays(1), 0, 0, "", 0, 1, "", 0, 0, 0, 0, Now.AddHours(-2), 0, 0, "")
        o.Insert()
        TaoPhong(902, 1, "TPSUA")
        Dim frm = ManHinh(902)
        Try
            setting.suaphongluu = False
            Goi(frm, "Menusuaphong_Click", Nothing, EventArgs.Empty)
            Assert.Equal(1, New phong(902).trangthai)
            setting.suaphongluu = True
            Goi(frm, "Menusuaphong_Click", Nothing, EventArgs.Empty)
            Assert.Equal(51, New phong(902).trangthai)
            Assert.Equal("TPSUA", New phong(902).mathuephong)
            Goi(frm, "Menusuaphong_Click", Nothing, EventArgs.Empty)
            Assert.Equal(1, New phong(902).trangthai)
        Finally
            setting.suaphongluu = truoc
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Cleaning_a_dirty_room_after_a_short_stay_is_logged_as_a_quick_clean()
        Dim truoc As Boolean = setting.phanloaidonphong
        DangNhap()
        Sql("delete from thue_phong where hd_thue = 'TPDON'")
        Dim o As New thuephong("TPDON", "", "", 0, 0, 905, 1, 0, 0, 0, 0, 0, Now.AddHours(-3), Now.AddHours(-1), 0, 0, "", 0, 2, "", 0, 0, 0, 0, Now.AddHours(-3), 0, 0, "")
        o.Insert()
        TaoPhong(905, 6, "TPDON")
        Dim frm = ManHinh(905)
        Try
            setting.phanloaidonphong = True
            Goi(frm, "menuDonPhong_Click", Nothing, EventArgs.Empty)
            Assert.Equal(3, New phong(905).trangthai)
            Assert.Equal(1, db.filltb("select id from nhatky where tac_dong = @str", "Dọn phòng nhanh P905").Rows.Count)
        Finally
            setting.phanloaidonphong = truoc
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub The_tile_menus_check_in_or_cancel_only_a_waiting_booking_near_now()
        frmMAIN.ngaygio = Now
        TaoPhong(903, 0)
        Dim dat As String = "insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, kq, madatphong) values (@p0, @p1, @p2, @p3, @p4, @p5)"
        Sql("delete from thue_phong where hd_thue like 'TPDAT%'")
        Sql(dat, "TPDAT1", 903, Now.AddDays(3), Now.AddDays(4), 0, 71)
        Sql(dat, "TPDAT2", 903, Now.AddHours(-1), Now.AddDays(1), 1, 72)
        Sql(dat, "TPDAT3", 903, Now.AddHours(1), Now.AddDays(1), 0, 0)
        Dim frm As New frmMAIN
        Assert.Null(Goi(frm, "laydatphong", 903))
        Sql(dat, "TPDAT4", 903, Now.AddHours(2), Now.AddDays(1), 0, 73)
        Dim r = CType(Goi(frm, "laydatphong", 903), DataRow)
        Assert.Equal("TPDAT4", r(0).ToString)
        Assert.Equal(73, CInt(r(1)))
        Assert.Null(Goi(frm, "laydatphong", 904))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub A_lock_type_setting_does_not_show_the_card_lock_ribbon_without_the_licence()
        Dim truoc As Integer = setting.loaikhoatu
        DangNhap()
        Dim frm As New frmMAIN
        frm.checklicense()
        ' A shown parent, so that Visible reads the ribbon bar's own state.
        Dim host As New Form
        host.Controls.Add(frm.rbbkhoathetu)
        host.Show()
        Try
            setting.loaikhoatu = 3
            frm.phan_cap_quyen()
            Assert.False(frm.rbbkhoathetu.Visible)
        Finally
            setting.loaikhoatu = truoc
            host.Dispose()
            frm.Dispose()
        End Try
    End Sub
End Class
