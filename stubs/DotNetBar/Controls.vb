' Stands in for DevComponents DotNetBar (DevComponents.DotNetBar.Controls): GroupPanel, ComboBoxEx, TextBoxX,
' CheckBoxX, ProgressBarX, CircularProgress and ReflectionLabel, built on Windows Forms controls.
' Members that only change looks are accepted and have no effect.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevComponents.Editors

Namespace DotNetBar.Controls

    ''' <summary>A panel with a border and a caption (Text) across its top. The child controls live in an
    ''' inner panel below the caption, so their positions count from there.</summary>
    Public Class GroupPanel
        Inherits Panel

        Private _content As Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            _content = New Panel()
            _content.Dock = DockStyle.Fill
            _content.BackColor = Color.Transparent
            MyBase.Controls.Add(_content)
            ' The inner panel keeps its layout suspended until the GroupPanel is first laid out at its
            ' own size, so that anchored controls added before then keep their distances to the
            ' GroupPanel's edges (Mono measures them against the inner panel's size when they are added).
            _content.SuspendLayout()
            _contentSuspended = True
            ' a click on the inside is a click on the GroupPanel
            AddHandler _content.Click, Sub(s, e) OnClick(e)
            AddHandler _content.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub

        ''' <summary>Sends the controls added to the GroupPanel to its inner panel.</summary>
        Private Class GroupPanelControls
            Inherits Control.ControlCollection

            Private ReadOnly _panel As GroupPanel

            Public Sub New(owner As GroupPanel)
                MyBase.New(owner)
                _panel = owner
            End Sub

            Private Function Inner(value As Control) As Control.ControlCollection
                If _panel._content Is Nothing OrElse value Is _panel._content Then Return Nothing
                Return _panel._content.Controls
            End Function

            Public Overrides Sub Add(value As Control)
                Dim c = Inner(value)
                If c Is Nothing Then MyBase.Add(value) Else c.Add(value)
            End Sub

            Public Overrides Sub AddRange(controls As Control())
                For Each ctl In controls
                    Add(ctl)
                Next
            End Sub

            Public Overrides Sub Remove(value As Control)
                If value IsNot Nothing AndAlso _panel._content IsNot Nothing AndAlso value.Parent Is _panel._content Then
                    _panel._content.Controls.Remove(value)
                Else
                    MyBase.Remove(value)
                End If
            End Sub

            Public Overrides Sub Clear()
                If _panel._content IsNot Nothing Then _panel._content.Controls.Clear() Else MyBase.Clear()
            End Sub
        End Class

        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New GroupPanelControls(Me)
        End Function

        Private _contentSuspended As Boolean

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If _contentSuspended AndAlso IsHandleCreated Then
                _contentSuspended = False
                _content.ResumeLayout(False)
                _content.PerformLayout()
            End If
        End Sub

        Public ReadOnly Property Style As New ElementStyle()
        Public ReadOnly Property StyleMouseDown As New ElementStyle()
        Public ReadOnly Property StyleMouseOver As New ElementStyle()
        Public ReadOnly Property TitleStyle As New ElementStyle()
        Public ReadOnly Property TitleStyleMouseOver As New ElementStyle()
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007
        Public Property DrawTitleBox As Boolean = True
        Public Property ShowFocusRectangle As Boolean
        Public Property TitleImagePosition As eTitleImagePosition = eTitleImagePosition.Left
        Public Property TitleImage As Image

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Private ReadOnly Property TitleHeight As Integer
            Get
                If String.IsNullOrEmpty(Text) Then Return 0
                Return Font.Height + 6
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = ClientRectangle
                Dim p = Padding
                Dim top = 1 + TitleHeight
                Return New Rectangle(r.X + 1 + p.Left, r.Y + top + p.Top,
                                     Math.Max(0, r.Width - 2 - p.Horizontal),
                                     Math.Max(0, r.Height - top - 1 - p.Vertical))
            End Get
        End Property

        ''' <summary>The inner panel takes the inside at once, also while the layout is suspended (the designer
        ''' adds the children before it sizes the GroupPanel): the anchors of the children count from its
        ''' real size, so a Right-anchored child stays where the designer put it.</summary>
        Private Sub SyncContent()
            If _content IsNot Nothing Then _content.Bounds = DisplayRectangle
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            SyncContent()
            MyBase.OnSizeChanged(e)
        End Sub

        Protected Overrides Sub OnPaddingChanged(e As EventArgs)
            SyncContent()
            MyBase.OnPaddingChanged(e)
        End Sub

        ''' <summary>Scrolling is done by the inner panel, which holds the children.</summary>
        Public Overrides Property AutoScroll As Boolean
            Get
                Return _content IsNot Nothing AndAlso _content.AutoScroll
            End Get
            Set(value As Boolean)
                If _content IsNot Nothing Then _content.AutoScroll = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            SyncContent()
            MyBase.OnTextChanged(e)
            PerformLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            SyncContent()
            MyBase.OnFontChanged(e)
            PerformLayout()
        End Sub

        Private Shared Function ToAlignment(a As eStyleTextAlignment) As StringAlignment
            Select Case a
                Case eStyleTextAlignment.Center : Return StringAlignment.Center
                Case eStyleTextAlignment.Far : Return StringAlignment.Far
                Case Else : Return StringAlignment.Near
            End Select
        End Function

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Dim bc = Style.BackColor
            If Not bc.IsEmpty AndAlso bc.A > 0 Then
                Using b As New SolidBrush(bc)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim r = ClientRectangle
            If r.Width <= 1 OrElse r.Height <= 1 Then Return
            Using pen As New Pen(If(Style.BorderColor.IsEmpty, SystemColors.ControlDark, Style.BorderColor))
                g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1)
                Dim th = TitleHeight
                If th > 0 Then
                    Dim tr As New Rectangle(1, 1, r.Width - 2, th)
                    Using b As New Drawing2D.LinearGradientBrush(New Rectangle(tr.X, tr.Y, Math.Max(1, tr.Width), Math.Max(1, tr.Height)), SystemColors.ControlLightLight, SystemColors.GradientInactiveCaption, 90.0F)
                        g.FillRectangle(b, tr)
                    End Using
                    g.DrawLine(pen, 1, th, r.Width - 2, th)
                    Using sf As New StringFormat()
                        sf.Alignment = ToAlignment(Style.TextAlignment)
                        sf.LineAlignment = StringAlignment.Center
                        sf.Trimming = StringTrimming.EllipsisCharacter
                        sf.FormatFlags = StringFormatFlags.NoWrap
                        Using b As New SolidBrush(If(Style.TextColor.IsEmpty, ForeColor, Style.TextColor))
                            g.DrawString(Text, Font, b, New RectangleF(tr.X + 3, tr.Y, tr.Width - 6, tr.Height), sf)
                        End Using
                    End Using
                End If
            End Using
        End Sub
    End Class

    ''' <summary>A combo box whose items may be ComboItem (Text shown, Value given by SelectedValue); data binding
    ''' through DataSource/DisplayMember/ValueMember is the Windows Forms one.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Private _drawMode As DrawMode = DrawMode.Normal

        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
        Public Property WatermarkText As String = ""
        Public Property WatermarkColor As Color = SystemColors.GrayText
        Public Property PopupCloseButtonVisible As Boolean = True
        Public Property PreservePopupSize As Boolean = True
        Public Property PreventEnterBeep As Boolean
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property DisabledForeColor As Color = Color.Empty
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        ''' <summary>Kept only: the items are drawn by the combo box itself.</summary>
        Public Shadows Property DrawMode As DrawMode
            Get
                Return _drawMode
            End Get
            Set(value As DrawMode)
                _drawMode = value
            End Set
        End Property

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) Then Return b Is Nothing OrElse IsDBNull(b)
            If b Is Nothing OrElse IsDBNull(b) Then Return False
            If a.Equals(b) Then Return True
            Return String.Equals(Convert.ToString(a), Convert.ToString(b))
        End Function

        ''' <summary>With a DataSource: the ValueMember of the selected row; a value set finds the row whose
        ''' ValueMember holds it in the column's own type (Integer 0 finds "0"), as the .NET combo does
        ''' (Mono's matches with Equals only and is left blank). Without: the Value of the selected
        ''' ComboItem (its Text when it has no Value), or the selected item.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Shadows Property SelectedValue As Object
            Get
                If DataSource IsNot Nothing Then Return MyBase.SelectedValue
                Dim it = SelectedItem
                Dim ci = TryCast(it, ComboItem)
                If ci IsNot Nothing Then Return If(ci.Value, CObj(ci.Text))
                Return it
            End Get
            Set(value As Object)
                If DataSource IsNot Nothing Then
                    For i = 0 To If(value Is Nothing, -1, Items.Count - 1)
                        If SameValue(FilterItemOnProperty(Items(i), ValueMember), value) Then
                            SelectedIndex = i
                            Return
                        End If
                    Next
                    MyBase.SelectedValue = value
                    Return
                End If
                For i = 0 To Items.Count - 1
                    Dim ci = TryCast(Items(i), ComboItem)
                    Dim v As Object = If(ci Is Nothing, Items(i), If(ci.Value, CObj(ci.Text)))
                    If SameValue(v, value) Then
                        SelectedIndex = i
                        Return
                    End If
                Next
                SelectedIndex = -1
            End Set
        End Property
    End Class

    ''' <summary>A text box; Border and the watermark members only change looks.</summary>
    Public Class TextBoxX
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        ' Designer initialisation brackets; nothing to defer here.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Border As New ElementStyle()
        Public Property WatermarkText As String = ""
        Public Property WatermarkImage As Image
        Public Property WatermarkImageAlignment As ContentAlignment = ContentAlignment.MiddleLeft
        Public Property WatermarkColor As Color = SystemColors.GrayText
        Public Property WatermarkFont As Font
        Public Property WatermarkEnabled As Boolean = True
        Public Property PreventEnterBeep As Boolean
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property FocusHighlightEnabled As Boolean
    End Class

    ''' <summary>A check box; with CheckBoxStyle RadioButton it acts as a radio button among the radio-style
    ''' CheckBoxX of the same parent. CheckValue gives CheckValueChecked/CheckValueUnchecked by state.</summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Private _boxStyle As eCheckBoxStyle = eCheckBoxStyle.CheckBox

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
        Public Property CheckValueChecked As Object = "Y"
        Public Property CheckValueUnchecked As Object = "N"
        Public Property CheckValueIndeterminate As Object

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _boxStyle
            End Get
            Set(value As eCheckBoxStyle)
                _boxStyle = value
                MyBase.AutoCheck = (value <> eCheckBoxStyle.RadioButton)
            End Set
        End Property

        Public Property CheckValue As Object
            Get
                Select Case CheckState
                    Case CheckState.Checked : Return CheckValueChecked
                    Case CheckState.Unchecked : Return CheckValueUnchecked
                    Case Else : Return CheckValueIndeterminate
                End Select
            End Get
            Set(value As Object)
                If Object.Equals(value, CheckValueChecked) OrElse String.Equals(Convert.ToString(value), Convert.ToString(CheckValueChecked)) Then
                    CheckState = CheckState.Checked
                ElseIf Object.Equals(value, CheckValueUnchecked) OrElse String.Equals(Convert.ToString(value), Convert.ToString(CheckValueUnchecked)) Then
                    CheckState = CheckState.Unchecked
                ElseIf ThreeState Then
                    CheckState = CheckState.Indeterminate
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If _boxStyle = eCheckBoxStyle.RadioButton AndAlso Not Checked Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If _boxStyle = eCheckBoxStyle.RadioButton AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso other.Checked Then
                        other.Checked = False
                    End If
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

    End Class

    ''' <summary>A progress bar that can show its Text over the bar.</summary>
    Public Class ProgressBarX
        Inherits Control

        Private _min As Integer
        Private _max As Integer = 100
        Private _value As Integer

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
        Public Property TextVisible As Boolean
        Public Property ColorTable As Object

        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(v As Integer)
                _min = v
                If _max < _min Then _max = _min
                Value = _value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(v As Integer)
                _max = v
                If _min > _max Then _min = _max
                Value = _value
            End Set
        End Property

        ''' <summary>The progress, kept between Minimum and Maximum.</summary>
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(v As Integer)
                v = Math.Max(_min, Math.Min(_max, v))
                If v = _value Then Return
                _value = v
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim r = ClientRectangle
            If r.Width <= 2 OrElse r.Height <= 2 Then Return
            g.FillRectangle(SystemBrushes.Window, r)
            Dim span = _max - _min
            Dim w = If(span > 0, CInt((r.Width - 2) * CDbl(_value - _min) / span), 0)
            If w > 0 Then
                Using b As New SolidBrush(Color.FromArgb(6, 176, 37))
                    g.FillRectangle(b, r.X + 1, r.Y + 1, w, r.Height - 2)
                End Using
            End If
            g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
            If TextVisible AndAlso Not String.IsNullOrEmpty(Text) Then
                TextRenderer.DrawText(g, Text, Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End If
        End Sub
    End Class

    ''' <summary>A round progress indicator: Value from 0 to 100, ValueChanged.</summary>
    Public Class CircularProgress
        Inherits Control

        Private _value As Integer
        Private _min As Integer
        Private _max As Integer = 100

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
        Public Property AnimationSpeed As Integer = 100
        Public Property PieBorderDark As Color = Color.Empty
        Public Property PieBorderLight As Color = Color.Empty
        Public Property SpokeBorderDark As Color = Color.Empty
        Public Property SpokeBorderLight As Color = Color.Empty
        Public Property ProgressColor As Color = Color.DarkSlateGray
        Public Property ProgressTextColor As Color = Color.Empty
        Public Property ProgressTextVisible As Boolean

        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(v As Integer)
                _min = v
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(v As Integer)
                _max = v
                Invalidate()
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(v As Integer)
                v = Math.Max(_min, Math.Min(_max, v))
                If v = _value Then Return
                _value = v
                Invalidate()
                OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Sub OnValueChanged(e As EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim d = Math.Min(ClientSize.Width, ClientSize.Height) - 4
            If d <= 2 Then Return
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim r As New Rectangle((ClientSize.Width - d) \ 2, (ClientSize.Height - d) \ 2, d, d)
            Using p As New Pen(Color.FromArgb(60, ProgressColor), Math.Max(2, d \ 8))
                g.DrawEllipse(p, r)
            End Using
            Dim span = _max - _min
            Dim sweep = If(span > 0, 360.0F * (_value - _min) / span, 0.0F)
            If sweep > 0 Then
                Using p As New Pen(ProgressColor, Math.Max(2, d \ 8))
                    g.DrawArc(p, r, -90.0F, sweep)
                End Using
            End If
            If ProgressTextVisible Then
                Dim c = If(ProgressTextColor.IsEmpty, ForeColor, ProgressTextColor)
                TextRenderer.DrawText(g, _value.ToString() & "%", Font, r, c, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class

    ''' <summary>A caption label; its Text may carry simple markup (&lt;b&gt;, &lt;font&gt;), shown as plain text (bold for &lt;b&gt;).</summary>
    Public Class ReflectionLabel
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property ReflectionEnabled As Boolean = True

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim raw = If(Text, "")
            Dim plain = Regex.Replace(raw, "<[^>]*>", "")
            If plain = "" Then Return
            Dim bold = raw.IndexOf("<b>", StringComparison.OrdinalIgnoreCase) >= 0
            Dim c = If(BackgroundStyle.TextColor.IsEmpty, ForeColor, BackgroundStyle.TextColor)
            Using f As New Font(Font, If(bold, FontStyle.Bold, Font.Style))
                TextRenderer.DrawText(e.Graphics, plain, f, ClientRectangle, c, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End Using
        End Sub
    End Class

    ''' <summary>An image box (the reflection is a look and is not drawn).</summary>
    Public Class ReflectionImage
        Inherits PictureBox

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property ReflectionEnabled As Boolean = True
    End Class

    ''' <summary>A rich text box.</summary>
    Public Class RichTextBoxEx
        Inherits RichTextBox

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property WatermarkText As String = ""
    End Class

End Namespace
