' Declares the form's shared state fields, makes string comparisons case-insensitive through
' Option Compare Text, and builds the designer controls in its constructor.
Option Compare Text
Imports DevComponents.DotNetBar
Imports Raltavik
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevComponents.Editors
Imports Header


Partial Public Class frmphongao
    Dim tp As New Tien_phong
    Dim tienban As Tien_ban
    ''' <summary>
    ''' Upper bound 0 gives this array one slot from the start.
    ''' </summary>
    Dim luutienphongkaraoke(0) As String
    Public phong As phong
    Public lp As loaiphong
    Public tranhomphong As Boolean = False
    Dim thuephog As thuephong
    Dim madatphong As Integer = 0
    Dim ghichuchange As Object = False
    ''' <summary>
    ''' Starts at 1, so multiplying by it leaves amounts unchanged until another rate is set.
    ''' </summary>
    Dim tygia As Double = 1
    Dim run As Object = False

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
