' Hosts four user-management sub-forms (accounts, groups, account permissions and group
' permissions) inside the panels of a full-screen tab control. Each time a tab is selected, the
' matching form is built new, and showfrmintab empties that panel and embeds the form borderless
' and maximized. Load sizes the window to the primary screen, selects the accounts tab and passes
' the form to dich. The help handler opens online help when connected, or a local PDF when not,
' chosen by quanlychinh.
Option Compare Text
Imports DevComponents.DotNetBar

Public Class frmquanlynguoidung

    ''' <summary>
    ''' A tab change always builds a fresh form rather than reusing one. Its btnthoat is disabled,
    ''' which leaves closing to this window's own btnthoat.
    ''' </summary>
    Private Sub SuperTabControl1_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        If SuperTabControl1.SelectedTab Is qltaikhoan Then
            Dim frm As New frmTaiKhoan
            frm.btnthoat.Enabled = False
            showfrmintab(frm, SuperTabControlPanel1)
        ElseIf SuperTabControl1.SelectedTab Is qlnhom Then
            Dim frm As New frmNhomnguoidung
            frm.btnthoat.Enabled = False
            showfrmintab(frm, SuperTabControlPanel2)
        ElseIf SuperTabControl1.SelectedTab Is pqtaikhoan Then
            Dim frm As New frmphan_quyen
            frm.btnthoat.Enabled = False
            showfrmintab(frm, SuperTabControlPanel3)
        ElseIf SuperTabControl1.SelectedTab Is pqnhom Then
            Dim frm As New frmphan_quyen_nhom
            frm.btnthoat.Enabled = False
            showfrmintab(frm, SuperTabControlPanel4)
        End If
    End Sub
    Private Sub showfrmintab(frm As Form, tab As DevComponents.DotNetBar.SuperTabControlPanel)
        ' Dispose and Clear remove the form from the last visit so only one instance shows per panel.
        For i As Integer = tab.Controls.Count - 1 To 0 Step -1
            If TypeOf tab.Controls(i) Is Form Then tab.Controls(i).Dispose()
        Next
        tab.Controls.Clear()
        'Thay đổi form
        frm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        frm.WindowState = System.Windows.Forms.FormWindowState.Maximized
        ' TopLevel must be False before Parent is set, because a top-level form cannot be added as
        ' a child control.
        frm.TopLevel = False

        frm.Parent = tab
        frm.Show()
    End Sub
   

    Private Sub frmquanlynguoidung_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Bounds = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        SuperTabControl1.SelectedTab = qltaikhoan
        SuperTabItem2.Visible = False
        dich(Me)
    
    End Sub

    Private Sub btnthoat_Click(sender As System.Object, e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmquanlynguoidung_HelpButtonClicked(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        If IsConnectedToInternet() Then
            ' Values 1 and 2 each open their own online help set; any other value falls through to
            ' the third.
            If quanlychinh = 1 Then
                Process.Start("https://docs.example/hdbida/index.htm#t=Ng%C6%B0%E1%BB%9Di_d%C3%B9ng.htm")
            ElseIf quanlychinh = 2 Then
                Process.Start("https://docs.example/hdkara/index.htm#t=Ng%C6%B0%E1%BB%9Di_d%C3%B9ng.htm")
            Else
                Process.Start("https://docs.example/hdhotel/index.htm#t=Ng%C6%B0%E1%BB%9Di_d%C3%B9ng.htm")
            End If
        Else
            ' For example, quanlychinh = 2 first looks for help2.pdf, then falls back to help.pdf.
            ' The message shows only when neither file exists.
            If IO.File.Exists(Application.StartupPath & "/help" & quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & quanlychinh & ".pdf")
            ElseIf IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
