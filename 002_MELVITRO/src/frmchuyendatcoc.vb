' Lets the user pick a room and apply hoadontraphong.Update to it and txtmadatphong's value,
' reporting success through ok.
Option Compare Text
Imports OFFICE
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.IO.File
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports System.Drawing.Drawing2D

Public Class frmchuyendatcoc

    ''' <summary>
    ''' Stays False unless the update ran, so the caller can check it after the form closes.
    ''' </summary>
    Public ok As Boolean = False

    Private Sub frmchuyendatcoc_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The room list must be filled before Load; an empty list closes the form with ok still
        ' False.
        If cbbphong.Items.Count = 0 Then
            thongbao("Đoàn không có phòng đang ở")
            Me.Close()
        End If
    End Sub

    Private Sub btnhuy_Click(sender As Object, e As EventArgs) Handles btnhuy.Click
        Me.Close()
    End Sub

    Private Sub btndoi_phong_Click(sender As Object, e As EventArgs) Handles btndoi_phong.Click
        hoadontraphong.Update(CStr(cbbphong.SelectedValue), txtmadatphong.Value)
        ' Set only after Update returns, so a failing call leaves ok False.
        ok = True
        Me.Close()
    End Sub
End Class
