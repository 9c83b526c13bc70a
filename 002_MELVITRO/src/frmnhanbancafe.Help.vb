' Handles the form's title-bar Help button by opening documentation. With an internet connection
' it opens an online page picked by license.quanlychinh; otherwise it looks for a local PDF in the
' application's startup folder.
Imports System.ComponentModel
Imports System.IO
Imports DevComponents.DotNetBar
Partial Public Class frmnhanbancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub frmnhanbancafe_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        If IsConnectedToInternet() Then
            ' Values 1 and 2 each pick their own page, and any other value falls through to the
            ' third page.
            If license.quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://help.example/hdbida/index.htm#t=Ch%E1%BB%89nh_s%E1%BB%ADa_nh%E1%BA%ADn_ph%C3%B2ng.htm")
            ElseIf license.quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://help.example/hdkara/index.htm#t=M%E1%BB%9F_ph%C3%B2ng_cho_kh%C3%A1ch.htm")
            Else
                System.Diagnostics.Process.Start("https://help.example/hdhotel/index.htm#t=Kh%C3%A1ch_l%E1%BA%BB.htm")
            End If

        Else
            ' Offline lookup tries the numbered file first (help2.pdf when quanlychinh is 2), then
            ' the generic help.pdf, and shows a message only when neither exists.
            If File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            Else
                If File.Exists(Application.StartupPath & "/help.pdf") Then
                    Process.Start(Application.StartupPath & "/help.pdf")
                Else
                    MsgBox("Không tìm thấy tài liệu")
                End If
            End If
        End If
    End Sub
End Class
