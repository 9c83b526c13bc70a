' Handles the room-tile menu and mouse actions on the main form, plus process and shutdown
' handling. Every tile action reads the clicked tile from the shared selectItem field, builds a
' fresh room record from selectItem.Name, and acts on the record's trangthai value. Depending on
' that value it opens a modal dialog, switches relay hardware through hw_on or hw_off, saves a new
' trangthai, or writes an nhatky log entry. Afterwards it calls update_item so the tile is redrawn
' from the database. selectItem must be set by the mouse handlers before any menu handler runs,
' and item_doubleclick relies on this when it calls the menu handlers directly.
Option Compare Text
Imports System.Math
Imports System.Threading.Thread
Imports System.Windows.Forms.ToolBarButton
Imports System.Windows.Forms.Application
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar.Rendering

Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Opens the check-in or check-out dialog for the selected tile. The dialog is chosen by the
    ''' room type's theloai category and by whether trangthai is 0 or 1. Any other trangthai opens
    ''' nothing and only refreshes the tile.
    ''' </summary>
    Private Sub MenuThuePhong_Click(sender As Object, e As System.EventArgs) Handles MenuThuePhong.Click
        Dim ttp As New ttphong(selectItem.Name)
        ' With DBtype 1, the tile's stored state (Tag \ 100) is compared with the freshly loaded
        ' trangthai. For example, Tag 112 gives 1, so a room that has since become 0 is reported
        ' as changed, redrawn from ttp, and left alone.
        If DBtype = 1 Then
            If ttp.p.trangthai <> (selectItem.Tag \ 100) Then
                Cac_ham_dung_chung.thongbao("Phòng đã thay đổi trạng thái")
                Me.update_item(selectItem, ttp)
                ttp = Nothing
                Exit Sub
            End If
        End If

        ' Only the last digit of theloai picks the branch, so 14 Mod 10 = 4 lands in Case 4 just
        ' like 4 does, and 13 lands in Case 3.
        Select Case ttp.lp.theloai Mod 10
            Case 4 '1 nhà hàng/quán cafe'
                If ttp.p.trangthai = 0 Then
                    ' When poscafe is set, the same frmcafenhanh screen serves both opening
                    ' (trangthai 0) and closing (trangthai 1). Otherwise each uses its own dialog.
                    If poscafe Then
                        Dim frmcafenhanh As New frmcafenhanh
                        frmcafenhanh.p = ttp.p
                        frmcafenhanh.lp = ttp.lp
                        frmcafenhanh.ShowDialog()
                        frmcafenhanh.Dispose()
                    Else
                        Dim f3 As New frmnhanbancafe
                        f3.p = ttp.p
                        f3.lp = ttp.lp
                        f3.ShowDialog()
                        f3.Dispose()


                    End If
                ElseIf ttp.p.trangthai = 1 Then
                    If poscafe Then
                        ' Timerxinchao is switched off before every checkout dialog in this method
                        ' and is not switched back on here.
                        Timerxinchao.Enabled = False
                        Dim frmcafenhanh As New frmcafenhanh
                        frmcafenhanh.p = ttp.p
                        frmcafenhanh.lp = ttp.lp
                        frmcafenhanh.ShowDialog()
                        frmcafenhanh.Dispose()
                    Else

                        Timerxinchao.Enabled = False
                        Dim ca As New frmtrabancafe
                        ca.phong = ttp.p
                        ca.lp = ttp.lp
                        ca.ShowDialog()
                        ca.Dispose()
                    End If
                End If
            Case 3 '1 nhà hàng/quán cafe'
                If ttp.p.trangthai = 0 Then
                    ' Mirrors Case 4, but the posnhahang flag decides whether frmcafenhanh or the
                    ' separate open/close dialogs are used.
                    If posnhahang Then
                        Dim frmcafenhanh As New frmcafenhanh
                        frmcafenhanh.p = ttp.p
                        frmcafenhanh.lp = ttp.lp
                        frmcafenhanh.ShowDialog()
                        frmcafenhanh.Dispose()
                    Else
                        Dim f3 As New frmnhanbancafe
                        f3.p = ttp.p
                        f3.lp = ttp.lp
                        f3.ShowDialog()
                        f3.Dispose()


                    End If
                ElseIf ttp.p.trangthai = 1 Then
                    If posnhahang Then
                        Timerxinchao.Enabled = False
                        Dim frmcafenhanh As New frmcafenhanh
                        frmcafenhanh.p = ttp.p
                        frmcafenhanh.lp = ttp.lp
                        frmcafenhanh.ShowDialog()
                        frmcafenhanh.Dispose()
                    Else

                        Timerxinchao.Enabled = False
                        Dim ca As New frmtrabancafe
                        ca.phong = ttp.p
                        ca.lp = ttp.lp
                        ca.ShowDialog()
                        ca.Dispose()
                    End If
                End If
            ' Every category other than last digit 3 or 4 is treated as a rental room:
            ' frmthuephong when trangthai is 0, frmtraphong when it is 1.
            Case Else
                If ttp.p.trangthai = 0 Then
                    Dim frmthuephong As New frmthuephong
                    frmthuephong.ttp = ttp
                    frmthuephong.ShowDialog()
                    frmthuephong.Dispose()
                ElseIf ttp.p.trangthai = 1 Then
                    Timerxinchao.Enabled = False
                    Dim ttnk As New frmtraphong
                    ttnk.phong = ttp.p
                    ttnk.lp = ttp.lp
                    ttnk.ShowDialog()
                    ttnk.Dispose()
                End If
        End Select
        ' Runs only after the modal dialog has closed, so the tile is redrawn with whatever the
        ' dialog saved.
        ttp = Nothing
        Me.update_item(selectItem)
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Reopens the rental details for an occupied room. It acts only when trangthai is 1 or 4;
    ''' other values just refresh the tile.
    ''' </summary>
    Private Sub mnuThongtin_thuePhong_Click(sender As Object, e As EventArgs) Handles menuThongtin_thuePhong.Click
        Dim ttp As New ttphong(selectItem.Name)
        If DBtype = 1 Then
            If ttp.p.trangthai <> (selectItem.Tag \ 100) Then
                Cac_ham_dung_chung.thongbao("Phòng đã thay đổi trạng thái")
                Me.update_item(selectItem, ttp)
                ttp = Nothing
                Exit Sub
            End If
        End If
        Application.DoEvents()
        ' Here theloai is matched against exact values (4 or 14, 3 or 13) instead of Mod 10, so a
        ' value such as 24 falls to Case Else and opens frmthuephong.
        Select Case ttp.lp.theloai
            Case 4, 14 'ca fe nhanh
                If ttp.p.trangthai = 1 Or ttp.p.trangthai = 4 Then
                    Dim f3 As New frmnhanbancafe
                    f3.p = ttp.p
                    f3.lp = ttp.lp
                    f3.ShowDialog()
                    f3.Dispose()
                End If
            Case 3, 13 'ca fe nhanh
                If ttp.p.trangthai = 1 Or ttp.p.trangthai = 4 Then
                    Dim f3 As New frmnhanbancafe
                    f3.p = ttp.p
                    f3.lp = ttp.lp
                    f3.ShowDialog()
                    f3.Dispose()
                End If
            Case Else
                If ttp.p.trangthai = 1 Or ttp.p.trangthai = 4 Then
                    Dim frmthuephong As New frmthuephong
                    frmthuephong.ttp = ttp
                    frmthuephong.ShowDialog()
                    frmthuephong.Dispose()
                End If
        End Select
        ttp = Nothing
        Me.update_item(selectItem)
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Steps a room through its cleaning states. The current trangthai fixes the next one: 0 or 6
    ''' goes to 3, and 3 goes to 0. For rooms still rented, 1 goes to 61, then 31, then back to 1,
    ''' and 4 goes to 64, then 34, then back to 4. Hardware moves happen only on the 0/6→3, 3→0,
    ''' 64→34 and 34→4 steps.
    ''' </summary>
    Private Sub menuDonPhong_Click(sender As Object, e As System.EventArgs) Handles menuDonPhong.Click
        Dim p As New phong(selectItem.Name)
        ' Limits how often a free room may be cleaned. A limit of zero or less turns the check
        ' off.
        If p.trangthai = 0 And solandonphongsachtoida > 0 Then
            ' Finds the newest log id with tinhtrang 6 for this room, then counts the tinhtrang 3
            ' entries logged after it.
            Dim tb As DataTable = filltb("select max(id) from nhatky where maphong = " & p.maphong & " and tinhtrang = 6")
            If tb.Rows.Count > 0 Then
                Dim index As Integer = strtoint(tb.Rows(0).Item(0).ToString)
                tb = filltb("select id from nhatky where maphong = " & p.maphong & " and tinhtrang = 3 and id > " & index)
                ' The block needs limit + 1 entries. With solandonphongsachtoida = 2, two later
                ' cleanings still pass, and the third entry stops the request.
                If tb.Rows.Count >= (solandonphongsachtoida + 1) Then
                    MsgBox("Bạn đã dọn quá số lần quy định ( " & solandonphongsachtoida & " lần ). Vui lòng thử lại sau")

                    Me.update_item(selectItem)
                    p = Nothing
                    GC.Collect()
                    Exit Sub
                End If
            End If
        End If
        If p.trangthai = 6 Or p.trangthai = 0 Then
            ' When boquadonphong is set, no relay is switched. A room in 6 goes straight back to
            ' 0, and a room in 0 is left unchanged.
            If boquadonphong = False Then
                ' The state is saved only if the relay call succeeds. On failure the room keeps
                ' its old trangthai and only a message is shown.
                If hw_on(p.bomach, p.cong) Then
                    ' The prior state is kept because the quick/overnight split below applies only
                    ' to a room that was in 6 and still has a mathuephong.
                    Dim trangthaicu As Integer = p.trangthai
                    p.trangthai = 3
                    p.thoigian = ngaygio
                    p.Update()
                    If phanloaidonphong And p.mathuephong.ToString.Trim <> "" And trangthaicu = 6 Then
                        Dim tp As New thuephong(p.mathuephong)
                        ' thuephong hinhthuc 1 picks the first log wording; every other hinhthuc
                        ' picks the second.
                        If tp.hinhthuc = 1 Then
                            nhatky.Insert(asset.taikhoan.taikhoan, "Dọn phòng nhanh " & p.tenphong, ngaygio, p.maphong, "", p.trangthai)
                        Else
                            nhatky.Insert(asset.taikhoan.taikhoan, "Dọn phòng đêm " & p.tenphong, ngaygio, p.maphong, "", p.trangthai)
                        End If
                    Else
                        nhatky.Insert(asset.taikhoan.taikhoan, "Dọn phòng " & p.tenphong, ngaygio, p.maphong, "", p.trangthai)
                    End If
                    ' Unless tathengiodonphong is set, a delayed relay reset is armed using
                    ' timerdonphong for the room's board and port.
                    If tathengiodonphong = False Then
                        HW.ResetDelayRelay(p.bomach, p.cong, timerdonphong)
                    End If
                    zalo.tbdonphong(p.tenphong)
                Else
                    Cac_ham_dung_chung.thongbao("Không thể kết nối phần cứng")
                End If
            Else
                If p.trangthai = 6 Then
                    p.trangthai = 0
                    p.thoigian = ngaygio
                    p.Update()
                    nhatky.Insert(asset.taikhoan.taikhoan, "Dọn xong phòng " & p.tenphong, ngaygio, p.maphong, "", p.trangthai)
                    zalo.tbktdonphong(p.tenphong)
                End If
            End If
        ElseIf p.trangthai = 3 Then
            ' Ending a cleaning needs the relay switched off first. Otherwise trangthai stays 3.
            If hw_off(p.bomach, p.cong) Then
                p.trangthai = 0
                p.thoigian = ngaygio
                p.Update()
                nhatky.Insert(asset.taikhoan.taikhoan, "Kết thúc dọn " & p.tenphong, ngaygio, p.maphong, "", p.trangthai)
                zalo.tbktdonphong(p.tenphong)
            Else
                Cac_ham_dung_chung.thongbao("Không thể kết nối phần cứng")
            End If
        ElseIf p.trangthai = 1 Then '-> dọn lưu
            ' Without baobanphongluu the room keeps state 1, and the log gets -1 in place of a new
            ' state.
            If baobanphongluu Then
                p.thoigian = ngaygio
                p.trangthai = 61
                p.Update()
                nhatky.Insert(asset.taikhoan.taikhoan, "Báo bẩn dọn phòng lưu " & p.tenphong, ngaygio, p.maphong, p.mathuephong, p.trangthai)
            Else
                nhatky.Insert(asset.taikhoan.taikhoan, "Dọn phòng lưu " & p.tenphong, ngaygio, p.maphong, p.mathuephong, -1)
            End If

        ElseIf p.trangthai = 61 Then
            ' No hardware call is made on the 61→31 or 31→1 steps.
            p.thoigian = ngaygio
            p.trangthai = 31
            p.Update()
            nhatky.Insert(asset.taikhoan.taikhoan, "Dọn phòng lưu " & p.tenphong, ngaygio, p.maphong, p.mathuephong, p.trangthai)
        ElseIf p.trangthai = 31 Then
            p.thoigian = ngaygio
            p.trangthai = 1
            p.Update()
            nhatky.Insert(asset.taikhoan.taikhoan, "Kết thúc dọn phòng lưu " & p.tenphong, ngaygio, p.maphong, p.mathuephong, p.trangthai)
        ElseIf p.trangthai = 4 Then
            ' Same rule as for state 1: without baobanphongluu only a log entry with -1 is
            ' written.
            If baobanphongluu = True Then
                p.thoigian = ngaygio
                p.trangthai = 64
                p.Update()
                nhatky.Insert(asset.taikhoan.taikhoan, "Báo bẩn dọn phòng lưu ( khách ra ngoài ) " & p.tenphong, ngaygio, p.maphong, p.mathuephong, p.trangthai)
            Else
                nhatky.Insert(asset.taikhoan.taikhoan, "Dọn phòng lưu  ( khách ra ngoài ) " & p.tenphong, ngaygio, p.maphong, p.mathuephong, -1)
            End If

        ElseIf p.trangthai = 64 Then
            ' Unlike the 61 branch, starting the clean from 64 switches the relay on, and the
            ' state changes only if that succeeds.
            If hw_on(p.bomach, p.cong) Then
                p.thoigian = ngaygio
                p.trangthai = 34
                p.Update()
                nhatky.Insert(asset.taikhoan.taikhoan, "Dọn phòng lưu  ( khách ra ngoài ) " & p.tenphong, ngaygio, p.maphong, p.mathuephong, p.trangthai)
            Else
                Cac_ham_dung_chung.thongbao("Không thể kết nối phần cứng")
            End If
        ElseIf p.trangthai = 34 Then
            If hw_off(p.bomach, p.cong) Then
                p.thoigian = ngaygio
                p.trangthai = 4
                p.Update()
                nhatky.Insert(asset.taikhoan.taikhoan, "Kết thúc dọn phòng lưu " & p.tenphong, ngaygio, p.maphong, p.mathuephong, p.trangthai)
            Else
                Cac_ham_dung_chung.thongbao("Không thể kết nối phần cứng")
            End If
        End If

        ' Refreshes the tile on every path, including unmatched states where nothing changed.
        Me.update_item(selectItem)
        p = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Opens the room-change dialog, but only for a room whose trangthai is 1.
    ''' </summary>
    Private Sub MenuDoiPhong_Click(sender As Object, e As System.EventArgs) Handles MenuDoiPhong.Click
        Dim p As New phong(selectItem.Name)
        Dim lp As New loaiphong(p.maloaiphong)
        If p.trangthai = 1 Then
            Dim frmdoiphong As New frmdoiphong
            frmdoiphong.p = p
            frmdoiphong.lp = lp
            frmdoiphong.ShowDialog()
            frmdoiphong.Dispose()
        End If
        p = Nothing
        Me.update_item(selectItem)
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Moves the selection highlight: clears the border of the previously selected tile and draws a
    ''' solid border on the pressed one.
    ''' </summary>
    Private Sub item_Mousedown(sender As Object, e As MouseEventArgs)
        Dim item As Metro.MetroTileItem = sender
        If item IsNot selectItem Then
            If selectItem IsNot Nothing Then selectItem.TileStyle.Border = eStyleBorderType.None
        End If

        selectItem = item
        item.TileStyle.Border = eStyleBorderType.Solid

    End Sub
    ''' <summary>
    ''' Removes the highlight from the current selection and makes the released tile selectedItem.
    ''' On a right click it rebuilds the context menu for that tile with Thiet_lap_menu, then shows
    ''' it at the cursor.
    ''' </summary>
    Private Sub item_mouseup(sender As Object, e As MouseEventArgs)
        Dim item As Metro.MetroTileItem = sender
        If selectItem IsNot Nothing Then selectItem.TileStyle.Border = eStyleBorderType.None
        selectItem = item

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Thiet_lap_menu(item)
            MenuStrip1.Show(System.Windows.Forms.Cursor.Position)
        End If
    End Sub
    ''' <summary>
    ''' Runs the default action for the tile's state (Tag \ 100), if the phanquyen2 permission for
    ''' that action is granted.
    ''' </summary>
    Private Sub item_doubleclick(sender As Object, e As EventArgs)
        Dim item As Metro.MetroTileItem = sender
        ' Tiles tagged -1 do nothing on double click.
        If item.Tag = -1 Then

        Else
            If item IsNot selectItem Then
                If selectItem IsNot Nothing Then selectItem.TileStyle.Border = eStyleBorderType.None
            End If
            selectItem = item
            item.TileStyle.Border = eStyleBorderType.Solid

            ' selectItem is set first because the called handlers read it. The menu text is set
            ' through dich before each call, presumably so the label matches the action taken.
            If selectItem.Tag \ 100 = 0 And phanquyen2(35) Then
                MenuThuePhong.Text = dich("Khách thuê phòng")
                MenuThuePhong_Click(sender, e)
            ElseIf selectItem.Tag \ 100 = 1 And phanquyen2(36) Then
                MenuThuePhong.Text = dich("Khách trả phòng")
                MenuThuePhong_Click(sender, e)
            ElseIf selectItem.Tag \ 100 = 3 And phanquyen2(34) Then

                ' For states 3, 6, 4 and 5, chophepdoubleclick must also be on. Otherwise the
                ' double click does nothing, and those actions are left to the context menu.
                If chophepdoubleclick Then
                    menuDonPhong.Text = dich("Kết thúc dọn phòng")
                    menuDonPhong_Click(sender, e)
                End If

            ElseIf selectItem.Tag \ 100 = 6 And phanquyen2(33) Then
                If chophepdoubleclick Then
                    menuDonPhong.Text = dich("Dọn phòng")
                    menuDonPhong_Click(sender, e)
                End If
            ElseIf selectItem.Tag \ 100 = 4 And phanquyen2(38) Then
                If chophepdoubleclick Then
                    MenuKhach_raNgoai.Text = dich("Khách quay lại")
                    MenuKhach_raNgoai_Click(sender, e)
                End If
            ElseIf selectItem.Tag \ 100 = 5 And phanquyen2(20) Then
                If chophepdoubleclick Then
                    Menusuaphong.Text = (dich("Kết thúc sửa phòng"))
                    Menusuaphong_Click(sender, e)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Toggles guest-out and guest-back states. Going out: 1→4 and 61→64 switch the relay off, and
    ''' 31→34 needs no hardware. Coming back: 4→1 and 64→61 switch the relay on, and 34→1 needs no
    ''' hardware. A free room (0) becomes 6.
    ''' </summary>
    Private Sub MenuKhach_raNgoai_Click(sender As Object, e As System.EventArgs) Handles MenuKhach_raNgoai.Click
        Dim p As New phong(selectItem.Name)
        If p.trangthai = 1 Then

            ' The log entry and the new state are written only after the relay call succeeds. On
            ' failure nothing is saved.
            If hw_off(p.bomach, p.cong) Then
                nhatky.Insert(asset.taikhoan.taikhoan, "Khách ra ngoài" & p.tenphong, ngaygio, p.maphong, p.mathuephong, 4)
                phong.settrangthai(4, p.maphong)

            Else
                Cac_ham_dung_chung.thongbao("Không thành công. Thử lại")
            End If
        ElseIf p.trangthai = 61 Then
            ' The log records 4 while the stored state becomes 64, so the in-progress cleaning
            ' mark is kept.
            If hw_off(p.bomach, p.cong) Then
                nhatky.Insert(asset.taikhoan.taikhoan, "Khách ra ngoài" & p.tenphong, ngaygio, p.maphong, p.mathuephong, 4)
                phong.settrangthai(64, p.maphong)

            Else
                Cac_ham_dung_chung.thongbao("Không thành công. Thử lại")
            End If
        ElseIf p.trangthai = 31 Then
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách ra ngoài" & p.tenphong, ngaygio, p.maphong, p.mathuephong, 4)
            phong.settrangthai(34, p.maphong)
        ElseIf p.trangthai = 4 Then
            If hw_on(p.bomach, p.cong) Then
                nhatky.Insert(asset.taikhoan.taikhoan, "Khách quay lại " & p.tenphong, ngaygio, p.maphong, p.mathuephong, 1)
                phong.settrangthai(1, p.maphong)
            Else
                Cac_ham_dung_chung.thongbao("Không thành công. Thử lại")
            End If
        ElseIf p.trangthai = 64 Then
            If hw_on(p.bomach, p.cong) Then
                nhatky.Insert(asset.taikhoan.taikhoan, "Khách quay lại " & p.tenphong, ngaygio, p.maphong, p.mathuephong, 1)
                phong.settrangthai(61, p.maphong)
            Else
                Cac_ham_dung_chung.thongbao("Không thành công. Thử lại")
            End If
        ElseIf p.trangthai = 34 Then
            ' Returning from 34 ends the pending cleaning and goes straight to 1, with no hardware
            ' call.
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách quay lại và kết thúc dọn phòng lưu" & p.tenphong, ngaygio, p.maphong, p.mathuephong, 1)
            phong.settrangthai(1, p.maphong)
        ElseIf p.trangthai = 0 Then
            ' For a free room this menu item marks it 6 instead of logging a guest movement.
            nhatky.Insert(asset.taikhoan.taikhoan, "Báo bẩn" & p.tenphong, ngaygio, p.maphong, p.mathuephong, 6)
            phong.settrangthai(6, p.maphong)

        End If
        p = Nothing
        Me.update_item(selectItem)
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Looks for other running processes with this program's name and kills every one except the
    ''' current process. Any exception is ignored.
    ''' </summary>
    Public Sub CheckForExistingInstance()
        Try
            Dim strProcessName As String
            Dim prc As System.Diagnostics.Process

            strProcessName = Process.GetCurrentProcess.ProcessName
            ' The full process list is scanned only when more than one process has this name.
            If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
                For Each prc In Process.GetProcesses
                    If prc.ProcessName = strProcessName And prc.Id <> Process.GetCurrentProcess.Id Then
                        prc.Kill()
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation before closing. Yes logs the exit and ends the application; No cancels
    ''' the close.
    ''' </summary>
    Private Sub frmMAIN_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If MessageBox.Show(dich("Thoát hệ thống!"), dich("Thông báo"), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                ' The exit is logged with room 0 and state -1 because it is not tied to any room.
                nhatky.Insert(asset.taikhoan.taikhoan, "Thoát", ngaygio, 0, "", -1)
                Me.Dispose()
                End
            Else
                ' Setting Cancel keeps the form open; exceptions raised in this handler are
                ' swallowed.
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
