''' <summary>
''' A confirmation dialog: closing with the exit button leaves OK False, while the edit button sets
''' OK True only after a valid note.
''' </summary>
Public Class frmsuakiemtoan
    Public OK = False
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub btnedt_Click(sender As Object, e As EventArgs) Handles btnedt.Click

        ' Spaces are trimmed first, so "  abcd " counts as four characters and is rejected, while
        ' "abcde" passes.
        If txtghichu.Text.Trim.Length < 5 Then
            MsgBox("Vui lòng nhập rõ lý do sửa tiền phòng. Yêu cầu  > 5 ký tự.")
            Exit Sub
        End If
        OK = True
        Me.Close()
    End Sub
End Class
