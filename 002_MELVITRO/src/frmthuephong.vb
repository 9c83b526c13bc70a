' Declares the designer half of a DotNetBar Office2007-style form: the constructor builds its
' controls, Dispose frees the designer component container before the base form, and fields hold
' form-level state. Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevComponents.Editors
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmthuephong
    Inherits DevComponents.DotNetBar.Office2007Form

    Public ttp As ttphong
    ''' <summary>
    ''' Fields declared without an As clause are typed Object, since type inference applies only to
    ''' locals.
    ''' </summary>
    Dim ghichuchange = False
    Dim run = False
    Dim kiemtrasuagia() As String = {"", "", ""}
    Dim thoigiannhanphong As System.DateTime
    Dim anh = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block still disposes the base form when disposing the components throws.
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
    Friend WithEvents lblchonkhomau As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabkh As DevComponents.DotNetBar.SuperTabItem
End Class
