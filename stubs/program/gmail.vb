' Stand-in for the Gmail API mail sender (Google.Apis.Gmail.v1, not served here and not reachable):
' builds the real message with MimeKit and writes it as an .eml file into the "outbox" folder
' beside the program instead of sending it.
Option Compare Text
Imports System.IO
Imports MimeKit

Module gmail
    ''' <summary>
    ''' Mail from setting.mailgui to every address in setting.mailnhan (";"-separated), HTML body,
    ''' with each listed file that exists attached (empty names are skipped). True when written.
    ''' </summary>
    Function sentmail(ByVal files() As String, ByVal tieude As String, ByVal noidung As String) As Boolean
        Try
            Dim thu As New MimeMessage()
            thu.From.Add(MailboxAddress.Parse(setting.mailgui))
            For Each mail As String In setting.mailnhan.Split(";"c)
                If mail.Trim <> "" Then thu.To.Add(MailboxAddress.Parse(mail.Trim))
            Next
            If thu.To.Count = 0 Then Return False
            thu.Subject = tieude
            thu.Date = DateTimeOffset.Now
            Dim body As New BodyBuilder()
            body.HtmlBody = noidung
            If files IsNot Nothing Then
                For Each f As String In files
                    ' The program builds its paths with "\"; the attachment is named by the file alone.
                    If f <> "" AndAlso File.Exists(f) Then body.Attachments.Add(Path.GetFileName(f.Replace("\"c, "/"c)), File.ReadAllBytes(f))
                Next
            End If
            thu.Body = body.ToMessageBody()
            Dim outbox As String = Path.Combine(Application.StartupPath, "outbox")
            If Not Directory.Exists(outbox) Then Directory.CreateDirectory(outbox)
            Dim tenfile As String = Path.Combine(outbox, DateTime.Now.ToString("yyMMdd_HHmmss_fff") & ".eml")
            Dim i As Integer = 0
            While File.Exists(tenfile)
                i = i + 1
                tenfile = Path.Combine(outbox, DateTime.Now.ToString("yyMMdd_HHmmss_fff") & "_" & i & ".eml")
            End While
            thu.WriteTo(tenfile)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The sign-in gives back the account's refresh token; here it is the one the program keeps
    ''' (setting row 6 value2, decoded into setting.gmail_token_refresh).
    ''' </summary>
    Function get_token_refresh() As String
        Return setting.gmail_token_refresh
    End Function
End Module
