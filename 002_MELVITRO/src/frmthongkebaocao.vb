''' <summary>
''' Hosts a report screen: a tab control whose tabs each get a newly built report form, placed in
''' that tab's own panel through showfrmintab when the tab is selected. The load handler shapes the
''' tab set first. license.quanlychinh decides captions and hidden tabs, phanquyen2 checks with
''' indices 9, 11, 13, 14 and 25 hide more tabs, and setting values control tabbckiemtoan and
''' tabtichdiem. Several tabs share one report form class and differ only by the loaibaocao value
''' set before showing. Escape closes the form, closing disposes it, and the help button opens
''' online or local help chosen by quanlychinh.
''' </summary>
Public Class frmthongkebaocao

    Private Sub frmthongkebaocao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Uses the full bounds of the primary screen, not its working area, so the form can cover
        ' the taskbar.
        Me.Bounds = Screen.PrimaryScreen.Bounds


        ' For quanlychinh values 4 and 1, three tab captions are replaced and both bcdonphong and
        ' bcdatphong are hidden; any other value keeps the designer captions.
        If license.quanlychinh = 4 Or license.quanlychinh = 1 Then

            bcnhanphong.Text = "Báo cáo nhận bàn"
            bctraphong.Text = "Báo cáo thanh toán"
            bcchuyenphong.Text = "Báo cáo đổi bàn"
            bcdonphong.Visible = False

            tinhtrangphong.Text = "Các bàn hiện tại"
            bcdatphong.Visible = False

        End If

        ' Value 2 keeps the captions but also hides bcdatphong, so bcdatphong stays only for
        ' values other than 1, 2 and 4.
        If license.quanlychinh = 2 Then
            bcdatphong.Visible = False
        End If

        ' SuperTabItem1 matches no branch of the selection handler, so selecting it builds no
        ' report at load; hiding it afterwards leaves every panel empty until the user picks a
        ' tab.
        tab.SelectedTab = SuperTabItem1
        SuperTabItem1.Visible = False

        ' When phanquyen2(9) is False, seven tabs are hidden. When it is True, tabbckiemtoan still
        ' appears only if setting.kiemtoandem is set, so both conditions must hold.
        If Not phanquyen2(9) Then
            bcdoanhthu.Visible = False
            bcnhanphong.Visible = False
            bctraphong.Visible = False
            tabbcthuchitonghop.Visible = False
            tabphantichdoanhthu.Visible = False
            tabbckiemtoan.Visible = False
            bctraphongchitiet.Visible = False
        Else
            tabbckiemtoan.Visible = setting.kiemtoandem
        End If

        If Not phanquyen2(11) Then
            bcchuyenphong.Visible = False
        End If

        ' bckho is hidden if either check 13 or check 14 fails; it stays visible only when both
        ' return True.
        If Not phanquyen2(13) Then
            bckho.Visible = False
        End If
        If Not phanquyen2(14) Then
            bckho.Visible = False
        End If

        If Not phanquyen2(25) Then
            bcchiphi.Visible = False
        End If

        ' Applied whatever the phanquyen2 results, so this tab depends only on the setting flag.
        tabtichdiem.Visible = setting.chucnang(setting.type_chucnang.tichdiem)

        ' Called last, after every caption and visibility change above.
        dich(Me)

    End Sub

    ''' <summary>
    ''' Every selection builds a new form instance, even when a tab is selected again. A tab with no
    ''' branch here, such as SuperTabItem1, shows nothing.
    ''' </summary>
    Private Sub SuperTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tab.SelectedTabChanged
        If tab.SelectedTab Is bcdoanhthu Then
            Dim a As New frmbaocao_doanhthu
            showfrmintab(a, SuperTabControlPanel2)
        ElseIf tab.SelectedTab Is bcnhanphong Then
            ' Same class as bcdoanhthu. loaibaocao picks the variant: 1 here, 2 for bctraphong, 4
            ' for bctraphongchitiet, while bcdoanhthu keeps the default.
            Dim a As New frmbaocao_doanhthu
            a.loaibaocao = 1
            showfrmintab(a, SuperTabControlPanel3)
        ElseIf tab.SelectedTab Is bctraphong Then
            Dim a As New frmbaocao_doanhthu
            a.loaibaocao = 2
            showfrmintab(a, SuperTabControlPanel4)
        ElseIf tab.SelectedTab Is bcchuyenphong Then
            Dim a As New frmbaocaochuyenphong
            showfrmintab(a, SuperTabControlPanel5)
        ElseIf tab.SelectedTab Is bcdonphong Then
            ' frmbaocaochuyenphong is shared the same way: the default for bcchuyenphong, 1 here,
            ' and 2 for bcsuaphong.
            Dim a As New frmbaocaochuyenphong
            a.loaibaocao = 1
            showfrmintab(a, SuperTabControlPanel6)
        ElseIf tab.SelectedTab Is bckho Then
            Dim a As New frmbaocaokhotonghop
            showfrmintab(a, SuperTabControlPanel7)
        ElseIf tab.SelectedTab Is bctamtru Then
            Dim a As New frmbaocaokhachhang
            showfrmintab(a, SuperTabControlPanel10)
        ElseIf tab.SelectedTab Is tinhtrangphong Then
            Dim a As New frmbaocaotinhtrangphong
            showfrmintab(a, SuperTabControlPanel11)
        ElseIf tab.SelectedTab Is bcchiphi Then
            Dim a As New frmbaocaothuchi
            a.loaibaocao = 0
            showfrmintab(a, SuperTabControlPanel13)
        ElseIf tab.SelectedTab Is bcdatphong Then
            Dim a As New frmbaocaodatphong
            showfrmintab(a, SuperTabControlPanel16)
        ElseIf tab.SelectedTab Is bcgiaoca Then
            Dim a As New frmbaocaogiaoca
            a.loaibaocao = -1
            showfrmintab(a, SuperTabControlPanel17)
        ElseIf tab.SelectedTab Is bcsuaphong Then
            Dim a As New frmbaocaochuyenphong
            a.loaibaocao = 2
            showfrmintab(a, SuperTabControlPanel9)
        ElseIf tab.SelectedTab Is bccongno Then
            Dim a As New frmbaocaocongno
            showfrmintab(a, SuperTabControlPanel8)
        ElseIf tab.SelectedTab Is tabbcthuchitonghop Then
            Dim a As New frmbaocaothuchitonghop
            showfrmintab(a, SuperTabControlPanel12)
        ElseIf tab.SelectedTab Is tabbcintamtinh Then
            Dim a As New frmbaocaointamtinh
            showfrmintab(a, SuperTabControlPanel14)
        ElseIf tab.SelectedTab Is tabphantichdoanhthu Then
            Dim a As New frmphantichdoanhthu
            showfrmintab(a, SuperTabControlPanel18)
        ElseIf tab.SelectedTab Is tabbckiemtoan Then
            Dim a As New frmbaocaokiemtoan
            showfrmintab(a, SuperTabControlPanel19)
        ElseIf tab.SelectedTab Is bctraphongchitiet Then
            Dim a As New frmbaocao_doanhthu
            a.loaibaocao = 4
            showfrmintab(a, SuperTabControlPanel20)
        ElseIf tab.SelectedTab Is tabbctheoca Then
            Dim a As New frmbaocaotheoca
            showfrmintab(a, SuperTabControlPanel21)
        ElseIf tab.SelectedTab Is tabtichdiem Then
            Dim a As New frmbaocaotichdiem
            showfrmintab(a, SuperTabControlPanel22)
        End If
    End Sub

    Private Sub frmthongkebaocao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyValue 27 is the Escape key.
        If e.KeyValue = 27 Then
            Me.Close()
        End If
    End Sub

    Private Sub frmthongkebaocao_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form and its controls as soon as it closes.
        Me.Dispose()
    End Sub

    Private Sub frmthongkebaocao_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        ' Online, quanlychinh 1 and 2 each open their own help page, and every other value, 4
        ' included, gets the third page.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://huongdan.example/hdbida/index.htm?#rhsyns=%20&t=B%C3%A1o_c%C3%A1o_doanh_thu1.htm")
            ElseIf license.quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://huongdan.example/hdkara/index.htm#t=B%C3%A1o_c%C3%A1o_doanh_thu1.htm&rhsearch=giao%20ca&rhsyns=%20")
            Else
                System.Diagnostics.Process.Start("https://huongdan.example/hdhotel/index.htm?#rhsyns=%20&t=B%C3%A1o_c%C3%A1o_doanh_thu.htm&rhsearch=%C4%91%E1%BB%93%20kh%C3%A1ch%20qu%C3%AAn")
            End If

        Else
            ' Offline, the code first tries a file named help plus the quanlychinh number, e.g.
            ' help2.pdf for value 2. It then falls back to help.pdf, and shows a message box if
            ' neither exists.
            If IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf IO.File.Exists(Application.StartupPath + "/help.pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath + "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If

    End Sub
End Class
