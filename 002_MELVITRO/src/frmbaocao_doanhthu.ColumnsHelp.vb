' Event handlers for the revenue report form's grid and help button. The column menu items show or
' hide grid columns relative to the current cell. Printing first calls luuhienthidgv and then
' prints the grid under a title built from dtp1 and dtp2. The help button opens online
' documentation when connected, or otherwise falls back to local PDF files.
Imports System.ComponentModel
Partial Public Class frmbaocao_doanhthu
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Members carry explicit values 0 through 4.
    ''' </summary>
    Enum bcType
        baocaodoanhthu = 0
        baocaonhanphong = 1
        baocaotraphong = 2
        baocaogiaodich = 3
        baocaotraphongchitiet = 4
    End Enum

    Private Sub menuhiencot_Click(sender As Object, e As EventArgs) Handles menuhiencot.Click
        If dgv.CurrentCell Is Nothing Then Return
        Dim socot = dgv.CurrentCell.ColumnIndex
        dgv.CurrentCell = Nothing
        ' Shows the current column and its neighbours on each side. For example, with the current
        ' column at 0, the loop runs i from -1 to 1, the bounds check skips -1, and columns 0 and
        ' 1 become visible.
        For i = (socot - 1) To socot + 1
            If (i >= 0 And i < dgv.Columns.Count) Then
                dgv.Columns(i).Visible = True
            End If
        Next
    End Sub

    Private Sub btnprint_Click(sender As Object, e As EventArgs) Handles btnprint.Click
        ' The key passed to luuhienthidgv is the form name concatenated with loaibaocao.
        luuhienthidgv(dgv, Me.Name & loaibaocao)
        print_dgv(dgv, "Báo cáo doanh thu từ " + dtp1.Value.ToString("HH:mm dd/MM/yy") + " đến " + dtp2.Value.ToString("HH:mm dd/MM/yy"))
    End Sub

    Private Sub menuhienallcot_Click(sender As Object, e As EventArgs) Handles menuhienallcot.Click
        For i = 0 To dgv.Columns.Count - 1
            dgv.Columns(i).Visible = True
        Next
    End Sub

    Private Sub menuancot_Click_1(sender As Object, e As EventArgs) Handles menuancot.Click
        If dgv.CurrentCell Is Nothing Then Return
        Dim socot = dgv.CurrentCell.ColumnIndex
        dgv.CurrentCell = Nothing
        ' No bounds check is needed because the index comes from an existing current cell.
        dgv.Columns(socot).Visible = False
    End Sub

    Private Sub frmbaocao_doanhthu_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' Cancelling stops the form's default help-cursor mode, so only the handling below runs.
        e.Cancel = True
        If IsConnectedToInternet() = True Then
            If license.quanlychinh = 1 Then
                Process.Start("https://docs.example/hdhotel/index.htm#t=In_h%C3%B3a_%C4%91%C6%A1n_tr%E1%BA%A3.htm&rhsearch=h%C3%B3a%20%C4%91%C6%A1n&rhsyns=%20&rhhlterm=h%C3%B3a%20%C4%91%C6%A1n")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://docs.example/hdhotel/index.htm#t=In_h%C3%B3a_%C4%91%C6%A1n_tr%E1%BA%A3.htm&rhsearch=h%C3%B3a%20%C4%91%C6%A1n&rhsyns=%20&rhhlterm=h%C3%B3a%20%C4%91%C6%A1n")
            Else
                Process.Start("https://docs.example/hdhotel/index.htm#t=In_h%C3%B3a_%C4%91%C6%A1n_tr%E1%BA%A3.htm&rhsearch=h%C3%B3a%20%C4%91%C6%A1n&rhsyns=%20&rhhlterm=h%C3%B3a%20%C4%91%C6%A1n")
            End If
        Else
            ' Offline, the handler tries a PDF named after license.quanlychinh (a value of 2 gives
            ' help2.pdf), then help.pdf, and finally shows a message box.
            If IO.File.Exists(Application.StartupPath + "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath + "/help" & license.quanlychinh & ".pdf")
            Else
                If IO.File.Exists(Application.StartupPath + "/help.pdf") Then
                    Process.Start(Application.StartupPath + "/help.pdf")
                Else
                    MsgBox("Không tìm thấy tài liệu")
                End If
            End If
        End If
    End Sub
End Class
