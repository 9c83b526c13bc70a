' Sends power commands to every room in the phong table at once and writes a per-room result log
' into txtthongbao. The Load handler fills the shared dt once, and all three buttons read it, so
' they depend on Load having run first. Each button prints the same header, then walks the rows.
' It skips rows without a port or board number and calls hw_on or hw_off for the rest: all on, all
' off, or on or off per room according to its trang_thai. A log entry goes through nhatky only
' when the table has at least one row.
Option Compare Text
Public Class frmsos
    ''' <summary>
    ''' Rows of the phong table loaded on form load. Columns are read by position (0 cong, 1
    ''' bo_mach, 2 trang_thai, 3 ten_phong), so the column order in the select must not change.
    ''' </summary>
    Dim dt As DataTable
    Private Sub btnbatdien_Click(sender As Object, e As EventArgs) Handles btnbatdien.Click
        Dim time As Date
        txtthongbao.Text = ""
        txtthongbao.Text += "Cổng kết nối : " & setting.congCOM & Environment.NewLine
        txtthongbao.Text += "Lấy time : " & license.lic.time & Environment.NewLine
        ' The time line is attempted only when license.lic.time equals 1; for any other value the
        ' header goes straight to the hardware line.
        If license.lic.time = 1 Then
            If HW.GetDateTime(time) Then
                txtthongbao.Text += time.ToString("HH:mm dd/MM/yyyy") & Environment.NewLine
            Else
                txtthongbao.Text += "Lấy thời gian lỗi" & Environment.NewLine
            End If
        End If
        txtthongbao.Text += "Phần cứng : " & license.lic.phancung & Environment.NewLine
        ' DoEvents lets the text box repaint while the handler keeps running, here after the
        ' header and after each room below.
        System.Windows.Forms.Application.DoEvents()
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                txtthongbao.Text += (Environment.NewLine & dt.Rows(i).Item(3).ToString() & " ") & dt.Rows(i).Item(0) & " "
                ' A zero board (bo_mach) or port (cong) marks a room with no wiring, so no command
                ' is sent; hw_on receives the board first, then the port.
                If dt.Rows(i).Item(1) = 0 Or dt.Rows(i).Item(0) = 0 Then
                    txtthongbao.Text += "Không kết nối"
                Else
                    If hw_on(dt.Rows(i).Item(1), dt.Rows(i).Item(0)) Then
                        txtthongbao.Text += "OK"
                    Else
                        txtthongbao.Text += "Lỗi"
                    End If
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' The log entry and closing line are written only after the loop, so an empty room
            ' table produces just the header.
            nhatky.Insert(taikhoan.taikhoan, "Đồng bộ điện tất cả các phòng", frmMAIN.ngaygio, 0, "", -1)
            txtthongbao.Text += Environment.NewLine & "Đã đồng bộ điện tất cả các phòng "
        End If
    End Sub

    Private Sub frmsos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dt = filltb("select cong, bo_mach, trang_thai, ten_phong from phong")
    End Sub

    ''' <summary>
    ''' Mirrors btnbatdien_Click step for step, with hw_off in place of hw_on.
    ''' </summary>
    Private Sub btntatdien_Click(sender As Object, e As EventArgs) Handles btntatdien.Click
        Dim time As Date
        txtthongbao.Text = ""
        txtthongbao.Text += "Cổng kết nối : " & setting.congCOM & Environment.NewLine
        txtthongbao.Text += "Lấy time : " & license.lic.time & Environment.NewLine
        If license.lic.time = 1 Then
            If HW.GetDateTime(time) Then
                txtthongbao.Text += time.ToString("HH:mm dd/MM/yyyy") & Environment.NewLine
            Else
                txtthongbao.Text += "Lấy thời gian lỗi" & Environment.NewLine
            End If
        End If
        txtthongbao.Text += "Phần cứng : " & license.lic.phancung & Environment.NewLine
        System.Windows.Forms.Application.DoEvents()
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                txtthongbao.Text += (Environment.NewLine & dt.Rows(i).Item(3).ToString() & " ") & dt.Rows(i).Item(0) & " "
                If dt.Rows(i).Item(1) = 0 Or dt.Rows(i).Item(0) = 0 Then
                    txtthongbao.Text += "Không kết nối"
                Else
                    If hw_off(dt.Rows(i).Item(1), dt.Rows(i).Item(0)) Then
                        txtthongbao.Text += "OK"
                    Else
                        txtthongbao.Text += "Lỗi"
                    End If
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            nhatky.Insert(taikhoan.taikhoan, "Tắt điện tất cả các phòng", frmMAIN.ngaygio, 0, "", -1)
            txtthongbao.Text += Environment.NewLine & "Đã tắt điện tất cả các phòng "
        End If
    End Sub

    Private Sub btnsync_Click(sender As Object, e As EventArgs) Handles btnsync.Click
        Dim time As Date
        txtthongbao.Text = ""
        txtthongbao.Text += "Cổng kết nối : " & setting.congCOM & Environment.NewLine
        txtthongbao.Text += "Lấy time : " & license.lic.time & Environment.NewLine
        If license.lic.time = 1 Then
            If HW.GetDateTime(time) Then
                txtthongbao.Text += time.ToString("HH:mm dd/MM/yyyy") & Environment.NewLine
            Else
                txtthongbao.Text += "Lấy thời gian lỗi" & Environment.NewLine
            End If
        End If
        txtthongbao.Text += "Phần cứng : " & license.lic.phancung & Environment.NewLine
        System.Windows.Forms.Application.DoEvents()
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                ' tt is an untyped Object from the row, so Mod and = run late-bound on the
                ' column's value.
                Dim tt = dt.Rows(i).Item(2)
                txtthongbao.Text += (Environment.NewLine & dt.Rows(i).Item(3).ToString() & " ") & dt.Rows(i).Item(0) & " "
                ' Rooms whose status ends in 1, or equals 3 or 5, are turned on and the rest off.
                ' For example, 11 Mod 10 = 1 so on; 13 Mod 10 = 3 but 13 is not 3, so off; and 2
                ' goes to off.
                If tt Mod 10 = 1 Or tt = 3 Or tt = 5 Then
                    If dt.Rows(i).Item(1) = 0 Or dt.Rows(i).Item(0) = 0 Then
                        txtthongbao.Text += "Không kết nối"
                    Else
                        If hw_on(dt.Rows(i).Item(1), dt.Rows(i).Item(0)) Then
                            txtthongbao.Text += "OK"
                        Else
                            txtthongbao.Text += "Lỗi"
                        End If
                    End If
                Else
                    If dt.Rows(i).Item(1) = 0 Or dt.Rows(i).Item(0) = 0 Then
                        txtthongbao.Text += "Không kết nối"
                    Else
                        If hw_off(dt.Rows(i).Item(1), dt.Rows(i).Item(0)) Then
                            txtthongbao.Text += "OK"
                        Else
                            txtthongbao.Text += "Lỗi"
                        End If
                    End If
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' Logged with the same text as the all-on button, so log entries from these two
            ' buttons read alike.
            nhatky.Insert(taikhoan.taikhoan, "Đồng bộ điện tất cả các phòng", frmMAIN.ngaygio, 0, "", -1)
            txtthongbao.Text += Environment.NewLine & "Đã đồng bộ điện tất cả các phòng "
        End If
    End Sub

End Class
