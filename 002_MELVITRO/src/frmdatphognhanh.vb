' Declares the form's state: a constructor that builds the controls, a Dispose override that
' releases the component container, WithEvents fields for the grid columns, checkboxes, labels and
' text and integer inputs, and a few plain value fields. Option Compare Text makes string
' comparisons with operators such as = and < in this source compare as text, ignoring case under
' the current culture.
Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmdatphognhanh
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' InitializeComponent runs first so the WithEvents fields below hold their controls before any
    ''' handler or caller uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base OfficeForm dispose run even if releasing the container
        ' throws.
        Try
            ' The container is released only on an explicit dispose, when disposing is True,
            ' because during finalization other managed objects may already be gone; a Nothing
            ' container is skipped.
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
    ''' Friend WithEvents lets handlers attach to these controls through Handles clauses, and
    ''' reattach automatically when a field is reassigned.
    ''' </summary>
    Friend WithEvents ckbviewhoahong As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckbghichurieng As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cbloaiphong As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents soluong As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents chiphi As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents sophong As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents tienphong As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents chiphidaily As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents thucthu As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthucthuphong As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txthoahongphong As DevComponents.Editors.IntegerInput
    Friend WithEvents txttencty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtttkhach As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtnoibo As DevComponents.Editors.IntegerInput
    Friend WithEvents txttreem As DevComponents.Editors.IntegerInput
    Friend WithEvents txtnguoilon As DevComponents.Editors.IntegerInput
    Friend WithEvents txtextra As DevComponents.Editors.IntegerInput
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents cbtenphong As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents chiphi2 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents DataGridViewDoubleInputColumn1 As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents chon As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents tienphong2 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents phisale As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents thucthu2 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents cbkhach As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents ghichu As DataGridViewTextBoxColumn
    Friend WithEvents tl As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn

    ''' <summary>
    ''' Typed As Object but starts as a boxed Boolean False, so comparing or converting it goes
    ''' through late binding.
    ''' </summary>
    Public data As Object = False
    ''' <summary>
    ''' Both dates hold Date.MinValue until assigned.
    ''' </summary>
    Dim dt1 As Date
    Dim dt2 As Date
    ''' <summary>
    ''' These are Public, so code outside the form can read and set them; the two Integers start at
    ''' 0.
    ''' </summary>
    Public ckbhd As Boolean
    Public cbgiahd As Integer
    Public giatrihd As Integer
    ''' <summary>
    ''' Holds 0 until assigned.
    ''' </summary>
    Dim madatphong As Integer
    ''' <summary>
    ''' Like data, an Object that holds False when the form is constructed.
    ''' </summary>
    Dim run As Object = False

End Class
