' A dialog edits the quantity and unit price of one line item keyed by madichvu and manhaphang.
' Load fills the inputs from a chitietlohang, OK saves the new values and passes the change in
' total to lohang.Update_chenhlech, and ok tells the caller the dialog was confirmed. With
' manhaphang at 0, nothing is loaded or saved.
Option Compare Text
Public Class frmdoigia
    Public manhaphang As Integer = 0
    Public madichvu As Integer = 0
    Public ok As Boolean = False
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnok.Click

        If manhaphang <> 0 Then
            Dim thanhtien_truoc As Double
            Dim ct As New chitietlohang(madichvu, manhaphang)

            ct.soluong = txtsoluong.Value
            ct.dongia = txtgia.Value
            ' The difference is the new total minus the stored total, so it must be taken before
            ' thanhtien is overwritten; for example, 5 × 20 against a stored 80 gives 20.
            thanhtien_truoc = ct.soluong * ct.dongia - ct.thanhtien
            ct.thanhtien = ct.soluong * ct.dongia
            ct.Update()

            lohang.Update_chenhlech(manhaphang, thanhtien_truoc) 'cập nhập chênh lệch vào bảng lô hàng

        End If
        ' ok is set even when nothing was saved, so it only shows that OK was pressed.
        ok = True
        Me.Close()
    End Sub

    Private Sub txtgia_Leave(sender As Object, e As EventArgs) Handles txtgia.Leave
        intergerinput_Leave(txtgia)

    End Sub

    Private Sub frmdoigia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If manhaphang <> 0 Then
            Dim ct As New chitietlohang(madichvu, manhaphang)

            txtsoluong.Value = ct.soluong
            txtgia.Value = ct.dongia
            txttenmathang.Text = ct.tendichvu

            txttenmathang.ReadOnly = True

        End If
        Me.ActiveControl = txtsoluong
        dich(Me)

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
