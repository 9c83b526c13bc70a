' Stands in for DevComponents DotNetBar (DevComponents.Editors.DateTimeAdv): DateTimeInput and the
' settings of its drop-down calendar. Built on the Windows Forms DateTimePicker; members that only
' change looks are accepted and have no effect.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace Editors.DateTimeAdv

    ''' <summary>Settings of the drop-down month calendar of a DateTimeInput (looks only, kept).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class MonthCalendarSettings
        Public Property AnnuallyMarkedDates As Date() = New Date() {}
        Public Property MarkedDates As Date() = New Date() {}
        Public Property MonthlyMarkedDates As Date() = New Date() {}
        Public Property WeeklyMarkedDays As DayOfWeek() = New DayOfWeek() {}
        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle()
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle()
        Public Property CalendarDimensions As Size = New Size(1, 1)
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date = Date.Today
        Public Property FirstDayOfWeek As DayOfWeek = DayOfWeek.Sunday
    End Class

    ''' <summary>Date and time input: Value As Date, Format/CustomFormat, ValueChanged; may be empty.</summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements System.ComponentModel.ISupportInitialize

        ' Designer initialisation brackets; nothing to defer here.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private _format As eDateTimePickerFormat = eDateTimePickerFormat.Short
        Private _customFormat As String = ""
        Private _empty As Boolean
        Private _settingValue As Boolean
        Private _lastValue As Date

        Public Sub New()
            _lastValue = MyBase.Value
            ApplyFormat()
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings() With {.Visible = True}
        Public ReadOnly Property ButtonClear As New InputButtonSettings()
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings()
        Public ReadOnly Property MonthCalendar As New MonthCalendarSettings()
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
        Public Property AllowEmptyState As Boolean = True
        Public Property IsPopupCalendarOpen As Boolean
        Public Property InputHorizontalAlignment As eHorizontalAlignment = eHorizontalAlignment.Left
        Public Property TimeSelectorTimeFormat As eTimeSelectorFormat = eTimeSelectorFormat.Default
        Public Property WatermarkText As String = ""
        Public Property IsInputReadOnly As Boolean

        ''' <summary>True when no date is held (Text set to "").</summary>
        <Browsable(False)>
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _empty
            End Get
        End Property

        Public Shadows Property Format As eDateTimePickerFormat
            Get
                Return _format
            End Get
            Set(value As eDateTimePickerFormat)
                _format = value
                ApplyFormat()
            End Set
        End Property

        Public Shadows Property CustomFormat As String
            Get
                Return _customFormat
            End Get
            Set(value As String)
                _customFormat = If(value, "")
                ApplyFormat()
            End Set
        End Property

        Private Sub ApplyFormat()
            If _empty Then
                MyBase.Format = DateTimePickerFormat.Custom
                MyBase.CustomFormat = " "
                Return
            End If
            Select Case _format
                Case eDateTimePickerFormat.Long : MyBase.Format = DateTimePickerFormat.Long
                Case eDateTimePickerFormat.Time : MyBase.Format = DateTimePickerFormat.Time
                Case eDateTimePickerFormat.Custom
                    MyBase.Format = DateTimePickerFormat.Custom
                    MyBase.CustomFormat = If(_customFormat = "", Nothing, _customFormat)
                Case Else : MyBase.Format = DateTimePickerFormat.Short
            End Select
        End Sub

        ''' <summary>The date held; Date.MinValue when empty.</summary>
        Public Shadows Property Value As Date
            Get
                If _empty Then Return Date.MinValue
                Return MyBase.Value
            End Get
            Set(v As Date)
                If v < MinDate Then v = MinDate
                If v > MaxDate Then v = MaxDate
                Dim wasEmpty = _empty
                _empty = False
                If wasEmpty Then ApplyFormat()
                _settingValue = True
                Try
                    If MyBase.Value <> v Then
                        MyBase.Value = v
                    ElseIf wasEmpty Then
                        OnValueChanged(EventArgs.Empty)
                    End If
                Finally
                    _settingValue = False
                End Try
                _lastValue = MyBase.Value
            End Set
        End Property

        ''' <summary>The value as object: Nothing when empty.</summary>
        <Browsable(False)>
        Public Property ValueObject As Object
            Get
                If _empty Then Return Nothing
                Return MyBase.Value
            End Get
            Set(v As Object)
                If v Is Nothing OrElse IsDBNull(v) Then
                    Text = ""
                Else
                    Value = CDate(v)
                End If
            End Set
        End Property

        ''' <summary>The shown text; setting "" empties the input, other text is read as a date.</summary>
        Public Overrides Property Text As String
            Get
                If _empty Then Return ""
                Dim v = MyBase.Value
                Select Case _format
                    Case eDateTimePickerFormat.Long : Return v.ToLongDateString()
                    Case eDateTimePickerFormat.Time : Return v.ToLongTimeString()
                    Case eDateTimePickerFormat.Custom
                        If _customFormat <> "" Then Return v.ToString(_customFormat)
                        Return v.ToString()
                    Case Else : Return v.ToShortDateString()
                End Select
            End Get
            Set(s As String)
                If String.IsNullOrEmpty(s) Then
                    If Not _empty Then
                        _empty = True
                        _settingValue = True
                        Try
                            ApplyFormat()
                            OnValueChanged(EventArgs.Empty)
                        Finally
                            _settingValue = False
                        End Try
                    End If
                    Return
                End If
                Dim d As Date
                If _format = eDateTimePickerFormat.Custom AndAlso _customFormat <> "" AndAlso
                   Date.TryParseExact(s, _customFormat, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d) Then
                    Value = d
                ElseIf Date.TryParse(s, d) Then
                    Value = d
                End If
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
            If IsInputReadOnly AndAlso Not _settingValue Then
                ' the user may not change a read-only input: put the held value back
                If MyBase.Value <> _lastValue Then
                    _settingValue = True
                    MyBase.Value = _lastValue
                    _settingValue = False
                End If
                Return
            End If
            If Not _settingValue AndAlso _empty Then
                ' a date picked by the user fills an empty input
                _empty = False
                ApplyFormat()
            End If
            _lastValue = MyBase.Value
            MyBase.OnValueChanged(eventargs)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If IsInputReadOnly AndAlso e.KeyCode <> Keys.Tab Then
                e.Handled = True
                e.SuppressKeyPress = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

End Namespace
