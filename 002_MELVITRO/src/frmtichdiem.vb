' Edits the loyalty-point rule kept in setting.chuoitichdiem as four semicolon-separated fields:
' mode, amount or percent, multiplier and unit. Loading splits the string into the controls, and
' saving rebuilds it in the same order, then closes the form.
Imports System.Text.RegularExpressions
Public Class frmtichdiem
    Private Sub cbbcachtinhdiem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbcachtinhdiem.SelectedIndexChanged
        ' Index 1 means a money amount per point; any other index means a percentage capped at
        ' 100.
        If cbbcachtinhdiem.SelectedIndex = 1 Then
            LabelX9.Text = "Số tiền tích 1 điểm"
            txtsopt.MaxValue = 99999999990
        Else
            LabelX9.Text = "Số % tích lũy"
            txtsopt.MaxValue = 100
        End If
    End Sub

    Private Sub frmtichdiem_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any failure while parsing leaves the controls unchanged.
        Try
            Dim mang() As String = Regex.Split(setting.chuoitichdiem, ";")
            ' The stored mode is 1-based, so "2;50000;1;x" selects index 1.
            cbbcachtinhdiem.SelectedIndex = strtoint(mang(0)) - 1
            txtsopt.Value = strtodouble(mang(1))
            txtnhan.Value = strtoint(mang(2))
            txtdonvi.Text = mang(3)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' The mode is written back 1-based to match the load.
        setting.chuoitichdiem = (cbbcachtinhdiem.SelectedIndex + 1).ToString & ";" & txtsopt.Value & ";" & txtnhan.Value & ";" & txtdonvi.Text
        setting.Update_value2(94, setting.chuoitichdiem)
        Cac_ham_dung_chung.MsgBox("Lưu thành công")
        Me.Close()

    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
