' Edits the mail-report settings: sender account, recipient list and the daily, weekly and monthly
' send schedules. Load copies values from setting into the controls, and the account combo only
' records a pending sender and refresh token in two fields. Save writes whatever changed through
' setting, switches frmMAIN's three send timers and reloads setting. ButtonItem1 saves, then
' backdates the last-send times so each enabled report goes out at once. Option Compare Text makes
' every string comparison here case-insensitive, including the account-name checks in Load.
Option Compare Text
Imports System.ComponentModel
Public Class frmthietlap_Mail
    Private mahoa As New Raltavik.mahoa
    ''' <summary>
    ''' Pending sender and token. They start equal to setting, so Save writes nothing unless the
    ''' combo changed them.
    ''' </summary>
    Private mailguimoi = setting.mailgui
    Private matokenmoi = setting.gmail_token_refresh
    ''' <summary>
    ''' Stays False until Load finishes binding the combo, so the selection events raised while
    ''' binding are ignored.
    ''' </summary>
    Private run = False
    Private Sub frmThietLapMail_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ckmailngay.Checked = setting.mailngay
        ckmailtuan.Checked = setting.mailtuan
        ckmailthang.Checked = setting.mailthang
        ' An empty recipient string still splits into one element, so the grid then gets one blank
        ' row.
        Dim mail() = System.Text.RegularExpressions.Regex.Split(setting.mailnhan, ";")
        For i = 0 To mail.Length - 1 Step 1
            dgvmailnhan.Rows.Add(mail(i))
        Next
        cbbmailtuan.SelectedIndex = setting.mailtuan_chot
        dtpmailngay.Text = setting.mailngay_chot
        NumericUpDown1.Value = setting.mailthang_chot
        Dim dt As New DataTable
        dt.Columns.Add("tenmail")
        dt.Columns.Add("token")
        ' The current sender always comes first. Each built-in account is added only if it is not
        ' the current sender, which avoids a duplicate entry.
        dt.Rows.Add(setting.mailgui, setting.gmail_token_refresh)
        If setting.mailgui <> "account2@mail.example" Then dt.Rows.Add("account2@mail.example", "REFRESH_TOKEN_2_PLACEHOLDER")
        If setting.mailgui <> "account3@mail.example" Then dt.Rows.Add("account3@mail.example", "REFRESH_TOKEN_3_PLACEHOLDER")
        If setting.mailgui <> "account4@mail.example" Then dt.Rows.Add("account4@mail.example", "REFRESH_TOKEN_4_PLACEHOLDER")
        If setting.mailgui <> "account5@mail.example" Then dt.Rows.Add("account5@mail.example", "REFRESH_TOKEN_5_PLACEHOLDER")
        If setting.mailgui <> "account7@mail.example" Then dt.Rows.Add("account7@mail.example", "REFRESH_TOKEN_7_PLACEHOLDER")

        ' The extra entry has an empty token. The selection handler treats an empty value as a
        ' request to sign in to another account.
        dt.Rows.Add("Tài khoản khác", "")
        cbbchonmail.DataSource = dt
        cbbchonmail.DisplayMember = "tenmail"
        cbbchonmail.ValueMember = "token"
        cbbchonmail.SelectedValue = setting.gmail_token_refresh
        matokenmoi = setting.gmail_token_refresh
        dich(Me)
        run = True
    End Sub
    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        If matokenmoi <> setting.gmail_token_refresh Then
            setting.gmail_token_refresh = matokenmoi
            ' Only the encrypted token is written to slot 6 of Update_value2. The in-memory
            ' setting keeps the plain token.
            setting.Update_value2(6, mahoa.MaHoa(setting.gmail_token_refresh, 935, 5989))
        End If
        If mailguimoi <> setting.mailgui Then
            setting.mailgui = mailguimoi
            setting.Update_value1(6, setting.mailgui)
        End If

        Dim mail_nhan_moi As String = ""
        ' The last grid row is treated as the editing row and left out. For example, with three
        ' addresses entered, Count is 4 and i runs 0 to 2, giving "a;b;c" with no trailing
        ' separator.
        For i As Integer = 0 To dgvmailnhan.Rows.Count - 2 Step 1
            If i < dgvmailnhan.Rows.Count - 2 Then
                mail_nhan_moi &= dgvmailnhan.Rows(i).Cells(0).Value & ";"
            Else
                mail_nhan_moi &= dgvmailnhan.Rows(i).Cells(0).Value
            End If
        Next
        If setting.mailnhan <> mail_nhan_moi Then
            setting.mailnhan = mail_nhan_moi
            setting.Update_value1(7, setting.mailnhan)
        End If
        ' For each schedule, slots 2, 3 and 4 hold its value. Update_dk stores 1 or 0 for whether
        ' that schedule is on.
        If ckmailngay.Checked = True Then
            setting.Update_value1(2, dtpmailngay.Text)
            setting.Update_dk(2, 1)
        Else
            setting.Update_dk(2, 0)
        End If
        If ckmailtuan.Checked = True Then
            setting.Update_value1(3, cbbmailtuan.SelectedIndex.ToString)
            setting.Update_dk(3, 1)
        Else
            setting.Update_dk(3, 0)
        End If
        If ckmailthang.Checked = True Then
            ' The day of month is zero-padded to two digits. For example, 5 is stored as "05" and
            ' 12 as "12".
            If NumericUpDown1.Value > 9 Then
                setting.Update_value1(4, NumericUpDown1.Text)
                setting.Update_dk(4, 1)
            Else
                setting.Update_value1(4, "0" & NumericUpDown1.Text)
                setting.Update_dk(4, 1)
            End If
        Else
            setting.Update_dk(4, 0)
        End If
        frmMAIN.Timersentmailngay.Enabled = ckmailngay.Checked
        frmMAIN.Timersentmailtuan.Enabled = ckmailtuan.Checked
        frmMAIN.Timersentmailthang.Enabled = ckmailthang.Checked
        ' Reloads setting after the writes, so later reads see the saved values.
        setting.laythongtinnhanghi()
        Me.Close()
    End Sub
    Private Sub dgvmailnhan_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvmailnhan.CellContentClick
        ' A click in the second column removes the row, except on the last editing row or a
        ' header.
        If e.ColumnIndex = 1 And e.RowIndex >= 0 And e.RowIndex < dgvmailnhan.RowCount - 1 Then dgvmailnhan.Rows.RemoveAt(dgvmailnhan.CurrentRow.Index)
    End Sub
    Private Sub ButtonItem1_Click(sender As Object, e As EventArgs) Handles ButtonItem1.Click
        btnluu_Click(sender, e)
        ' Every last-send time is set 111 days before frmMAIN.ngaygio, with the time of day kept,
        ' so each schedule looks overdue.
        setting.Update_value2(2, (frmMAIN.ngaygio - New TimeSpan(111, 0, 0, 0)).ToString("HH:mm dd/MM/yyyy"))
        setting.Update_value2(3, (frmMAIN.ngaygio - New TimeSpan(111, 0, 0, 0)).ToString("HH:mm dd/MM/yyyy"))
        setting.Update_value2(4, (frmMAIN.ngaygio - New TimeSpan(111, 0, 0, 0)).ToString("HH:mm dd/MM/yyyy"))

        setting.mailngay_gui = (frmMAIN.ngaygio - New TimeSpan(111, 0, 0, 0))
        setting.mailtuan_gui = setting.mailngay_gui
        setting.mailthang_gui = setting.mailngay_gui

        ' 300000 ms is five minutes between timer checks.
        frmMAIN.Timersentmailngay.Interval = 300000
        frmMAIN.Timersentmailtuan.Interval = 300000
        frmMAIN.Timersentmailthang.Interval = 300000

        ' Only the kinds enabled in setting are sent right away.
        If setting.mailngay Then gui_mai.sentmailngay()
        If setting.mailtuan Then gui_mai.sentmailtuan()
        If setting.mailthang Then gui_mai.sentmailthang()

    End Sub

    Private Sub cbbchonmail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonmail.SelectedIndexChanged
        If Not run Then Exit Sub
        ' If the user declines or sign-in throws, the pending sender and token keep their earlier
        ' values, even though the combo shows the other-account entry.
        If cbbchonmail.SelectedValue = "" Then
            If MsgBox("Vui lòng đăng nhập vào tài khoản mới để xác nhận.", vbQuestion + vbYesNo, "Chọn tài khoản") = vbYes Then
                Try
                    Dim tenmoi As String = InputBox("Nhập tài khoản ở đây", "Tài khoản của bạn", "")
                    ' The token folder under the startup path is cleared before and after the
                    ' token request.
                    If IO.Directory.Exists(Application.StartupPath & "/token") Then IO.Directory.Delete(Application.StartupPath & "/token", True)
                    matokenmoi = gmail.get_token_refresh()
                    mailguimoi = tenmoi
                    If IO.Directory.Exists(Application.StartupPath & "/token") Then IO.Directory.Delete(Application.StartupPath & "/token", True)
                Catch ex As Exception
                    MsgBox("Lỗi. Vui lòng thử lại")
                End Try
            End If
        Else
            ' An ordinary choice just records the shown address and its token. Nothing is saved
            ' until Save is pressed.
            mailguimoi = cbbchonmail.Text
            matokenmoi = cbbchonmail.SelectedValue
        End If
    End Sub

    Private Sub frmthietlap_Mail_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' When online, the same help page opens whatever quanlychinh is. When offline,
        ' help<quanlychinh>.pdf is tried first, then help.pdf.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                Process.Start("https://docs.example/help/index.htm?#t=G%E1%BB%ADi_mail.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://docs.example/help/index.htm?#t=G%E1%BB%ADi_mail.htm")
            Else
                Process.Start("https://docs.example/help/index.htm?#t=G%E1%BB%ADi_mail.htm")
            End If
        Else
            If System.IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf System.IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
