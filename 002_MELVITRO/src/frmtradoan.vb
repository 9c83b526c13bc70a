' Designer-side half of a DotNetBar office form: it holds the form's state fields, grid columns
' and one button item used by the rest of the class, and frees the designer's component container
' on disposal. Option Compare Text makes string comparisons in this file case-insensitive, using
' the locale's text sort order.
Option Compare Text

Imports DevComponents.DotNetBar.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmtradoan
    Inherits DevComponents.DotNetBar.OfficeForm

    Public thaydoi As Boolean = False
    Dim p As phong

    ''' <summary>
    ''' Fields declared without As are typed Object, so tygia, madatphong, run and ghichuchange hold
    ''' boxed values such as 1, 0 and False.
    ''' </summary>
    Dim tygia = 1 'tỉ giá ngoại tệ
    Public madatphong = 0
    Dim run = False
    'Đếm số lần thanh toán 
    Dim lantra As Integer = 0
    'Phát hiện thay đổi ghi chú
    Dim ghichuchange = False

    ''' <summary>
    ''' Until assigned, ngaygio holds Date.MinValue.
    ''' </summary>
    Dim ngaygio As Date
    Dim thanhtoansau As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures MyBase.Dispose still runs if disposing the container throws.
        Try
            ' The container is freed only on an explicit Dispose (disposing True), and it is
            ' skipped when it is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the columns WithEvents lets handlers in this class attach to them through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents chon As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents tenphong As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents tienphong As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents tiendichvu As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents tienchuyenphong As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents tienphuthu As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents tiengiamtru As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents dattruoc As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents nvthu As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents ghichu As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents congno As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents sothe As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents thaotac As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents nhanphong As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents tenloaiphong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trangthai As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents battatdien As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents btnthanhtoansau As DevComponents.DotNetBar.ButtonItem
End Class
