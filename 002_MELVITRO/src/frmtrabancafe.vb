' Partial designer class for a DotNetBar Office2007 form that disposes its components and holds
' fields for room payment; Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text
Imports DevComponents.DotNetBar
 
Imports DevComponents.Editors.DateTimeAdv

Imports Google.Apis.Gmail.v1.Data
Imports Google.Apis.Gmail.v1
Imports MELVITRO.My.Resources

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmtrabancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base disposal still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Khai bao bien cho thanh toan
    Dim tp As New Raltavik.Tien_phong
    Dim tienban As Raltavik.Tien_ban
    Public phong As phong
    Public lp As loaiphong
    Dim thuephog As thuephong
    Dim ghichuchange = False
    Dim tygia As Double = 1
    Dim run = False
    ''' <summary>
    ''' Field initializers run before the body of New, so each new form queries the lo_hang table
    ''' before InitializeComponent.
    ''' </summary>
    Dim malohangmax As Integer = strtoint(db.filltb("select max(id) from lo_hang").Rows(0)(0).ToString)

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
