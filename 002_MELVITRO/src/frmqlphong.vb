''' <summary>
''' Hosts a full-screen tabbed window in which selecting a tab builds a new child form and embeds it
''' in that tab's panel through showfrmintab. Load relabels some tab captions and hides tabs
''' according to license.quanlychinh, license.lic.phancung, license.tichhopkhoatu and
''' setting.loaikhoatu, then moves the selection so the change handler fires. The help button
''' chooses online or local documentation by connectivity and by the same quanlychinh value.
''' </summary>
Public Class frmqlphong
    Private Sub frmqlphong_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Sizes the window to cover the whole primary screen.
        Me.Bounds = Screen.PrimaryScreen.Bounds

        ' When quanlychinh is 1 or 4, the captions are relabeled; giabia is assigned twice, so the
        ' later text is the one shown.
        If license.quanlychinh = 4 Or license.quanlychinh = 1 Then
            Me.Text = "Quản lý bàn"
            qlloaiphong.Text = "Các loại bàn"
            giabia.Text = "Giá bàn"
            dsphong.Text = "Danh sách bàn"
            giabia.Text = "Cài giá bàn"
        End If

        If license.quanlychinh <> 0 Then banggiaks.Visible = False
        ' Moving to the next tab raises SelectedTabChanged, so a content form is embedded as soon
        ' as the window opens; SuperTabItem1 is hidden only after this.
        SuperTabControl1.SelectNextTab()
        SuperTabItem1.Visible = False
        ' The machdien tab is hidden only when all three hold: phancung is 0, tichhopkhoatu
        ' returns False and loaikhoatu is 0.
        If license.lic.phancung = 0 And Not license.tichhopkhoatu() And setting.loaikhoatu = 0 Then
            machdien.Visible = False
        End If
        ' Runs after every caption change above, so it sees the final texts.
        dich(Me)
    End Sub

    Private Sub SuperTabControl1_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        ' Every selection constructs a fresh form instance and disables its btnthoat button; a tab
        ' matching no branch embeds nothing.
        If SuperTabControl1.SelectedTab Is qlloaiphong Then
            Dim form As New frmLoaiPhong
            form.btnthoat.Enabled = False
            showfrmintab(form, SuperTabControlPanel6)
        ElseIf SuperTabControl1.SelectedTab Is banggiaks Then
            Dim form As New frmBangGia
            form.btnthoat.Enabled = False
            showfrmintab(form, SuperTabControlPanel7)
        ElseIf SuperTabControl1.SelectedTab Is copygia Then
            Dim form As New frmCopygiaphong
            form.btnthoat.Enabled = False
            showfrmintab(form, SuperTabControlPanel8)
        ElseIf SuperTabControl1.SelectedTab Is giabia Then
            Dim form As New frmgiaBiA
            form.btnthoat.Enabled = False
            showfrmintab(form, SuperTabControlPanel9)
        ElseIf SuperTabControl1.SelectedTab Is giathoidiem Then
            Dim form As New frmgiathoidiem
            form.btnthoat.Enabled = False
            showfrmintab(form, SuperTabControlPanel10)
        ElseIf SuperTabControl1.SelectedTab Is qlkhuvuc Then
            Dim form As New frmKhuVuc
            form.btnthoat.Enabled = False
            showfrmintab(form, SuperTabControlPanel11)
        ElseIf SuperTabControl1.SelectedTab Is dsphong Then
            Dim form As New frmPhong
            form.btnthoat.Enabled = False
            showfrmintab(form, SuperTabControlPanel12)
        ElseIf SuperTabControl1.SelectedTab Is machdien Then
            Dim form As New frmMach
            form.btnthoat.Enabled = False
            showfrmintab(form, SuperTabControlPanel13)
        ElseIf SuperTabControl1.SelectedTab Is tabgiatheokhach Then
            Dim form As New frmgiatheokhach
            form.btnthoat.Enabled = False
            showfrmintab(form, SuperTabControlPanel14)
        ElseIf SuperTabControl1.SelectedTab Is tabmagiamgia Then
            ' Unlike the other branches, btnthoat is left enabled here.
            Dim form As New frmMaGiamGia
            showfrmintab(form, SuperTabControlPanel15)
        End If
    End Sub

    Private Sub frmqlphong_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' When online, quanlychinh values 1 and 2 each open their own help page, and any other
        ' value opens the third.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://docs.example/hdbida/index.htm#t=Th%C3%AAm_lo%E1%BA%A1i_ph%C3%B2ng.htm")
            ElseIf license.quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://docs.example/hdkara/index.htm#t=Th%C3%AAm_lo%E1%BA%A1i_ph%C3%B2ng.htm")
            Else
                System.Diagnostics.Process.Start("https://docs.example/hdhotel/index.htm#t=Th%C3%AAm_lo%E1%BA%A1i_ph%C3%B2ng.htm")
            End If
        Else
            ' Offline lookup order is help plus the quanlychinh value in the startup folder
            ' (help2.pdf for value 2), then help.pdf, then a message box.
            If IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub

End Class
