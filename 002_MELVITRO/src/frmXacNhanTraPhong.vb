''' <summary>
''' Dialog that sets OK to True and closes only through the confirm button, so the caller can read
''' OK once it has closed.
''' </summary>
Public Class frmXacNhanTraPhong

    Public OK = False

    Private Sub LabelX18_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnthoat_Click_1(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()

    End Sub

    Private Sub btntraphong_Click(sender As Object, e As EventArgs) Handles btntraphong.Click
        Me.OK = True
        Me.Close()

    End Sub

    Private Sub txtkhachdua_ValueChanged(sender As Object, e As EventArgs) Handles txtkhachdua.ValueChanged
        ' Change owed is the tendered amount minus the payment, e.g. 500 - 350 = 150; it is
        ' recalculated only when the tendered amount changes.
        txttralai.Value = txtkhachdua.Value - txtthanhtoan.Value

    End Sub
End Class
