' Holds the designer-managed declarations of a DotNetBar Office2007Form: WithEvents fields for
' grid columns, check boxes, a context menu and its items, a search text box with a column combo,
' group and tab panels, and a print document with its preview dialog, plus four plain fields. The
' constructor runs InitializeComponent, and Dispose releases the component container before
' handing off to the base form. Option Compare Text makes string comparisons with =, <> and Like
' in this file case-insensitive.
Option Compare Text
Imports DevExpress.XtraCharts
Imports System.Math
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Utils.Filtering
Imports DevExpress.Data.Filtering
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmbaocao_doanhthu
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any handler that names one of them in a
    ''' Handles clause is attached when the field is assigned and detached from the old object when
    ''' it is reassigned.
    ''' </summary>
    Friend WithEvents soluongthue As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents dongiathue As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents donvithue As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents thanhtien As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents batdau As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents ketthuc As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents trado As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents tinhtrang2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents tinhtrangthat As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents mathue As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents change As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents makho As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents ckblantra As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckbhoadondoan As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents menustrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menuxoathuephong As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menusuahhinhthucthanhtoan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menulocdulieu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menushowall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuhienthiloc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menukhoiphuccheckout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbbcot As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel9 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel8 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel11 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents menuxoahoadonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabchitietloaitien As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents menuhiencot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnprint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuhienallcot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuancot As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Public, so a caller can set it before showing the form; it starts at 0.
    ''' </summary>
    Public loaibaocao As Integer = 0
    Public nv As String = ""
    ''' <summary>
    ''' A class-level Dim with no As clause gets no type inference, so this field is typed Object
    ''' and holds a boxed False rather than being a Boolean.
    ''' </summary>
    Dim run = False
    ''' <summary>
    ''' Dim at class level makes this Private to the form; it starts False.
    ''' </summary>
    Dim loc As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first in the constructor, so anything it creates exists once the
    ''' constructor returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose runs even if disposing the container throws.
        Try
            ' disposing is True only for an explicit Dispose call, so the finalizer path skips the
            ' managed container; components stays Nothing when no component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
