' Main-form handlers for room-status counters, keyboard shortcuts, timers, card actions and small
' tool dialogs. demsophong recounts the selected tab's rooms; tab changes and the colour dialog
' lead to it. Timers drive the LED messages, scheduled mails, audits, backups and power-resume
' clock checks, while card and room-menu handlers switch relay outputs, log the action and refresh
' the affected tile. Option Compare Text makes every string comparison here case-insensitive.
Option Compare Text

Imports System.Net.Mail
Imports System.Drawing.Printing
Imports Google.Apis.Gmail.v1
Imports DevComponents.DotNetBar


Imports System.Drawing.Text
Imports DevComponents.Editors


Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Rebuilds the status bar for the selected tab. The per-status counts come from tentrangthai
    ''' with indexes 0, 1 and 3–7, and each tile's room is refreshed. Any exception is discarded, so
    ''' on failure the bar keeps its previous state.
    ''' </summary>
    Private Sub demsophong()
        Try

            Dim tag = tabview.SelectedTab.Tag

            phongtrong = tentrangthai(tag, 0)
            phongcokhach = tentrangthai(tag, 1)
            phongdangdon = tentrangthai(tag, 3)
            khachrangoai = tentrangthai(tag, 4)
            phongdangsua = tentrangthai(tag, 5)
            phongchuadon = tentrangthai(tag, 6)
            Dim datphong As String = tentrangthai(tag, 7)
            If datphong = "" Then
                lbdatphong.Visible = False
            Else
                lbdatphong.Visible = True
                lbdatphong.Text = datphong
            End If

            ' Visibility is decided on the raw text before " : " is appended. After the append the
            ' text is never empty, so this test would always pass.
            If phongtrong = "" Then
                p00.Visible = False
            Else
                p00.Visible = True
            End If
            If phongcokhach = "" Then
                p11.Visible = False
            Else
                p11.Visible = True
            End If
            If phongdangdon = "" Then
                p33.Visible = False
            Else
                p33.Visible = True
            End If
            If khachrangoai = "" Then
                p44.Visible = False
            Else
                p44.Visible = True
            End If
            If phongdangsua = "" Then
                p55.Visible = False
            Else
                p55.Visible = True
            End If
            If phongchuadon = "" Then
                p66.Visible = False
            Else
                p66.Visible = True
            End If

            phongtrong = phongtrong + " : "
            phongcokhach = phongcokhach + " : "
            phongdangdon = phongdangdon + " : "
            khachrangoai = khachrangoai + " : "
            phongdangsua = phongdangsua + " : "
            phongchuadon = phongchuadon + " : "
            resettrangthaiphong()


            ' First() throws when no control named MetroPanel exists in the tab. The Catch below
            ' absorbs that.
            Dim superTabControlPanel As DevComponents.DotNetBar.SuperTabControlPanel = DirectCast(tabview.SelectedTab.AttachedControl, DevComponents.DotNetBar.SuperTabControlPanel)
            Dim metroPanel As DevComponents.DotNetBar.Metro.MetroTilePanel = DirectCast(superTabControlPanel.Controls.Find("MetroPanel", True).First(), DevComponents.DotNetBar.Metro.MetroTilePanel)
            For Each citem As DevComponents.DotNetBar.Metro.MetroTileItem In metroPanel.Items
                ' A tile tag of -1 marks a tile that is not a room. Other tags are divided with
                ' integer division, so a tag of 1205 passes 12.
                If citem.Tag <> -1 Then
                    changetrangthaiphong_new(citem.Tag \ 100)
                End If

            Next
            MetroStatusBar2.RecalcLayout()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btntuychinhgiaodien_Click(sender As Object, e As EventArgs) Handles btntuychinhgiaodien.Click
        Dim f = New frmmausac
        f.ShowDialog()
        f.Dispose()
        ' After the colour dialog closes, settings are reloaded before colours are applied and
        ' panels redrawn, so the redraw uses the new values.
        laythongtinnhanghi()
        setmautrangthai()
        update_panel_new()
    End Sub
    Private Sub btnquydoingoaite_Click(sender As Object, e As EventArgs) Handles btnquydoingoaite.Click
        Dim f = New frmquydoingoaite
        f.ShowDialog()
        f.Dispose()
    End Sub
    ''' <summary>
    ''' Fires once: it shows the thank-you text, then hands the LED to the greeting timer and
    ''' disables itself.
    ''' </summary>
    Private Sub Timercamon_Tick(sender As System.Object, e As System.EventArgs) Handles Timercamon.Tick
        Call LED.viewLED(camon)
        Timerxinchao.Enabled = True
        Timercamon.Enabled = False
    End Sub

    Private Sub Timerxinchao_Tick(sender As System.Object, e As System.EventArgs) Handles Timerxinchao.Tick
        Call LED.viewLED(cauchao)
    End Sub
    Private Sub btnkhachdoan_Click(sender As Object, e As EventArgs) Handles btnkhachdoan.Click
        Dim f = New frmkhachdoan
        f.ShowDialog()
        f.Dispose()
    End Sub
    Private Sub btntraphongkhachdoan_Click(sender As Object, e As EventArgs) Handles btntradoan.Click
        Dim f = New frmtradoan
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub frmMAIN_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' And does not short-circuit. On every key release phanquyen2(12) is evaluated, and
        ' tichhopkhoatu() can run up to three times as the ElseIf chain falls through.
        If e.Control And e.KeyCode = Keys.P And phanquyen2(12) Then
            btnIn_HD_Click(sender, e)
        ElseIf e.Control And e.KeyCode = Keys.G And loaikhoatu <> 0 And tichhopkhoatu() Then
            btnghixoathe_Click(sender, e)
        ElseIf e.Control And e.KeyCode = Keys.D And loaikhoatu <> 0 And tichhopkhoatu() Then
            btnreadcard_Click(sender, e)
        ElseIf e.Control And e.KeyCode = Keys.X And loaikhoatu <> 0 And tichhopkhoatu() Then
            btnxoathe_Click(sender, e)

        End If

    End Sub

    Private Sub frmMAIN_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyValue
            Case Keys.F1
                btnhuongdan_Click(sender, e)
            Case Keys.F2
                btnThongTin_Click(sender, e)

            Case Keys.F5
                ' F5 reloads the stored settings before rebuilding the panels.
                Call laythongtinnhanghi()
                Call reset_panel()
            Case Keys.F9
                If phanquyen2(Chuc_nang.Cho_phep_dat_phong) Then lbdatphongnhanh_Click(sender, e)
            Case Keys.F10
                ' F10 and F11 are both gated by permission 47.
                If phanquyen2(47) Then btndatphong_Click(sender, e)
            Case Keys.F11
                If phanquyen2(47) Then btnkhachdoan_Click(sender, e)
            Case Keys.F12
                If phanquyen2(45) Then btntraphongkhachdoan_Click(sender, e)
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub btngdthugon_Click(sender As Object, e As EventArgs) Handles btngdthugon.Click
        ' Layout modes 1, 2 and 3 are saved in setting slot 8. The panels are rebuilt only when
        ' the mode actually changes.
        If giaodien <> 2 Then
            giaodien = 2
            Call Update_value1(8, CStr(2))
            reset_panel()
        End If
    End Sub


    Private Sub btngiaodienchitiet_Click(sender As Object, e As EventArgs) Handles btngiaodienchitiet.Click
        If giaodien <> 1 Then
            giaodien = 1
            Call Update_value1(8, CStr(1))
            reset_panel()
        End If
    End Sub

    Private Sub btngdtuychinh_Click(sender As Object, e As EventArgs) Handles btngdtuychinh.Click
        If giaodien <> 3 Then
            giaodien = 3
            Call Update_value1(8, CStr(3))
            reset_panel()
        End If
    End Sub

    Private Sub tabview_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabview.SelectedTabChanged
        demsophong()
    End Sub

    Private Sub CircularProgress1_ValueChanged(sender As Object, e As EventArgs) Handles CircularProgress1.ValueChanged
        ' Resetting Value to 0 raises this event again. Zero matches neither branch, so the
        ' handler does not loop. Values 1–99 lock the form and show the indicator.
        If CircularProgress1.Value = 100 Then
            CircularProgress1.Hide()
            CircularProgress1.Value = 0
            Me.Enabled = True
        ElseIf CircularProgress1.Value > 0 And CircularProgress1.Value < 100 Then
            Me.Enabled = False
            CircularProgress1.Show()
        End If
    End Sub

    Private Sub Timersentmailngay_Tick(sender As Object, e As EventArgs) Handles Timersentmailngay.Tick
        ' The daily tick runs chaykiemtoandem before sending the daily mail.
        chaykiemtoandem()
        gui_mai.sentmailngay()
    End Sub

    Private Sub Timersentmailtuan_Tick(sender As Object, e As EventArgs) Handles Timersentmailtuan.Tick
        gui_mai.sentmailtuan()
    End Sub

    Private Sub Timersentmailthang_Tick(sender As Object, e As EventArgs) Handles Timersentmailthang.Tick
        gui_mai.sentmailthang()
    End Sub

    Private Sub btnSOS_Click(sender As Object, e As EventArgs) Handles btnSOS.Click
        Dim f As New frmsos
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub menubaoban_Click(sender As Object, e As EventArgs) Handles menubaoban.Click
        ' Only a room in status 1 is handled. Its relay output is switched off, the action is
        ' logged, and the status becomes 64. The tile is refreshed whatever the outcome.
        Dim p As New phong(selectItem.Name)
        If p.trangthai = 1 Then
            If hw_off(p.bomach, p.cong) Then
                Call nhatky.Insert(asset.taikhoan.taikhoan, "Khách ra ngoài và báo bẩn" + p.tenphong, ngaygio, p.maphong, p.mathuephong, 64)
                Call phong.settrangthai(64, p.maphong)
            Else
                Call thongbao("Không thành công. Thử lại")
            End If
        End If
        p = Nothing
        Call update_item(selectItem)
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached with AddHandler. On resume it loops
    ''' until MELVITRO_GetDateTime succeeds. With lic.time = 1, a nonzero Autodetec result shows an
    ''' error and the port dialog; a zero result retries at once. Any other lic.time shows a message
    ''' and End terminates the process.
    ''' </summary>
    Private Sub SystemEvents_PowerModeChanged(ByVal sender As Object, ByVal e As Microsoft.Win32.PowerModeChangedEventArgs)
        Select Case (e.Mode)
            Case Microsoft.Win32.PowerModes.Resume
                While (MELVITRO_GetDateTime(ngaygio) = False)
                    If lic.time = 1 Then
                        If Autodetec() <> 0 Then
                            MsgBox(dich("Lỗi ! Vui lòng cập nhật lại đồng hồ"))
                            frmSelectCom.ShowDialog()
                        End If
                    Else
                        MsgBox("Vui lòng kiểm tra lại thời gian trên máy tính")
                        End
                    End If

                End While
        End Select


    End Sub

    Private Sub btnghixoathe_Click(sender As Object, e As EventArgs) Handles btnghixoathe.Click
        Dim f As New frmdocghithe
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub btnreadcard_Click(sender As Object, e As EventArgs) Handles btnreadcard.Click
        ' Requires key-card integration and a nonzero card type. A card whose id maps to room 0
        ' ends the handler silently.
        If tichhopkhoatu() = True And loaikhoatu <> 0 Then
            Dim mapth As String = ""
            If docthe(mapth) Then
                Dim map As Integer = thetu.maphong(mapth)
                If map = 0 Then Exit Sub
                Dim pp As New ttphong(map)
                ' Only a room in status 1 opens the checkout form. The greeting timer is stopped
                ' first, and the room tile is refreshed after the dialog closes.
                If pp.p.trangthai = 1 Then
                    Timerxinchao.Enabled = False
                    Dim f As New frmtraphong()
                    f.phong = pp.p
                    f.lp = pp.lp
                    f.ShowDialog()
                    f.Dispose()
                    pp = Nothing
                    update_item(map.ToString)
                End If

            Else
                MsgBox("Không đọc được thẻ")
            End If


        End If

    End Sub

    Private Sub btnxoathe_Click(sender As Object, e As EventArgs) Handles btnxoathe.Click
        ' The id is read first so the record can be updated after erasing. A read failure is
        ' ignored and leaves id empty, which still lets the card be erased but skips
        ' thetu.Update_xoathe.
        Dim id As String = ""
        Try
            docthe(id)
        Catch ex As Exception

        End Try

        If xoathe() Then
            thongbao("Xóa thẻ thành công")
            If id <> "" Then
                thetu.Update_xoathe(id)
            End If
        End If
    End Sub

    Private Sub btnphongao_Click(sender As Object, e As EventArgs) Handles btnphongao.Click
        Dim f = New frmphongao
        f.Show()
    End Sub

    Private Sub btnbanhangkhac_Click(sender As Object, e As EventArgs) Handles btnbanhangkhac.Click
        Dim f As New frmBanHangKhac
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub ButtonItem1_Click(sender As Object, e As EventArgs) Handles ButtonItem1.Click
        Dim f As New frmkiemtoan
        f.ShowDialog()
        f.Dispose()

    End Sub


    Private Sub Timerkiemtoan_Tick(sender As Object, e As EventArgs) Handles Timerkiemtoan.Tick
        chaykiemtoandem()
    End Sub

    Private Sub Timerbackup_Tick(sender As Object, e As EventArgs) Handles Timerbackup.Tick
        ' The interval is reapplied after each backup, so a changed thoigianbackup takes effect
        ' from the next cycle. For example, 30 minutes × 60000 gives 1,800,000 ms.
        Call backupandupload()
        Timerbackup.Interval = thoigianbackup * 60000
    End Sub

    Private Sub btnteamviewer_Click(sender As Object, e As EventArgs) Handles btnteamviewer.Click
        ' Launches a remote-support executable only if it sits in the application's startup
        ' folder; otherwise a message is shown.
        If IO.File.Exists(Application.StartupPath & "\TeamViewerQS_vi.exe") Then
            Process.Start(Application.StartupPath & "\TeamViewerQS_vi.exe")
        Else
            MsgBox("Không có teamviewer trên máy")
        End If

    End Sub

    Private Sub btnanydesk_Click(sender As Object, e As EventArgs) Handles btnanydesk.Click
        ' Same check as above for a second remote-support executable in the startup folder.
        If IO.File.Exists(Application.StartupPath & "\AnyDesk.exe") Then
            Process.Start(Application.StartupPath & "\AnyDesk.exe")
        Else
            MsgBox("Không có Anydesk trên máy")
        End If
    End Sub

    Private Sub MenudatphongToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenudatphongToolStripMenuItem.Click
        Dim f As New frmdatphong
        f.theloai = 0
        f.datphongmoi = True
        f.dsmaphong = selectItem.Name
        ' The default check-in is noon. Before 12:00 it is today at 12:00; from 12:00 on it is
        ' tomorrow at 12:00. For example, 14:30 on day D gives D+1 12:00 in and D+2 12:00 out.
        If ngaygio.Hour >= 12 Then
            f.dtp1.Value = ngaygio.Date + New TimeSpan(1, 12, 0, 0)
        Else
            f.dtp1.Value = ngaygio.Date + New TimeSpan(12, 0, 0)
        End If

        f.dtp2.Value = f.dtp1.Value + New TimeSpan(1, 0, 0, 0)
        f.ShowDialog()
        ' The booking display is refreshed only when the dialog reports a change.
        If f.thaydoi Then update_item_datphong()
        f.Dispose()
    End Sub

    Private Sub menuXemPhong_Click(sender As Object, e As EventArgs) Handles menuXemPhong.Click
        Dim p As New phong(selectItem.Name)
        ' Toggles viewing mode. Status 0 switches the relay on and sets status 13; status 13
        ' switches it off and returns to 0. The database and log are updated only if the relay
        ' call succeeds, and other statuses change nothing.
        If p.trangthai = 0 Then
            If hw_on(p.bomach, p.cong) Then
                p.trangthai = 13
                p.thoigian = ngaygio
                p.Update()
                Call nhatky.Insert(asset.taikhoan.taikhoan, "Xem phòng " + p.tenphong, ngaygio, p.maphong, "", p.trangthai)
                ' Rearms the relay delay with timexemphong for this board and port.
                Call ResetDelayRelay(p.bomach, p.cong, timexemphong)

            End If
        ElseIf p.trangthai = 13 Then
            If hw_off(p.bomach, p.cong) Then
                p.trangthai = 0
                p.thoigian = ngaygio
                p.Update()
                Call nhatky.Insert(asset.taikhoan.taikhoan, "Kết thúc xem phòng " + p.tenphong, ngaygio, p.maphong, "", p.trangthai)
            End If

        End If

        Call update_item(selectItem)
        p = Nothing
        GC.Collect()



    End Sub

    Private Sub btnota_Click(sender As Object, e As EventArgs) Handles btnota.Click
        Dim f = New frmota_booking
        f.Show()


    End Sub
    ''' <summary>
    ''' Never returns, so it must run on its own thread. Every 300000 ms (5 minutes) it creates a
    ''' new hotellink and runs getbooking on the UI thread through Invoke, waiting for it to finish.
    ''' The first fetch happens only after the first 5 minutes.
    ''' </summary>
    Public Sub theard_getbooking()
        While True

            System.Threading.Thread.Sleep(300000)
            Dim g As New hotellink
            Dim d As New MethodInvoker(AddressOf g.getbooking)
            Me.Invoke(d)
        End While
    End Sub


    Private Sub ThiếtBịPhụToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuThiếtBịPhụToolStripMenuItem.Click
        ' Loads the room selected in the tile menu and passes it to the auxiliary-switch dialog.
        Dim p As New phong(selectItem.Name)
        Dim f As New frmcongtacphu
        f.p = p
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub btnthietbiphu_Click(sender As Object, e As EventArgs) Handles btnthietbiphu.Click
        Dim f As New frmthietbiphu
        f.ShowDialog()
        f.Dispose()
    End Sub


    Private Sub lblThong_tin_nha_nghi_Click(sender As Object, e As EventArgs) Handles lblThong_tin_nha_nghi.Click

    End Sub


End Class
