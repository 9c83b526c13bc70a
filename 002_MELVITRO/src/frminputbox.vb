Option Compare Text
''' <summary>
''' Asks for one line of text (input_box). kq holds the text after OK, "" after cancel.
''' </summary>
Public Class frminputbox
    Public kq As String = ""

    Private Sub frminputbox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dich(btnok)
        dich(btnthoat)
    End Sub

    Private Sub btnok_Click(sender As Object, e As EventArgs) Handles btnok.Click
        kq = txtkq.Text
        Me.Close()
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        kq = ""
        Me.Close()
    End Sub
End Class
