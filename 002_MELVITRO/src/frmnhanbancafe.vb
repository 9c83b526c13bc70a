' Designer-generated part of a DevComponents Office-style form that declares its grid columns, a
' combo box and several state fields, and releases the designer's component container when the
' form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmnhanbancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnthemhangmoi As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ma_dich_vu As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ten_dich_vu As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents so_luong As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents don_vi As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents don_gia As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents thanh_tien As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents soluong2 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents cbmakho As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents tonkho As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents sanpham As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents giavondgv As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents cl As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents cbbnhomphong As DevComponents.DotNetBar.Controls.ComboBoxEx

    Public type As Integer
    Dim endload As Boolean = False
    Public p As phong
    Public lp As loaiphong
    Dim thuephog As thuephong
    ''' <summary>
    ''' Declared with no type, so it is an Object field.
    ''' </summary>
    Dim frm
    ''' <summary>
    ''' Class-level fields without an As clause are not type-inferred, so this and the next three
    ''' fields are Object holding boxed 0 or False.
    ''' </summary>
    Dim madatphong = 0
    Dim nhommaphong = 0
    Dim ghichuchange = False
    Dim run = False
    ''' <summary>
    ''' Holds DateTime.MinValue until something assigns it.
    ''' </summary>
    Dim thoigiannhanphong As DateTime

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed container
            ' is not touched; it is also skipped when no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
