' Stands in for DevComponents DotNetBar: SuperTooltip and SuperTooltipInfo. The rich tooltips are
' accepted and kept; they are not shown.
Imports System.ComponentModel

Namespace DotNetBar

    ''' <summary>The content of one rich tooltip.</summary>
    Public Class SuperTooltipInfo
        Public Property HeaderText As String
        Public Property FooterText As String
        Public Property BodyText As String
        Public Property BodyImage As Image
        Public Property FooterImage As Image
        Public Property Color As eTooltipColor

        Public Sub New()
        End Sub

        Public Sub New(ByVal headerText As String, ByVal footerText As String, ByVal bodyText As String, ByVal bodyImage As Image, ByVal footerImage As Image, ByVal color As eTooltipColor)
            Me.HeaderText = headerText
            Me.FooterText = footerText
            Me.BodyText = bodyText
            Me.BodyImage = bodyImage
            Me.FooterImage = footerImage
            Me.Color = color
        End Sub

        ' The designer's form: the look-only flags and size are accepted.
        Public Sub New(ByVal headerText As String, ByVal footerText As String, ByVal bodyText As String, ByVal bodyImage As Image, ByVal footerImage As Image, ByVal color As eTooltipColor, ByVal headerVisible As Boolean, ByVal footerVisible As Boolean, ByVal customSize As Size)
            Me.New(headerText, footerText, bodyText, bodyImage, footerImage, color)
        End Sub
    End Class

    ''' <summary>Keeps the rich tooltip set for each control or item.</summary>
    Public Class SuperTooltip
        Inherits Component

        Private ReadOnly _infos As New Dictionary(Of Object, SuperTooltipInfo)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetSuperTooltip(ByVal target As Object, ByVal info As SuperTooltipInfo)
            If target Is Nothing Then Return
            If info Is Nothing Then
                _infos.Remove(target)
            Else
                _infos(target) = info
            End If
        End Sub

        Public Function GetSuperTooltip(ByVal target As Object) As SuperTooltipInfo
            Dim info As SuperTooltipInfo = Nothing
            If target IsNot Nothing Then _infos.TryGetValue(target, info)
            Return info
        End Function
    End Class

End Namespace
