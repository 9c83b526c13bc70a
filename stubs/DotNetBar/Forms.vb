' Stands in for DevComponents DotNetBar: the styled forms (OfficeForm, Office2007Form,
' Office2007RibbonForm). They are plain Windows Forms; the corner and caption look settings are
' kept and have no effect. A form that opens maximized takes the screen's working area itself, as
' the styled forms draw their own frame: on a display with no window manager nobody else maximizes it.

Namespace DotNetBar

    Public Class OfficeForm
        Inherits Form

        Public Property TopLeftCornerSize As Integer
        Public Property TopRightCornerSize As Integer
        Public Property BottomLeftCornerSize As Integer
        Public Property BottomRightCornerSize As Integer
        Public Property RenderFormIcon As Boolean = True
        Public Property RenderFormText As Boolean = True

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            If TopLevel AndAlso WindowState = FormWindowState.Maximized Then Bounds = Screen.FromPoint(Location).WorkingArea
            MyBase.OnLoad(e)
        End Sub
    End Class

    Public Class Office2007Form
        Inherits Form

        Public Property TopLeftCornerSize As Integer
        Public Property TopRightCornerSize As Integer
        Public Property BottomLeftCornerSize As Integer
        Public Property BottomRightCornerSize As Integer
        Public Property RenderFormIcon As Boolean = True
        Public Property RenderFormText As Boolean = True
        Public Property EnableGlass As Boolean

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            If TopLevel AndAlso WindowState = FormWindowState.Maximized Then Bounds = Screen.FromPoint(Location).WorkingArea
            MyBase.OnLoad(e)
        End Sub
    End Class

    Public Class Office2007RibbonForm
        Inherits Office2007Form
    End Class

End Namespace
