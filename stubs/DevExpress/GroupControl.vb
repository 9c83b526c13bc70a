' Stand-in for DevExpress.XtraEditors.GroupControl (not served here): a panel with a caption bar
' drawn at its top; child controls are laid out below the caption.
Namespace XtraEditors
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

    Public Class GroupControl
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Private _showCaption As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public Property UseDisabledStatePainter As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BorderStyle = BorderStyle.None
        End Sub

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        <System.ComponentModel.Browsable(True), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property CaptionHeight As Integer
            Get
                If Not _showCaption Then Return 0
                Return Font.Height + 8
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = ClientRectangle
                Return New Rectangle(r.X + 2, r.Y + CaptionHeight + 2, Math.Max(0, r.Width - 4), Math.Max(0, r.Height - CaptionHeight - 4))
            End Get
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Dim nen As Color = If(Appearance.Options.UseBackColor AndAlso Not Appearance.BackColor.IsEmpty, Appearance.BackColor, BackColor)
            Using b As New SolidBrush(nen)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = ClientRectangle
            If _showCaption Then
                Dim cap As New Rectangle(0, 0, r.Width, CaptionHeight)
                Using b As New SolidBrush(Color.FromArgb(235, 236, 239))
                    e.Graphics.FillRectangle(b, cap)
                End Using
                Dim chu As Color = If(AppearanceCaption.Options.UseForeColor AndAlso Not AppearanceCaption.ForeColor.IsEmpty, AppearanceCaption.ForeColor, ForeColor)
                TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(6, 0, r.Width - 12, cap.Height), chu, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                e.Graphics.DrawLine(Pens.Silver, 0, cap.Bottom - 1, r.Width, cap.Bottom - 1)
            End If
            e.Graphics.DrawRectangle(Pens.Silver, 0, 0, r.Width - 1, r.Height - 1)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class
End Namespace
