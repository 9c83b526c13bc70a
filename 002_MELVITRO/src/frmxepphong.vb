' Declares the designer half of a DevComponents Office-style form: the constructor builds its
' controls through InitializeComponent, Dispose frees the component container, and fields hold
' grid columns and public values other code can set. Option Compare Text makes string comparisons
' in this file ignore case.
Option Compare Text
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmxepphong
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base form is still disposed even if disposing the container
        ' throws.
        Try
            ' The container is freed only on an explicit Dispose, not during finalization.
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
    ''' WithEvents lets Handles clauses attach to these columns' events.
    ''' </summary>
    Friend WithEvents hinhthuc2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gia01ngay As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents giahdp As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents mathuephong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chuoigia_p As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kq As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents tl As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn

    ''' <summary>
    ''' Typed Object but starts as Boolean False, so readers must allow for a Boolean.
    ''' </summary>
    Public data As Object = False
    Public ckbhd As Boolean
    Public cbgiahd As Integer
    Public giatrihd As Integer
    Dim dp As datphong
    Dim run As Object = False
End Class
