' Part of an Office-style DotNetBar form: the constructor calls InitializeComponent, Dispose
' releases the component container before the base form, and three Object fields keep initial
' values.
Imports DevComponents.DotNetBar.Controls
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Base
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmdatphong_grid
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if releasing the components throws.
        Try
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
    ''' As Object, these hold boxed values (False, 0, 0), so operations on them resolve at run time.
    ''' </summary>
    Dim run As Object = False
    Dim sophong As Object = 0
    Dim soloaiphong As Object = 0
End Class
