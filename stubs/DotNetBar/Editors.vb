' Stands in for DevComponents DotNetBar (DevComponents.Editors): ComboItem, the numeric inputs
' IntegerInput and DoubleInput, and the settings of their buttons.
' Built on Windows Forms TextBox; members that only change looks are accepted and have no effect.
Imports System.ComponentModel
Imports System.Globalization
Imports DevComponents.DotNetBar

Namespace Editors

    ''' <summary>An item of a ComboBoxEx: shows Text, holds Value.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class ComboItem
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public Sub New(text As String, value As Object)
            Me.Text = text
            Me.Value = value
        End Sub

        Public Property Text As String = ""
        Public Property Value As Object
        Public Property Tag As Object
        Public Property Image As Image
        Public Property FontSize As Single
        Public Property FontStyle As FontStyle
        Public Property ForeColor As Color = Color.Empty

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>Settings of a button of an input (shortcut, visibility); the shortcut is kept, the look has no effect.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class InputButtonSettings
        Public Property Shortcut As eShortcut = eShortcut.None
        Public Property Visible As Boolean
        Public Property Text As String = ""
        Public Property Tooltip As String = ""
        Public Property Image As Image
        Public Property Enabled As Boolean = True
    End Class

    ''' <summary>Shared part of IntegerInput and DoubleInput: a TextBox that holds a typed number.</summary>
    <ToolboxItem(False)>
    Public Class NumericInputBase
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        ' Designer initialisation brackets; nothing to defer here.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private _value As Double
        Private _updating As Boolean
        Private _leaving As Boolean
        Private _entered As Boolean
        Private _displayFormat As String = ""
        Private _rtl As RightToLeft = RightToLeft.No
        Private _align As eHorizontalAlignment = eHorizontalAlignment.Right

        Protected _min As Double
        Protected _max As Double
        Protected _increment As Double = 1

        Public Event ValueChanged As EventHandler

        Public Sub New(minValue As Double, maxValue As Double)
            _min = minValue
            _max = maxValue
            MyBase.TextAlign = HorizontalAlignment.Right
            UpdateText()
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings()
        Public ReadOnly Property ButtonClear As New InputButtonSettings()
        Public ReadOnly Property ButtonCustom As New InputButtonSettings()
        Public Property WatermarkText As String = ""
        Public Property WatermarkColor As Color = SystemColors.GrayText
        Public Property WatermarkAlignment As eTextAlignment = eTextAlignment.Left
        Public Property WatermarkEnabled As Boolean = True
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property DisabledForeColor As Color = Color.Empty
        Public Property ShowUpDown As Boolean
        Public Property InputMouseWheelEnabled As Boolean = True
        Public Property MouseWheelValueChangeEnabled As Boolean = True
        Public Property AllowEmptyState As Boolean = True

        ''' <summary>Kept only: right-to-left reading has no effect on a number.</summary>
        Public Shadows Property RightToLeft As RightToLeft
            Get
                Return _rtl
            End Get
            Set(value As RightToLeft)
                _rtl = value
            End Set
        End Property

        Public Property InputHorizontalAlignment As eHorizontalAlignment
            Get
                Return _align
            End Get
            Set(value As eHorizontalAlignment)
                _align = value
                Select Case value
                    Case eHorizontalAlignment.Left : MyBase.TextAlign = HorizontalAlignment.Left
                    Case eHorizontalAlignment.Center : MyBase.TextAlign = HorizontalAlignment.Center
                    Case Else : MyBase.TextAlign = HorizontalAlignment.Right
                End Select
            End Set
        End Property

        Public Property IsInputReadOnly As Boolean
            Get
                Return MyBase.ReadOnly
            End Get
            Set(value As Boolean)
                MyBase.ReadOnly = value
            End Set
        End Property

        Public Property DisplayFormat As String
            Get
                Return _displayFormat
            End Get
            Set(value As String)
                _displayFormat = If(value, "")
                UpdateText()
            End Set
        End Property

        ''' <summary>The number held, as Double.</summary>
        Protected Property NumericValue As Double
            Get
                Return _value
            End Get
            Set(v As Double)
                v = Clamp(RoundValue(v))
                If v <> _value Then
                    _value = v
                    UpdateText()
                    OnValueChanged(EventArgs.Empty)
                Else
                    UpdateText()
                End If
            End Set
        End Property

        ''' <summary>The value as object (the number held).</summary>
        <Browsable(False)>
        Public Property ValueObject As Object
            Get
                Return BoxValue(_value)
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then
                    NumericValue = Clamp(0)
                Else
                    NumericValue = Convert.ToDouble(value)
                End If
            End Set
        End Property

        Protected Overridable Function BoxValue(v As Double) As Object
            Return v
        End Function

        Protected Overridable Function RoundValue(v As Double) As Double
            Return v
        End Function

        Protected Overridable ReadOnly Property AllowsDecimals As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Function Clamp(v As Double) As Double
            If v < _min Then v = _min
            If v > _max Then v = _max
            Return v
        End Function

        ''' <summary>Keeps the value inside a new MinValue/MaxValue (no event: the range is set while the form is built).</summary>
        Protected Sub ClampToRange()
            _value = Clamp(_value)
            UpdateText()
        End Sub

        Protected Overridable Sub OnValueChanged(e As EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        ''' <summary>The text shown: formatted with DisplayFormat when not being typed in; while typed in, the plain number, and no text for 0 (so the typed digits are the number wherever the caret stands).</summary>
        Protected Sub UpdateText()
            Dim s As String
            Dim v As Object = BoxValue(_value)
            If _entered AndAlso Not _leaving AndAlso Not MyBase.ReadOnly Then
                s = If(_value <> 0, Convert.ToString(v, CultureInfo.CurrentCulture), "")
            ElseIf _displayFormat <> "" Then
                s = DirectCast(v, IFormattable).ToString(_displayFormat, CultureInfo.CurrentCulture)
            Else
                s = Convert.ToString(v, CultureInfo.CurrentCulture)
            End If
            If MyBase.Text <> s Then
                _updating = True
                MyBase.Text = s
                _updating = False
            End If
        End Sub

        ''' <summary>Reads a number from typed or formatted text; Nothing when the text holds none.</summary>
        Protected Function ParseText(s As String) As Double?
            Dim nf = CultureInfo.CurrentCulture.NumberFormat
            Dim sb As New System.Text.StringBuilder()
            s = s.Replace(nf.NumberGroupSeparator, "")
            For Each ch As Char In s
                If Char.IsDigit(ch) OrElse ch = "-"c Then
                    sb.Append(ch)
                ElseIf AllowsDecimals AndAlso nf.NumberDecimalSeparator.IndexOf(ch) >= 0 Then
                    sb.Append(ch)
                End If
            Next
            Dim d As Double
            If Double.TryParse(sb.ToString(), NumberStyles.Float, CultureInfo.CurrentCulture, d) Then Return d
            Return Nothing
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not _updating Then
                Dim d = ParseText(MyBase.Text)
                Dim v As Double = If(d.HasValue, RoundValue(d.Value), 0)
                If Not _entered Then
                    NumericValue = v
                ElseIf v >= _min AndAlso v <= _max AndAlso v <> _value Then
                    ' while typing the text stays as typed; the value follows it
                    _value = v
                    OnValueChanged(EventArgs.Empty)
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse MyBase.ReadOnly Then Return
            Dim ch = e.KeyChar
            If Char.IsControl(ch) OrElse Char.IsDigit(ch) Then Return
            If ch = "-"c AndAlso _min < 0 Then Return
            If AllowsDecimals AndAlso CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator.IndexOf(ch) >= 0 Then Return
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse MyBase.ReadOnly OrElse Not ShowUpDown Then Return
            If e.KeyCode = Keys.Up Then
                NumericValue = _value + _increment
                e.Handled = True
            ElseIf e.KeyCode = Keys.Down Then
                NumericValue = _value - _increment
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If MouseWheelValueChangeEnabled AndAlso InputMouseWheelEnabled AndAlso Not MyBase.ReadOnly AndAlso Focused Then
                NumericValue = _value + If(e.Delta > 0, _increment, -_increment)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            ' Mono's right-aligned TextBox puts the caret past a one-character text for a click on its right end
            If SelectionStart > TextLength Then SelectionStart = TextLength
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            _entered = True
            UpdateText()
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            ' the typed value is checked against MinValue/MaxValue and shown formatted before Leave is raised
            Dim d = ParseText(MyBase.Text)
            _leaving = True
            NumericValue = If(d.HasValue, RoundValue(d.Value), 0)
            _leaving = False
            _entered = False
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            UpdateText()
        End Sub
    End Class

    ''' <summary>Integer input: Value As Integer between MinValue and MaxValue.</summary>
    Public Class IntegerInput
        Inherits NumericInputBase

        Public Sub New()
            MyBase.New(Integer.MinValue, Integer.MaxValue)
        End Sub

        Public Property Value As Integer
            Get
                Return CInt(NumericValue)
            End Get
            Set(v As Integer)
                NumericValue = v
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(_min)
            End Get
            Set(v As Integer)
                _min = v
                If _max < _min Then _max = _min
                ClampToRange()
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return CInt(_max)
            End Get
            Set(v As Integer)
                _max = v
                If _min > _max Then _min = _max
                ClampToRange()
            End Set
        End Property

        Public Property Increment As Integer
            Get
                Return CInt(_increment)
            End Get
            Set(v As Integer)
                _increment = v
            End Set
        End Property

        Protected Overrides Function BoxValue(v As Double) As Object
            If Double.IsNaN(v) Then Return 0
            Return CInt(v)
        End Function

        Protected Overrides Function RoundValue(v As Double) As Double
            Return Math.Round(v)
        End Function
    End Class

    ''' <summary>Double input: Value As Double between MinValue and MaxValue.</summary>
    Public Class DoubleInput
        Inherits NumericInputBase

        Public Sub New()
            MyBase.New(Double.MinValue, Double.MaxValue)
        End Sub

        Public Property Value As Double
            Get
                Return NumericValue
            End Get
            Set(v As Double)
                NumericValue = v
            End Set
        End Property

        Public Property MinValue As Double
            Get
                Return _min
            End Get
            Set(v As Double)
                _min = v
                If _max < _min Then _max = _min
                ClampToRange()
            End Set
        End Property

        Public Property MaxValue As Double
            Get
                Return _max
            End Get
            Set(v As Double)
                _max = v
                If _min > _max Then _min = _max
                ClampToRange()
            End Set
        End Property

        Public Property Increment As Double
            Get
                Return _increment
            End Get
            Set(v As Double)
                _increment = v
            End Set
        End Property

        Protected Overrides Function BoxValue(v As Double) As Object
            If Double.IsNaN(v) Then Return 0.0R
            Return v
        End Function

        Protected Overrides ReadOnly Property AllowsDecimals As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

End Namespace
