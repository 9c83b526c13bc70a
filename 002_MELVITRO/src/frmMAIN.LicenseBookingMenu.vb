Option Compare Text

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro

Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Loads the licence in use after the settings: the trial licence while dangdungthu is set,
    ''' otherwise license.lic, and when that is missing or not for this machine, the key in key.txt
    ''' is asked again online. khoaphanmem then says whether the licence is blocked or out of date.
    ''' </summary>
    Sub checklicense()
        If license.dangdungthu = True Then
            license.lic = license.lic_dungthu()
            license.service = False
        ElseIf license.doclicense() = False Then
            If license.dockey() <> "" Then license.check_license_internet()
        End If
        license.khoaphanmem = license.isBlock()
    End Sub

    ''' <summary>
    ''' Runs on its own thread every five minutes (Timer5p). When the licence or the trial is out
    ''' of date by the program's clock, or blocked, the program ends.
    ''' </summary>
    Sub checkforuatdate()
        If license.isBlock(ngaygio) = True Then
            license.khoaphanmem = True
            Microsoft.VisualBasic.MsgBox(dich("Bản quyền phần mềm đã hết hạn. Vui lòng liên hệ nhà cung cấp để gia hạn"), MsgBoxStyle.Critical)
            End
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the tile of one room, given its id as a number or as text.
    ''' </summary>
    Sub update_item(ByVal maphong As Integer)
        For i As Integer = 0 To tabview.Tabs.Count - 1
            Dim tabnext As SuperTabItem = tabview.Tabs.Item(i)
            Dim panel As SuperTabControlPanel = tabnext.AttachedControl
            Dim metropanel As MetroTilePanel = panel.Controls.Find("MetroPanel", True).First
            For Each citem As MetroTileItem In metropanel.Items
                If citem.Name = maphong.ToString Then update_item_new(citem)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Called by the reload service (module server) when another copy changed the rooms.
    ''' </summary>
    Public Sub server_reload()
        If run = False Then Exit Sub
        update_panel_new()
        update_item_datphong()
    End Sub

    ''' <summary>
    ''' Repair. A free room (0) goes to repair (5) and back to free; with suaphongluu an occupied
    ''' room (1) or a room whose guest is out (4) gets the repair digit (51, 54) and loses it again.
    ''' The menu only offers it under rights 19 (start) and 20 (end).
    ''' </summary>
    Private Sub Menusuaphong_Click(sender As Object, e As EventArgs) Handles Menusuaphong.Click
        Dim p As New phong(selectItem.Name)
        Select Case p.trangthai
            Case 0
                If hw_on(p.bomach, p.cong) Then
                    p.trangthai = 5
                    p.thoigian = ngaygio
                    p.Update()
                    nhatky.Insert(asset.taikhoan.taikhoan, "Sửa phòng " & p.tenphong, ngaygio, p.maphong, "", p.trangthai)
                Else
                    Cac_ham_dung_chung.thongbao("Không thể kết nối phần cứng")
                End If
            Case 5
                If hw_off(p.bomach, p.cong) Then
                    p.trangthai = 0
                    p.thoigian = ngaygio
                    p.Update()
                    nhatky.Insert(asset.taikhoan.taikhoan, "Kết thúc sửa phòng " & p.tenphong, ngaygio, p.maphong, "", p.trangthai)
                Else
                    Cac_ham_dung_chung.thongbao("Không thể kết nối phần cứng")
                End If
            Case 1, 4
                If setting.suaphongluu Then
                    p.trangthai = 50 + p.trangthai
                    p.thoigian = ngaygio
                    p.Update()
                    nhatky.Insert(asset.taikhoan.taikhoan, "Sửa phòng lưu " & p.tenphong, ngaygio, p.maphong, p.mathuephong, p.trangthai)
                End If
            Case 51, 54
                p.trangthai = p.trangthai - 50
                p.thoigian = ngaygio
                p.Update()
                nhatky.Insert(asset.taikhoan.taikhoan, "Kết thúc sửa phòng lưu " & p.tenphong, ngaygio, p.maphong, p.mathuephong, p.trangthai)
        End Select
        p = Nothing
        Me.update_item(selectItem)
        GC.Collect()
    End Sub

    ''' <summary>
    ''' The first booking of a room still waiting (kq 0) in the window the tile shows (datphongsom
    ''' hours before now to datphongmuon hours after): hd_thue, madatphong, ma_phong, nhan_phong,
    ''' du_kien_tra. Nothing when the room has none.
    ''' </summary>
    Private Function laydatphong(ByVal maphong As Integer) As DataRow
        Dim tb As DataTable = db.filltb("select hd_thue, madatphong, ma_phong, nhan_phong, du_kien_tra from thue_phong where kq = 0 and madatphong <> 0 and nhan_phong >= @datetime1 and nhan_phong <= @datetime2 order by nhan_phong asc",
                                        ngaygio - New TimeSpan(0, setting.datphongsom, 0, 0, 0), ngaygio + New TimeSpan(0, setting.datphongmuon, 0, 0, 0))
        For Each r As DataRow In tb.Rows
            If strtoint(r(2).ToString) = maphong Then Return r
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Checks in the tile's booking, as the booking grid does: power on, the stay becomes kq 1 with
    ''' the booking's guest, the room becomes occupied, the deposit may move to the advance, and OTA
    ''' day prices become the stay's detail lines.
    ''' </summary>
    Private Sub menuNhanDatPhong_Click(sender As Object, e As EventArgs) Handles menuNhanDatPhong.Click
        Dim phg As New phong(selectItem.Name)
        Dim r As DataRow = laydatphong(phg.maphong)
        If r IsNot Nothing And phg.trangthai = 0 Then
            If MsgBox(dich("Bạn chắc chắn cho khách nhận đặt phòng") & " " & phg.tenphong & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Đồng ý")) = MsgBoxResult.Yes Then
                Dim mathuephong As String = r(0).ToString
                Dim madatphong As Integer = strtoint(r(1).ToString)
                Dim thue As New thuephong(mathuephong)
                Dim makh As Integer = thue.daily
                If hw_on(phg.bomach, phg.cong) Then
                    thue.nhanphong = ngaygio
                    thue.kq = 1
                    thue.daily = 0
                    If makh = 0 Then
                        Dim dt As DataTable = db.filltb("select makh from dat_phong where ma_dat_phong = @str", madatphong.ToString)
                        If dt.Rows.Count = 1 Then makh = strtoint(dt.Rows(0).Item(0).ToString)
                    End If
                    If makh <> 0 Then nhom_khach.Insert(mathuephong, makh)
                    thue.makhach = makh
                    thue.Update()
                    phg.trangthai = 1
                    phg.mathuephong = thue.mathuephong
                    phg.Update()
                    Dim tiendatphong As Integer = hoadontraphong.gettiendatphong(madatphong)
                    If tiendatphong > 0 Then
                        If MsgBox(thongbaochuoi("Số tiền đặt phòng '" & themdau(tiendatphong) & "' sẽ tự động chuyển vào tiền đặt trước $1. Bạn đồng ý không ?", phg.tenphong, "", "", ""), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Đồng ý")) = MsgBoxResult.Yes Then
                            hoadontraphong.Update(thue.mathuephong, madatphong)
                            nhatky.Insert(asset.taikhoan.taikhoan, "Tự động chuyển tiền cọc từ đặt phòng mã " & madatphong & " vào đặt trước " & phg.tenphong & " mã thuê " & thue.mathuephong, ngaygio, phg.maphong, thue.mathuephong, -1)
                        End If
                    End If
                    nhatky.Insert(asset.taikhoan.taikhoan, "Khách thuê " & phg.tenphong, ngaygio, phg.maphong, phg.mathuephong, phg.trangthai)
                    Dim dtgia As DataTable = db.filltb("select ngay, sotien, maloaiphong from ota_banggia where madatphong = @str order by ngay asc", madatphong.ToString)
                    Dim ngayketoan As Date
                    Dim cogia As Boolean = False
                    For k = 0 To dtgia.Rows.Count - 1
                        If strtoint(dtgia.Rows(k).Item(2).ToString) = phg.maloaiphong Then
                            ngayketoan = CDate(dtgia.Rows(k).Item(0)).Date + New TimeSpan(12, 0, 0)
                            chitietthuephong.Insert(ngayketoan, ngayketoan + New TimeSpan(1, 0, 0, 0), 0, 1, dtgia.Rows(k).Item(1), thue.mathuephong, thue.hinhthuc, phg.maphong, "")
                            cogia = True
                        End If
                    Next
                    If cogia Then
                        thue.timekiemtoan = ngayketoan
                        thue.chotkiemtoan = thue.hinhthuc
                        thue.Update_kiemtoan()
                    End If
                Else
                    thongbao("Không thể kết nối đến thiết bị")
                End If
            End If
        End If
        phg = Nothing
        Me.update_item_new(selectItem)
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Cancels the tile's booking: its stay still at kq 0 is deleted, the free rooms of its type
    ''' are queued for the OTA (Merge does nothing without the OTA licence) and the tile's booking
    ''' look is refreshed.
    ''' </summary>
    Private Sub menuHuyDatPhong_Click(sender As Object, e As EventArgs) Handles menuHuyDatPhong.Click
        Dim phg As New phong(selectItem.Name)
        Dim r As DataRow = laydatphong(phg.maphong)
        If r IsNot Nothing Then
            If MsgBox(dich("Bạn chắc chắn cho hủy đặt phòng") & " " & phg.tenphong & " (" & dich("Mã đặt phòng") & " " & r(1).ToString & ") ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Đồng ý")) = MsgBoxResult.Yes Then
                Dim s As New thuephong(r(0).ToString)
                If s.kq = 0 Then
                    thuephong.Delete(s.mathuephong)
                    nhatky.Insert(asset.taikhoan.taikhoan, "Hủy đặt phòng " & phg.tenphong & " mã đặt phòng " & s.madatphong, ngaygio, phg.maphong, s.mathuephong, -1)
                    ota_updatephongtrong.Merge(phg.maloaiphong, s.nhanphong.Date, s.traphong.Date)
                End If
                update_item_datphong(phg.maphong)
            End If
        End If
        phg = Nothing
        GC.Collect()
    End Sub
End Class
