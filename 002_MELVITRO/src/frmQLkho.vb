' Hosts the warehouse screens as tabs of one form. On load it hides the tabs that the phanquyen2
' checks or the settings exclude. Each time the selected tab changes, it builds a fresh child form
' and embeds it in that tab's panel, except the lock tab, which opens a modal dialog. The help
' button opens an online page when connected and a local PDF otherwise.
Imports System.ComponentModel
Public Class frmQLkho


    Private Sub frmQLkho_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Bounds covers the whole primary screen, including the taskbar area.
        Me.Bounds = Screen.PrimaryScreen.Bounds
        ' Changing the selection here raises SelectedTabChanged, so a form is loaded into a tab as
        ' soon as the window opens.
        tabkho.SelectNextTab()
        tablockho.Visible = setting.lockho
        SuperTabItem1.Visible = False
        ' Each phanquyen2 call takes a numeric or Chuc_nang code, and a False result hides the
        ' matching tab.
        If Not phanquyen2(62) Then
            chuyenhangnoibo.Visible = False
        End If
        If Not phanquyen2(6) Then
            nhaphang.Visible = False
        End If
        If Not phanquyen2(Chuc_nang.Cho_phep_them_hang_moi) Then
            danhsachkho.Visible = False
        End If
        If Not phanquyen2(23) Then
            tabdinhluong.Visible = False
        End If
        If setting.quydoidonvi = False Then
            tabquydoi.Visible = False
        End If
        If setting.chucnang(setting.type_chucnang.setkhomau) = False Then  'set kho mau 8
            tabsetkhomau.Visible = False
        End If
        ' Unlike the checks above, these lines set visibility both ways, so the tab is shown
        ' whenever the check passes.
        tabbckho.Visible = phanquyen2(55)
        chuyenhangnoibo.Visible = phanquyen2(62)
        dich(CType(Me, DevComponents.DotNetBar.OfficeForm))
    End Sub


    Private Sub SuperTabControl1_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabkho.SelectedTabChanged
        frmMAIN.ngaygio = Date.Now
        If tabkho.SelectedTab Is qlhanghoa Then
            ' A new instance is created on every switch, so returning to a tab reloads its form
            ' and drops its earlier state.
            Dim dangky As New frmhanghoa
            dangky.btnthoat.Enabled = False
            showfrmintab(dangky, SuperTabControlPanel1)
        ElseIf tabkho.SelectedTab Is danhsachkho Then
            Dim dangky As New frmdanhsachkho
            showfrmintab(dangky, SuperTabControlPanel2)
        ElseIf tabkho.SelectedTab Is nhaphang Then
            Dim dangky As New frmNhapHang
            dangky.btnthoat.Enabled = False
            showfrmintab(dangky, SuperTabControlPanel3)
        ElseIf tabkho.SelectedTab Is chuyenhangnoibo Then
            Dim dangky As New frmchuyenhangnoibo
            showfrmintab(dangky, SuperTabControlPanel9)
        ElseIf tabkho.SelectedTab Is tabdinhluong Then
            Dim dangky As New frmdinhluong
            showfrmintab(dangky, SuperTabControlPanel10)
        ElseIf tabkho.SelectedTab Is tabchebien Then
            Dim dangky As New frmchebienthucong
            showfrmintab(dangky, SuperTabControlPanel11)
        ElseIf tabkho.SelectedTab Is tabquydoi Then
            Dim dangky As New frmquydoidonvi
            showfrmintab(dangky, SuperTabControlPanel12)
        ElseIf tabkho.SelectedTab Is tabbckho Then
            Dim dangky As New frmbaocaokhotonghop
            showfrmintab(dangky, SuperTabControlPanel13)
        ElseIf tabkho.SelectedTab Is tabbanhang Then
            Dim dangky As New frmBanHang
            showfrmintab(dangky, SuperTabControlPanel4)
        ElseIf tabkho.SelectedTab Is tablockho Then
            ' The lock tab embeds nothing, and ShowDialog blocks until that dialog closes.
            Dim dangky As New frmlockho
            dangky.ShowDialog()
        ElseIf tabkho.SelectedTab Is tabsetkhomau Then
            Dim dangky As New frmsetkhomau
            showfrmintab(dangky, SuperTabControlPanel7)
        End If
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub


    Private Sub frmQLkho_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        If IsConnectedToInternet() Then
            ' Values 0, 1 and 2 each select their own page, and any other value falls back to the
            ' page used for 0.
            If license.quanlychinh = 0 Then
                Process.Start("https://docs.example/hdhotel/index.htm#t=Th%C3%AAm_d%E1%BB%8Bch_v%E1%BB%A5.htm")
            ElseIf license.quanlychinh = 1 Then
                Process.Start("https://docs.example/hdbida/index.htm#t=Th%C3%AAm_d%E1%BB%8Bch_v%E1%BB%A5.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://docs.example/hdkara/index.htm#t=Th%C3%AAm_d%E1%BB%8Bch_v%E1%BB%A5.htm")
            Else
                Process.Start("https://docs.example/hdhotel/index.htm#t=Th%C3%AAm_d%E1%BB%8Bch_v%E1%BB%A5.htm")
            End If
        Else
            ' The file name embeds the license value, so 2 looks for help2.pdf in the startup
            ' folder. If that file is missing, help.pdf is tried, and then a not-found message is
            ' shown.
            If System.IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") = True Then
                Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf System.IO.File.Exists(Application.StartupPath & "/help.pdf") = True Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub


End Class
