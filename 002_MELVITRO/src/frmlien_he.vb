Option Compare Text
''' <summary>
''' Contact page, shown when the software and contact buttons find no internet connection.
''' </summary>
Public Class frmlien_he

    Private Sub frmlien_he_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dich(Me)
    End Sub

    Private Sub lnkweb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkweb.LinkClicked
        Try
            System.Diagnostics.Process.Start(lnkweb.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
