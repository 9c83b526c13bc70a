' Load arms the close timer only when a positive close time is set, then starts a worker thread
' that hands loadsa back to the UI thread to run.
Imports MySql.Data.MySqlClient

Imports MimeKit

Imports Google.Apis.Gmail.v1.Data
Imports DevComponents.DotNetBar.Controls
Imports DevExpress.XtraGrid.Columns
Imports BarcodeLib
Imports System.Drawing.Imaging
Imports DevComponents.DotNetBar
Imports System.Threading

Partial Public Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub frmtraphong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If setting.thoigianclosetraphong > 0 Then
            time10pclose.Enabled = True
        End If
        Dim newThread = New Thread(AddressOf Thread_new)
        newThread.Start()
    End Sub
    Private Sub Thread_new()

        Dim delegate_new As New MethodInvoker(AddressOf loadsa)
        ' Invoke runs loadsa on the UI thread and blocks this worker until it finishes.
        Invoke(delegate_new)
    End Sub
End Class
