Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Faults met while the program ran: the booking form opened on a window with no booking in it, and
''' the check-in of a booked room, whose room tile refresh went through a late-bound call on the form
''' type (frmMAIN.update_item with an Object) and threw after the stay was written.
''' </summary>
<Collection("program")>
Public Class PolishTests
    Implements IClassFixture(Of ProgramFixture)

    Private Shared Sub dangnhap()
        MELVITRO.asset.taikhoan = New MELVITRO.nguoidung("admin")
        MELVITRO.asset.nhomtaikhoan = New MELVITRO.nhomnguoidung(MELVITRO.asset.taikhoan.manhomnguoidung)
    End Sub

    <Fact>
    Public Sub Booking_form_on_a_window_without_bookings_opens_with_saving_off()
        dangnhap()
        Dim loi As Exception = Nothing
        Dim batloi As ThreadExceptionEventHandler = Sub(o, ev) loi = ev.Exception
        AddHandler Application.ThreadException, batloi
        Try
            Using f As New MELVITRO.frmxepphong
                f.data = True
                f.dtp1.Value = Now.AddYears(3)
                f.dtp2.Value = Now.AddYears(3).AddHours(4)
                f.Show()
                Application.DoEvents()
                Assert.Null(loi)
                Assert.Equal(0, f.dgvdatphong.Rows.Count)
                Assert.False(f.btndatvaxepphong.Enabled)
            End Using
        Finally
            RemoveHandler Application.ThreadException, batloi
        End Try
    End Sub

    <Fact>
    Public Sub Booked_room_checked_in_from_the_booking_form_is_occupied_by_its_stay()
        dangnhap()
        MELVITRO.db.runquery("insert into loai_phong values (61, 'Phòng đôi', '100000;10000;0;0;0', 0, 0)")
        MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (61, '601', 61, 0, now(), 0, 0, '', 0, 0, 0, '', '')")
        MELVITRO.db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, timekiemtoan) values ('TPDAT61', 61, @datetime1, @datetime2, @datetime1)", Now.AddHours(1), Now.AddDays(1))
        Using f As New MELVITRO.frmdatphong
            f.dgvphong.Rows.Add(Nothing, 61, "601", Now.AddHours(1), Now.AddDays(1), "TPDAT61", "", "", 0)
            f.GetType().GetMethod("nhanphong", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {0})
        End Using
        Dim p As New MELVITRO.phong(61)
        Assert.Equal(1, p.trangthai)
        Assert.Equal("TPDAT61", p.mathuephong)
        Assert.Equal("Nhận đặt phòng", New MELVITRO.thuephong("TPDAT61").ghichu)
    End Sub

    Private Const chuoigiakhachsan As String = "0,17,23,1,21,10,150,1,12,250,0,0,23,0,0,0,17,2,20@2,3,4,5,6,7@100,120,140,160,180,200@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@"

    <Fact>
    Public Sub Booked_room_saved_with_a_one_day_contract_price_keeps_no_contract_total()
        dangnhap()
        MELVITRO.db.runquery("insert into loai_phong values (62, 'Phòng ba', '" & chuoigiakhachsan & "', 0, 0)")
        MELVITRO.db.runquery("insert ignore into khuvuc (makhuvuc, tenkhuvuc) values (62, 'Tầng 6')")
        MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (62, '602', 62, 0, now(), 0, 0, '', 62, 0, 0, '', '')")
        MELVITRO.db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, madatphong, timekiemtoan) values ('TPDAT62', 62, @datetime1, @datetime2, 6201, @datetime1)", Now.AddDays(3), Now.AddDays(5))
        Using f As New MELVITRO.frmdatphong
            f.txtmadatphong.Text = "6201"
            ' Contract price per day, 300000 a day, on the booked room's row (changed, so it is saved).
            f.ckbgiatheohd.Checked = True
            f.cbbchonhd.SelectedIndex = 0
            f.dgvphong.Rows.Add(Nothing, 62, "602", Now.AddDays(3), Now.AddDays(5), "TPDAT62", "0", 1, 300000)
            f.GetType().GetMethod("dgvphongdat", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
        End Using
        Dim t As New MELVITRO.thuephong("TPDAT62")
        Assert.Equal(7, t.hinhthuc)
        Assert.Equal(300000, CInt(MELVITRO.returngiangay(t.chuoigia)))
        Assert.Equal(0, t.giatrihopdong)
    End Sub

    <Fact>
    Public Sub Booking_without_contract_price_loaded_after_one_with_it_is_saved_without_it()
        dangnhap()
        MELVITRO.db.runquery("insert into loai_phong values (63, 'Phòng bốn', '" & chuoigiakhachsan & "', 0, 0)")
        MELVITRO.db.runquery("insert ignore into khuvuc (makhuvuc, tenkhuvuc) values (62, 'Tầng 6')")
        For Each ma In {63, 64}
            MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (" & ma & ", '" & (ma + 540) & "', 63, 0, now(), 0, 0, '', 62, 0, 0, '', '')")
        Next
        ' Booking 6301 has a contract price of 300000 a day; booking 6401 has none.
        MELVITRO.db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, madatphong, hinh_thuc, chuoigia, timekiemtoan) values ('TPDAT63', 63, @datetime1, @datetime2, 6301, 7, @str1, @datetime3)", {MELVITRO.returnchuoigia(chuoigiakhachsan, 300000)}, {Now.AddDays(3), Now.AddDays(5), Now.AddDays(3)})
        MELVITRO.db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, madatphong, timekiemtoan) values ('TPDAT64', 64, @datetime1, @datetime2, 6401, @datetime1)", Now.AddDays(3), Now.AddDays(5))
        Using f As New MELVITRO.frmdatphong
            Dim nap = f.GetType().GetMethod("loaddatphong", BindingFlags.Instance Or BindingFlags.NonPublic)
            f.txtmadatphong.Text = "6301"
            nap.Invoke(f, Nothing)
            Assert.True(f.ckbgiatheohd.Checked)
            f.txtmadatphong.Text = "6401"
            nap.Invoke(f, Nothing)
            ' The room's dates are edited, so its row is saved.
            f.dgvphong.Rows(0).Cells(7).Value = 1
            f.GetType().GetMethod("dgvphongdat", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
        End Using
        Dim t As New MELVITRO.thuephong("TPDAT64")
        Assert.Equal(0, t.hinhthuc)
        Assert.Equal("", t.chuoigia)
    End Sub

    <Fact>
    Public Sub Booking_holding_a_deleted_room_loaded_after_another_keeps_its_own_bed_types_when_saved()
        dangnhap()
        MELVITRO.db.runquery("insert into loai_phong values (363, 'Phong 363', '" & chuoigiakhachsan & "', 0, 0)")
        MELVITRO.db.runquery("insert into phong (ma_phong, ten_phong, ma_loai_phong, trang_thai, thoi_gian, cong, bo_mach, ma_hd, makhuvuc, makho, online, makhoa, ghichu) values (3631, '3631', 363, 0, now(), 0, 0, '', 0, 0, 0, '', '')")
        ' Booking 3631 holds room 3631 and asks for two double beds; booking 3632 held room 3639,
        ' since deleted, and asks for one twin bed.
        MELVITRO.db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, madatphong, timekiemtoan) values ('TPD3631', 3631, @datetime1, @datetime2, 3631, @datetime1)", Now.AddDays(3), Now.AddDays(5))
        MELVITRO.db.runquery("insert into thue_phong (hd_thue, ma_phong, nhan_phong, du_kien_tra, madatphong, timekiemtoan) values ('TPD3632', 3639, @datetime1, @datetime2, 3632, @datetime1)", Now.AddDays(6), Now.AddDays(8))
        MELVITRO.db.runquery("insert into kieugiuong (madatphong, soluong, loaiphong, kieu) values (3631, 2, 'Phong 363', 'Doi'), (3632, 1, 'Phong 363', 'Don')")
        Using f As New MELVITRO.frmdatphong
            f.GetType().GetField("run", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, True)
            Dim roi = f.GetType().GetMethod("txtmadatphong_Leave", BindingFlags.Instance Or BindingFlags.NonPublic)
            f.txtmadatphong.Text = "3631"
            roi.Invoke(f, {f.txtmadatphong, EventArgs.Empty})
            ' The user types the other booking's id and leaves the box, then saves.
            f.txtmadatphong.Text = "3632"
            roi.Invoke(f, {f.txtmadatphong, EventArgs.Empty})
            f.GetType().GetMethod("dgvphongdat", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
        End Using
        Dim giuong = MELVITRO.db.filltb("select soluong, kieu from kieugiuong where madatphong = 3632")
        Assert.Equal(1, giuong.Rows.Count)
        Assert.Equal("Don", giuong.Rows(0)("kieu").ToString)
        Assert.Equal(1, CInt(giuong.Rows(0)("soluong")))
    End Sub

    <Fact>
    Public Sub Booking_import_stopped_by_a_bad_service_date_tells_what_was_wrong()
        dangnhap()
        ' One booking row whose service line carries a date that does not exist (31/02).
        Dim tep = Path.Combine(Path.GetTempPath(), "38C_import.xlsx")
        Dim wb = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add()
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets(1)
        ws.Cells(4, 1).Value = "Khach 38C"
        ws.Cells(4, 2).Value = "2"
        ws.Cells(4, 4).Value = "Cong ty 38C"
        ws.Cells(4, 6).Value = Now.Date.AddDays(40)
        ws.Cells(4, 7).Value = Now.Date.AddDays(42)
        ws.Cells(4, 12).Value = "Giat ui (31/02/2031):1"
        wb.SaveAs(tep)
        Dim thongbao As New List(Of String)
        Using f As New MELVITRO.frmdatphong_grid, t As New Windows.Forms.Timer With {.Interval = 300}
            f.Show()
            ' The file dialog is first taken to the workbook's folder (the folder it opens in may be
            ' gone), then gets the workbook's path; each message is noted and answered.
            Dim trongthumuc = False
            AddHandler t.Tick, Sub()
                                   For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       Dim hop = m.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                       If m.Text = "Open" Then
                                           m.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = If(trongthumuc, tep, Path.GetDirectoryName(tep))
                                           trongthumuc = True
                                           m.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                       ElseIf hop IsNot Nothing Then
                                           thongbao.Add(CStr(hop.GetValue(m)))
                                           m.DialogResult = DialogResult.OK
                                       Else
                                           m.DialogResult = DialogResult.OK
                                       End If
                                   Next
                               End Sub
            t.Start()
            f.GetType().GetMethod("LabelX13_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f.LabelX13, EventArgs.Empty})
        End Using
        Assert.Equal(1, thongbao.Count)
        Assert.Contains("31/02/2031", thongbao(0))
    End Sub

    <Fact>
    Public Sub Rate_typed_into_the_empty_rate_box_is_saved_as_typed()
        Using f As New MELVITRO.frmquydoingoaite
            f.Show()
            f.cbmangoaite.Text = "USD"
            bamvago(f.txttygia, 5, "1")
            f.btnluu.PerformClick()
        End Using
        Assert.Equal(1.0, CDbl(MELVITRO.db.filltb("select tygia from hinhthucthanhtoan where mangoaite = 'USD'").Rows(0)(0)))
    End Sub

    ''' <summary>A click at x (pixels from the box's left, 5 down), then the keys of phim (WM_CHAR), as the box receives them.</summary>
    Private Shared Sub bamvago(o As TextBox, x As Integer, phim As String)
        Dim wp = GetType(TextBox).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim h = o.Handle
        For Each m In {Message.Create(h, &H201, New IntPtr(1), New IntPtr(&H50000 Or x)), Message.Create(h, &H202, IntPtr.Zero, New IntPtr(&H50000 Or x))}
            wp.Invoke(o, {m})
        Next
        For Each c In phim
            wp.Invoke(o, {Message.Create(h, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    <Fact>
    Public Sub Limit_typed_left_of_the_zero_in_frmCaiDat_is_saved_as_typed()
        dangnhap()
        Dim truoc = MELVITRO.setting.gioihaninhoadon
        Try
            Using f As New MELVITRO.frmCaiDat
                f.Show()
                bamvago(f.txtgioihaninhoadon, 5, "24")
                f.btnluu.PerformClick()
            End Using
            MELVITRO.setting.laythongtinnhanghi()
            Assert.Equal(24, MELVITRO.setting.gioihaninhoadon)
        Finally
            MELVITRO.setting.Update_value2(78, truoc.ToString())
            MELVITRO.setting.laythongtinnhanghi()
        End Try
    End Sub

    <Fact>
    Public Sub Digit_typed_after_a_click_at_the_right_end_of_a_one_digit_box_is_added()
        dangnhap()
        Dim truoc = MELVITRO.setting.timeupdatepanel
        Try
            Using f As New MELVITRO.frmCaiDat
                f.Show()
                ' a click on the right end of the text "1" (the box's client width less 2): there Mono's TextBox puts the caret at 2
                bamvago(f.txttimeupdatepanel, f.txttimeupdatepanel.ClientSize.Width - 2, "2")
                f.btnluu.PerformClick()
            End Using
            MELVITRO.setting.laythongtinnhanghi()
            Assert.Equal(12.0, MELVITRO.setting.timeupdatepanel)
        Finally
            MELVITRO.setting.Update_value2(81, truoc.ToString())
            MELVITRO.setting.laythongtinnhanghi()
        End Try
    End Sub
End Class
