' Holds the designer-side half of the partial form class frmdatphong, a DotNetBar OfficeForm. It
' declares the form's input boxes, grids, grid columns and panels, plus state fields for the
' form's other code. It also sets up disposal and a constructor that builds the controls. Option
' Compare Text makes string comparisons with = and Like in this file ignore case.
Option Compare Text
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports OL
Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmdatphong
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if disposing the component container
        ' throws.
        Try
            ' The container is freed only on an explicit Dispose (disposing True), not during
            ' finalization, and only when it was actually created.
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
    ''' WithEvents fields let Handles clauses elsewhere in the class bind to these controls;
    ''' assigning a new instance to a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents DataGridViewButtonXColumn2 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents txtnoibo As DevComponents.Editors.IntegerInput
    Friend WithEvents txttreem As DevComponents.Editors.IntegerInput
    Friend WithEvents txtnguoilon As DevComponents.Editors.IntegerInput
    Friend WithEvents txtttkhach As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttencty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtextra As DevComponents.Editors.IntegerInput
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel9 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel8 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgvkieugiuong As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents dgvservive As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents loai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kieu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents soluogn As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents xoas As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents ngay As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents dvu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents solg As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents maphong As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents ten_phong As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents nhan_phong As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents tra_phong As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents ma_thue_phong As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents tinhtrang As DataGridViewTextBoxColumn
    Friend WithEvents change As DataGridViewTextBoxColumn
    Friend WithEvents tienphong As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn

    ''' <summary>
    ''' Both flags start False; being Public, code outside the class can set or read them.
    ''' </summary>
    Public suadatphong As Boolean = False, datphongmoi As Boolean = False
    Public thaydoi As Boolean = False
    Public dsmaphong As String
    ''' <summary>
    ''' Declared As Object, so it can hold any type and members used through it get no compile-time
    ''' type checking.
    ''' </summary>
    Dim dt As Object
    Public theloai As Integer = 0
    Dim run As Boolean = False
    ''' <summary>
    ''' hoadon and khach stay Nothing until assigned.
    ''' </summary>
    Dim hoadon As hoadontraphong
    Dim khach As khach

    ''' <summary>
    ''' InitializeComponent must run first; until it does, every control field above is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
