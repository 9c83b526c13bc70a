' A log viewer form whose tabs each host a separate log form, shown only when the matching
' `phanquyen2` flag or license setting allows it. Selecting a tab builds a fresh child form and
' embeds it in that tab's panel, replacing any form already there. The guest-log tab uses
' `cbbchonthoigian` to set the range in `dtp1` and `dtp2`, then queries the guest log into `dgv`.
' The chosen range index is saved in `setting` so the next load restores it. The help button opens
' an online page chosen by `License.quanlychinh`, or a local PDF when offline.
Imports DevComponents.DotNetBar
Imports MELVITRO.My.Resources
Imports DevComponents.Editors
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Linq
Public Class frmnhatky
    Private Sub frmnhatky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Moves the selection off the first tab before that tab is hidden.
        SuperTabControl1.SelectNextTab()
        SuperTabItem1.Visible = False
        If phanquyen2(3) = False Then
            nkhethong.Visible = False
        End If
        If phanquyen2(8) = False Then
            nkgiaoca.Visible = False
        End If
        If phanquyen2(17) = False Then
            nkthutien.Visible = False
        End If
        ' The key-card tab needs both the `license.tichhopkhoatu` result and a nonzero
        ' `setting.loaikhoatu`. `And` evaluates both sides.
        If Not (license.tichhopkhoatu() And setting.loaikhoatu <> 0) Then
            tabkhoathetu.Visible = False
        End If
        dich(Me)
        If setting.nhatkykhach = True Then
            cbbchonthoigian.SelectedIndex = setting.chonthoigian_index
            ' Setting `SelectedIndex` only raises the change event when the index actually
            ' changes. The explicit call makes the range and query run even when the stored index
            ' equals the current one.
            cbbchonthoigian_SelectedIndexChanged(sender, e)
            tabnhatkykhach.Visible = True
        End If
        dich(Me)
    End Sub
    Private Sub SuperTabControl1_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        ' Each selection creates a new form instance, so reopening a tab shows freshly loaded data
        ' rather than the earlier instance.
        If SuperTabControl1.SelectedTab Is nkhethong Then
            Dim frm As New frmnhatkyhethong()
            frm.btnthoat.Enabled = False
            showfrmintab(frm, SuperTabControlPanel2)
        ElseIf SuperTabControl1.SelectedTab Is nkgiaoca Then
            Dim frm As New frmbaocaogiaoca()
            showfrmintab(frm, SuperTabControlPanel3)
        ElseIf SuperTabControl1.SelectedTab Is nkthutien Then
            Dim frm As New frmnhatkythutien()
            frm.btnthoat.Enabled = False
            showfrmintab(frm, SuperTabControlPanel4)
        ElseIf SuperTabControl1.SelectedTab Is tabkhoathetu Then
            Dim frm As New frmnhatkyghithe()
            frm.btnthoat.Enabled = False
            showfrmintab(frm, SuperTabControlPanel5)
        End If
    End Sub
    Private Sub showfrmintab(frm As Form, tab As SuperTabControlPanel)
        ' `ToList` takes a snapshot because closing and disposing a child removes it from
        ' `tab.Controls` while the loop runs. Clearing old forms keeps repeated tab switches from
        ' stacking embedded forms.
        For Each old As Form In tab.Controls.OfType(Of Form)().ToList()
            old.Close()
            old.Dispose()
        Next
        With frm
            .FormBorderStyle = FormBorderStyle.None
            .WindowState = FormWindowState.Maximized
            ' `TopLevel` must be False before `Parent` is set, because a top-level form cannot be
            ' placed inside another control.
            .TopLevel = False
            .Parent = tab
            .Show()
        End With
    End Sub
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
    Private Sub cbbchonthoigian_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonthoigian.SelectedIndexChanged
        cbbnhanvien.Visible = False
        cbbbatdauca.Visible = False
        Select Case cbbchonthoigian.SelectedIndex
            Case 0 'tùy chỉnh
                dtp1.Value = setting.chondate1
                dtp2.Value = setting.chondate2
            Case 1 'theo mốc chốt ngày
                ' Builds today's cutoff from the stored "HH:mm" time. For example, with cutoff
                ' 06:00 at 10:00, today's 06:00 is already past, so the end moves to tomorrow
                ' 06:00 and the start to today 06:00.
                Dim temp As String = setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = Date.ParseExact(temp, "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value < frmMAIN.ngaygio Then
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 2 'theo mốc chốt ngày -1
                Dim temp As String = setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = Date.ParseExact(temp, "HH:mm dd/MM/yyyy", Nothing)
                ' The previous cutoff period: with cutoff 06:00 at 10:00, the end stays at today
                ' 06:00 and the start becomes yesterday 06:00. At 05:00 the end first steps back a
                ' day.
                If dtp2.Value > frmMAIN.ngaygio Then
                    dtp2.Value -= New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 3 ' hôm nay
                dtp1.Value = frmMAIN.ngaygio.Date
                ' The end is one minute past now, so rows starting in the current minute still
                ' fall inside.
                dtp2.Value = frmMAIN.ngaygio + New TimeSpan(0, 1, 0)
            Case 4 '24 giờ trước
                dtp2.Value = frmMAIN.ngaygio
                dtp1.Value = frmMAIN.ngaygio - New TimeSpan(24, 0, 0)
            Case 5 'hôm qua
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio.Date
            Case 6 'tuần này: chủ nhật-hôm nay
                dtp1.Value = frmMAIN.ngaygio.Date
                dtp2.Value = frmMAIN.ngaygio
                Do While dtp1.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
            Case 7 'tuần này: thứ 2- hôm nay
                dtp1.Value = frmMAIN.ngaygio.Date
                dtp2.Value = frmMAIN.ngaygio
                Do While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
            Case 8 '7 ngày trước
                ' The end is today's midnight, so today is excluded. The range covers the seven
                ' whole days before it. Cases 12 and 14 do the same with 14 and 30 days.
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(7, 0, 0, 0)
            Case 9 'tuần trước: chủ nhật-thứ 7
                ' Steps back a week, then back to that week's Sunday. For example, from a
                ' Wednesday this reaches the Sunday ten days earlier. The `Do ... Loop While`
                ' below advances at least once, so the end is the next Sunday at midnight and the
                ' range covers Sunday through Saturday.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                Do While dtp1.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
                dtp2.Value = dtp1.Value
                Do
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                Loop While dtp2.Value.DayOfWeek <> DayOfWeek.Sunday
            Case 10 'tuần trước: thứ2-chủ nhật
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                Do While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
                dtp2.Value = dtp1.Value
                Do
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                Loop While dtp2.Value.DayOfWeek <> DayOfWeek.Monday

            Case 11 'tuần làm việc trước: thứ 2-thứ 6
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                Do While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
                dtp2.Value = dtp1.Value
                ' Stops at Saturday midnight, so the range covers Monday through Friday.
                Do While dtp2.Value.DayOfWeek <> DayOfWeek.Saturday
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                Loop
            Case 12 '14 ngày trước
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(14, 0, 0, 0)
            Case 13 'tháng này: ngày đầu tiên-hôm nay
                dtp2.Value = frmMAIN.ngaygio
                ' The new `Date` has no time part, so the start is midnight on the first of the
                ' current month.
                dtp1.Value = New Date(dtp2.Value.Year, dtp2.Value.Month, 1)
            Case 14 '30 ngày trước
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(30, 0, 0, 0)
            Case 15 'tháng trước: ngày đầu tiên-ngày cuối cùng của tháng trước
                ' The end is midnight on the first of this month. The start goes back one day into
                ' the previous month, then to that month's first day.
                dtp2.Value = New Date(frmMAIN.ngaygio.Year, frmMAIN.ngaygio.Month, 1)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0, 0)
                dtp1.Value = New Date(dtp1.Value.Year, dtp1.Value.Month, 1)
            Case 16
                ' Leaves `dtp1` and `dtp2` unchanged and only shows the staff selector with its
                ' text cleared.
                cbbnhanvien.Visible = True
                cbbnhanvien.Text = Nothing
        End Select
        ' The query runs after every range change, before the index is saved.
        btnxem_Click(sender, e)
        setting.chonthoigian_index = cbbchonthoigian.SelectedIndex
    End Sub
    Private Sub btnxem_Click(sender As Object, e As EventArgs) Handles btnxem.Click
        ' `dtp2` (the end) is passed before `dtp1` (the start). If `filltb` binds values in that
        ' order, `@datetime1` is the end and `@datetime2` the start. The filter then keeps stays
        ' that began before the end and finished after the start, or that began inside the range.
        ' Each row is then joined to its guest, rental and room.
        dgv.DataSource = filltb("select ten_phong as [Tên phòng], mathuephong as [Mã TP], NKK.batdau as [Vào], NKK.ketthuc as [Ra], NKK.makhach as [Mã khách], hoten as [Tên khách], cmnd_passport as [Số giấy tờ], dienthoai as [SĐT], diachi as [Địa chỉ] from " & _
                                " ((( select * from nhatkykhach where ( batdau <= @datetime1 and ketthuc >= @datetime2 ) or ( batdau >= @datetime2 and batdau <= @datetime1) ) as NKK" & _
                                " inner join khach on NKK.makhach = khach.makhach ) inner join thue_phong on thue_phong.hd_thue = NKK.mathuephong ) " & _
                                "inner join phong on thue_phong.ma_phong = phong.ma_phong ", dtp2.Value, dtp1.Value)
    End Sub

    Private Sub frmnhatky_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' Cancelling stops the default help-cursor behaviour so only the custom help opens.
        e.Cancel = True
        If IsConnectedToInternet() Then
            ' Values 0, 1 and 2 choose different help pages. Any other value falls back to the
            ' same page as 0.
            If License.quanlychinh = 0 Then
                Process.Start("https://help.example/hdhotel/index.htm#t=Nh%E1%BA%ADt_k%C3%BD_s%E1%BB%AD_d%E1%BB%A5ng_ph%E1%BA%A7n_m%E1%BB%81m.htm")
            ElseIf License.quanlychinh = 1 Then
                Process.Start("https://help.example/hdbida/index.htm#t=Nh%E1%BA%ADt_k%C3%BD_s%E1%BB%AD_d%E1%BB%A5ng_ph%E1%BA%A7n_m%E1%BB%81m.htm")
            ElseIf License.quanlychinh = 2 Then
                Process.Start("https://help.example/hdkara/index.htm#t=Nh%E1%BA%ADt_k%C3%BD_s%E1%BB%AD_d%E1%BB%A5ng_ph%E1%BA%A7n_m%E1%BB%81m.htm")
            Else
                Process.Start("https://help.example/hdhotel/index.htm#t=Nh%E1%BA%ADt_k%C3%BD_s%E1%BB%AD_d%E1%BB%A5ng_ph%E1%BA%A7n_m%E1%BB%81m.htm")
            End If
        Else
            ' Offline, the PDF named after `quanlychinh` is tried first, then the generic
            ' `help.pdf`, and a message is shown when neither exists.
            If IO.File.Exists(Application.StartupPath & "/help" & License.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & License.quanlychinh & ".pdf")
            ElseIf IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                Cac_ham_dung_chung.MsgBox("Không tìm thấy tài liệu")
            End If

        End If
    End Sub
End Class
