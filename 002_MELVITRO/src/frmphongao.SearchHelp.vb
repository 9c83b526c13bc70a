' Handles two actions on the frmphongao form. Pressing Enter in the search box, when the mavach
' feature is on, finds the first visible dgvkho row whose column 11 equals the typed text. It then
' selects that row's column-12 cell and runs dgvkho_CellContentClick as if that cell had been
' clicked. The help button opens an online page chosen by quanlychinh when connected, or a local
' PDF otherwise. Option Compare Text makes the = string tests here ignore case.
Option Compare Text
Imports System.IO
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Partial Public Class frmphongao
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub txttimkiem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttimkiem.KeyPress
        ' And evaluates both sides, so chucnang is called on every keypress, not only on Enter.
        If e.KeyChar = Chr(13) And chucnang(setting.type_chucnang.mavach) Then
            If txttimkiem.Text <> "" Then
                ' Hidden rows are skipped, and Exit For stops at the first match: if rows 2 and 5
                ' both match, only row 2 is opened.
                For i As Integer = 0 To dgvkho.Rows.Count - 1
                    If dgvkho.Rows(i).Visible = True Then
                        If dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                            Dim cell As Object = dgvkho.Rows(i).Cells(12)
                            dgvkho.CurrentCell = cell
                            ' The event args carry column 12 and row i, matching the cell just
                            ' made current.
                            dgvkho_CellContentClick(cell, New System.Windows.Forms.DataGridViewCellEventArgs(12, i))
                            ' The box is cleared only on a match, so unmatched text stays for
                            ' correction.
                            txttimkiem.Text = ""
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub frmphongao_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        If IsConnectedToInternet() Then
            ' quanlychinh 1 and 2 each have their own page; any other value, including 0, falls to
            ' the third.
            If quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://docs.example/hdbida/index.htm#t=B%C3%A1o_c%C3%A1o_doanh_thu1.htm")
            ElseIf quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://docs.example/hdkara/index.htm#t=Ch%E1%BB%A9c_n%C4%83ng_ph%C3%B2ng_%E1%BA%A3o.htm")
            Else
                System.Diagnostics.Process.Start("https://docs.example/hdhotel/index.htm#t=In_ho%C3%A1_%C4%91%C6%A1n_t%E1%BA%A1i_ph%C3%B2ng_%E1%BA%A3o.htm")
            End If
        Else
            ' With quanlychinh = 2 this looks for help2.pdf, then falls back to help.pdf.
            If File.Exists(Application.StartupPath + "/help" + CStr(quanlychinh) + ".pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath + "/help" + CStr(quanlychinh) + ".pdf")
            Else
                If File.Exists(Application.StartupPath + "/help.pdf") Then
                    System.Diagnostics.Process.Start(Application.StartupPath + "/help.pdf")
                Else
                    MsgBox("Không tìm thấy tài liệu")
                End If
            End If
        End If
    End Sub
End Class
