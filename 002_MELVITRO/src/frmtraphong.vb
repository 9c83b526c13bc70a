' Holds the form's per-instance state and a constructor that builds its designer controls; string
' comparisons in this file ignore case because of Option Compare Text.
Option Compare Text
Imports System.Data.OleDb
Imports Raltavik
Partial Public Class frmtraphong
    Dim tp As New Raltavik.Tien_phong
    Dim tienban As Raltavik.Tien_ban
    Dim luutienphongkaraoke(0) As String
    Public phong As MELVITRO.phong
    Public lp As MELVITRO.loaiphong
    Public tranhomphong As Boolean = False
    Dim thuephog As MELVITRO.thuephong
    Dim madatphong As Integer = 0
    Private ghichuchange As Object = False
    Private tygia As Double = 1
    Private run As Object = False
    Private sohoadon As String = ""
    ''' <summary>
    ''' Read once per instance from the largest lo_hang id, before the constructor body runs.
    ''' </summary>
    Private malohangmax As Integer = Cac_ham_dung_chung.strtoint(db.filltb("select max(id) from lo_hang").Rows(0).Item(0).ToString)

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
