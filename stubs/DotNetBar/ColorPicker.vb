' Stands in for DevComponents DotNetBar: ColorPickerButton. A button that shows the picked colour
' and lets the user pick another one in a ColorDialog.

Namespace DotNetBar

    Public Class ColorPickerButton
        Inherits Button

        Private _selectedColor As Color = Color.Empty
        Private _swatch As New Rectangle(2, 2, 12, 12)

        Public Event SelectedColorChanged As EventHandler

        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle

        Public Property SelectedColor As Color
            Get
                Return _selectedColor
            End Get
            Set(ByVal value As Color)
                If value = _selectedColor Then Return
                _selectedColor = value
                Invalidate()
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Where the picked colour is drawn over the button's image.</summary>
        Public Property SelectedColorImageRectangle As Rectangle
            Get
                Return _swatch
            End Get
            Set(ByVal value As Rectangle)
                _swatch = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Using dlg As New ColorDialog()
                dlg.FullOpen = True
                If Not _selectedColor.IsEmpty Then dlg.Color = _selectedColor
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then SelectedColor = dlg.Color
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = _swatch
            If Image IsNot Nothing Then
                Dim p As Point = New Point((Width - Image.Width) \ 2, (Height - Image.Height) \ 2)
                r.Offset(p)
            Else
                r = New Rectangle(4, 4, Width - 9, Height - 9)
            End If
            If _selectedColor.IsEmpty Then
                e.Graphics.DrawRectangle(Pens.Gray, r)
            Else
                Using br As New SolidBrush(_selectedColor)
                    e.Graphics.FillRectangle(br, r)
                End Using
                e.Graphics.DrawRectangle(Pens.Black, r)
            End If
        End Sub
    End Class

End Namespace
