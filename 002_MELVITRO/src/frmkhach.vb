' Declares the designer half of a DevComponents OfficeForm, with its control fields, its disposal,
' and public fields that other code can set or read on the form. Option Compare Text makes string
' comparisons in this file case-insensitive.
Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmkhach
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The check skips disposal when there is no component container, or when the call
            ' comes from finalization (disposing is False).
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, base disposal still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btndienthongtin As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents chon As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menuxemthongtinkhach As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbbnhomkhach As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnaddnhomkhach As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX

    Public chonkhach As Boolean = False
    Public suamakhach As Integer = 0
    Public makhach As Integer = 0
    Public OK As Boolean = False
    Public cbtimkiemindex As Object = 0
    ''' <summary>
    ''' These are typed Object but start as Boolean False, so reads of them are late-bound.
    ''' </summary>
    Public nhacungcap As Object = False
    Public khachhang As Object = False
    Public daily As Object = False
    Public gopkhach As Object = False
    ''' <summary>
    ''' This stays Nothing until it is assigned.
    ''' </summary>
    Dim dtdgv As DataTable

    ''' <summary>
    ''' The WithEvents control fields are Nothing until InitializeComponent runs, so that call must
    ''' come first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
