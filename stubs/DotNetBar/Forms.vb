' Stands in for DevComponents DotNetBar: the styled forms (OfficeForm, Office2007Form,
' Office2007RibbonForm). They are plain Windows Forms; the corner and caption look settings are
' kept and have no effect.

Namespace DotNetBar

    Public Class OfficeForm
        Inherits Form

        Public Property TopLeftCornerSize As Integer
        Public Property TopRightCornerSize As Integer
        Public Property BottomLeftCornerSize As Integer
        Public Property BottomRightCornerSize As Integer
        Public Property RenderFormIcon As Boolean = True
        Public Property RenderFormText As Boolean = True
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
    End Class

    Public Class Office2007RibbonForm
        Inherits Office2007Form
    End Class

End Namespace
