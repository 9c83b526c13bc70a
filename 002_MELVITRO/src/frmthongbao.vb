''' <summary>
''' Closes this DotNetBar Office-style form on the first tick of Timer1 or on a click of btnthoat.
''' </summary>
Public Class frmthongbao
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub


    Private Sub btnthoat_Click(sender As System.Object, e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
