' Stands in for DevComponents DotNetBar (DevComponents.DotNetBar.LabelX): a Windows Forms Label with the
' alignment members of the library. Members that only change looks are accepted and have no effect.
Imports System.ComponentModel

Namespace DotNetBar

    ''' <summary>A label: Text with TextAlignment (horizontal) and TextLineAlignment (vertical).</summary>
    Public Class LabelX
        Inherits Label

        Private _hAlign As StringAlignment = StringAlignment.Near
        Private _vAlign As StringAlignment = StringAlignment.Center

        Public Sub New()
            ApplyAlignment()
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property WordWrap As Boolean
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
        Public Property SingleLineColor As Color = Color.Empty
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer

        Public Property TextAlignment As StringAlignment
            Get
                Return _hAlign
            End Get
            Set(value As StringAlignment)
                _hAlign = value
                ApplyAlignment()
            End Set
        End Property

        Public Property TextLineAlignment As StringAlignment
            Get
                Return _vAlign
            End Get
            Set(value As StringAlignment)
                _vAlign = value
                ApplyAlignment()
            End Set
        End Property

        Private Sub ApplyAlignment()
            Dim a As ContentAlignment
            Select Case _vAlign
                Case StringAlignment.Near
                    a = If(_hAlign = StringAlignment.Near, ContentAlignment.TopLeft, If(_hAlign = StringAlignment.Center, ContentAlignment.TopCenter, ContentAlignment.TopRight))
                Case StringAlignment.Far
                    a = If(_hAlign = StringAlignment.Near, ContentAlignment.BottomLeft, If(_hAlign = StringAlignment.Center, ContentAlignment.BottomCenter, ContentAlignment.BottomRight))
                Case Else
                    a = If(_hAlign = StringAlignment.Near, ContentAlignment.MiddleLeft, If(_hAlign = StringAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight))
            End Select
            MyBase.TextAlign = a
        End Sub
    End Class

End Namespace
