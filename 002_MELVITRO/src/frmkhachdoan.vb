' Adds three fields and a constructor that only runs InitializeComponent to this partial class.
Imports Raltavik
Partial Public Class frmkhachdoan
    Public themdoanmoi As Boolean = False
    Dim dp As datphong
    Dim run = False

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
