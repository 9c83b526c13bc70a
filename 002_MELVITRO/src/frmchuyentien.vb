' A dialog for choosing another occupied room (status 1 or 4) to receive a transfer, or, when
' suapostien is True, a room for POS edits with an extra NONE entry. Load fills the combo from the
' phong table. The checkbox can narrow the list to rooms in the current room's booking. The
' confirm button hands the chosen ma_hd back through mathuephong and closes the form. The view
' button opens a detail form for the selected room, and the help button opens online or local
' documentation.
Imports System.ComponentModel

Public Class frmchuyentien
    Public p As phong
    ''' <summary>
    ''' Receives the selected ma_hd when the form closes through the confirm button, and stays
    ''' Nothing if the form is cancelled.
    ''' </summary>
    Public mathuephong As String
    ''' <summary>
    ''' Set True only in normal mode with a selection, so callers in suapostien mode must read
    ''' mathuephong instead.
    ''' </summary>
    Public OK As Boolean = False
    Public suapostien As Boolean = False

    ''' <summary>
    ''' p must be set before showing unless suapostien is True. The group checkbox reads p.maphong
    ''' when p is set and does nothing otherwise.
    ''' </summary>
    Private Sub frmchuyentien_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If suapostien = False Then
            txttenphong.Text = p.tenphong
        End If
        Dim tb As New DataTable
        If suapostien = True Then
            tb = filltb("select ma_hd, ten_phong from phong where trang_thai = 1 or trang_thai = 4 ")
            btndoi_phong.Text = "Sửa Pos tiền"
            ' Appends a row displayed as NONE so the user can choose no room.
            tb.Rows.Add("", "NONE")

        Else
            ' Excludes the current room itself from the possible targets.
            tb = filltb("select ma_hd, ten_phong from phong where ma_phong <> " & p.maphong & " and  ( trang_thai = 1 or trang_thai = 4 ) ")
        End If
        cbbmaphongmoi.DataSource = tb
        cbbmaphongmoi.DisplayMember = "ten_phong"
        cbbmaphongmoi.ValueMember = "ma_hd"
        dich(Me)
    End Sub

    Private Sub CheckBoxX1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxX1.CheckedChanged
        If p Is Nothing Then Exit Sub
        If CheckBoxX1.Checked = True Then
            ' Finds the booking number of the current room's active rental by matching
            ' thue_phong.hd_thue to phong.ma_hd.
            Dim tbmahd As DataTable = filltb("select madatphong from thue_phong inner join phong on thue_phong.hd_thue = phong.ma_hd where ma_phong = " & p.maphong)
            If tbmahd.Rows.Count > 0 Then
                Dim mahd = tbmahd.Rows(0)(0)
                Dim tb = filltb("select ma_hd, ten_phong from phong inner join thue_phong on phong.ma_hd = thue_phong.hd_thue where ma_phong <> " & p.maphong & " and ( trang_thai = 1 or trang_thai = 4 ) and madatphong = " & mahd)

                ' If no other occupied room shares the booking, the list bound earlier stays
                ' unchanged.
                If tb.Rows.Count > 0 Then
                    cbbmaphongmoi.DataSource = tb
                    cbbmaphongmoi.DisplayMember = "ten_phong"
                    cbbmaphongmoi.ValueMember = "ma_hd"
                End If
            End If
        Else
            ' Unchecking restores the same list that Load binds in normal mode.
            Dim tb As DataTable = filltb("select ma_hd, ten_phong from phong where ma_phong <> " & p.maphong & " and  ( trang_thai = 1 or trang_thai = 4 ) ")
            cbbmaphongmoi.DataSource = tb
            cbbmaphongmoi.DisplayMember = "ten_phong"
            cbbmaphongmoi.ValueMember = "ma_hd"
        End If
    End Sub

    Private Sub btnhuy_Click(sender As Object, e As EventArgs) Handles btnhuy.Click
        Me.Close()
    End Sub

    Private Sub btndoi_phong_Click(sender As Object, e As EventArgs) Handles btndoi_phong.Click
        If suapostien = True Then
            ' No selection check here, so the value may come from the NONE row.
            mathuephong = cbbmaphongmoi.SelectedValue
            Me.Close()
        Else
            ' An empty list gives index -1, so the click does nothing and the form stays open.
            If cbbmaphongmoi.SelectedIndex >= 0 Then
                mathuephong = cbbmaphongmoi.SelectedValue
                OK = True
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnxem_Click(sender As Object, e As EventArgs) Handles btnxem.Click
        Dim t As New thuephong(cbbmaphongmoi.SelectedValue)
        Dim tt As New ttphong(t.maphong)
        ' The last digit of theloai picks the form: 12 Mod 10 = 2 opens frmthuephong, while 13
        ' gives 3 and opens frmnhanbancafe. Both forms hide the same two panels.
        If (tt.lp.theloai Mod 10 = 0) Or (tt.lp.theloai Mod 10 = 2) Or (tt.lp.theloai Mod 10 = 5) Then

            Dim tp As New frmthuephong
            tp.GroupPanel3.Visible = False
            tp.GroupPanel6.Visible = False
            tp.ttp = tt
            tp.ShowDialog()
            tp.Dispose()
        Else
            Dim tp As New frmnhanbancafe
            tp.GroupPanel3.Visible = False
            tp.GroupPanel6.Visible = False
            tp.p = tt.p
            tp.lp = tt.lp
            tp.ShowDialog()
            tp.Dispose()

        End If

    End Sub

    Private Sub frmchuyentien_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' Cancelling stops the default help-cursor behaviour, so only the code below runs.
        e.Cancel = True

        If IsConnectedToInternet() Then
            If MELVITRO.license.quanlychinh = 1 Then
                Process.Start("https://help.hotelguide.example/hdbida/index.htm#t=Chuy%E1%BB%83n_ti%E1%BB%81n_sang_ph%C3%B2ng_kh%C3%A1c.htm")
            ElseIf MELVITRO.license.quanlychinh = 2 Then
                Process.Start("https://help.hotelguide.example/hdkara/index.htm#t=Chuy%E1%BB%83n_ti%E1%BB%81n_sang_ph%C3%B2ng_kh%C3%A1c.htm")
            Else
                Process.Start("https://help.hotelguide.example/hdhotel/index.htm#t=Chuy%E1%BB%83n_ti%E1%BB%81n_sang_ph%C3%B2ng_kh%C3%A1c.htm")
            End If
        Else
            ' For example, a quanlychinh of 2 gives help2.pdf in the startup folder, and help.pdf
            ' is the fallback.
            Dim str As String = Application.StartupPath & "/help" & MELVITRO.license.quanlychinh & ".pdf"
            If System.IO.File.Exists(str) Then
                Process.Start(str)
            ElseIf System.IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub

End Class
