' Stands in for DevComponents DotNetBar (DevComponents.DotNetBar.Controls): DataGridViewX and its column types,
' built on the Windows Forms DataGridView. Cells show, edit and hold typed values; button and check-box
' columns raise CellContentClick as the Windows Forms ones do. Members that only change looks are accepted.
Imports System.ComponentModel
Imports System.Globalization
Imports DevComponents.Editors

Namespace DotNetBar.Controls

    ''' <summary>A DataGridView.</summary>
    Public Class DataGridViewX
        Inherits DataGridView

        Public Property PaintEnhancedSelection As Boolean = True
        Public Property SelectAllSignVisible As Boolean = True
        Public Property HighlightSelectedColumnHeaders As Boolean = True
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled

        ''' <summary>
        ''' The bound list. Mono takes the old columns away one at a time while the old rows are still there,
        ''' sizing the columns left from those rows after each (and so raising CellFormatting for rows whose
        ''' columns are half gone); the .NET grid drops the rows first. The sizing waits until the new
        ''' columns are in.
        ''' </summary>
        <DefaultValue(CType(Nothing, String)), AttributeProvider(GetType(IListSource))>
        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                Dim cu = AutoSizeColumnsMode
                If cu <> DataGridViewAutoSizeColumnsMode.None AndAlso cu <> DataGridViewAutoSizeColumnsMode.Fill Then AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                Try
                    MyBase.DataSource = value
                Finally
                    AutoSizeColumnsMode = cu
                End Try
            End Set
        End Property

        Private _huy As Boolean

        ''' <summary>Mono's grid clears its selection while it is disposed and raises SelectionChanged; the .NET
        ''' grid raises nothing then.</summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            _huy = True
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>Cells whose CellValueChanged is being handled, with the value it was raised for.</summary>
        Private ReadOnly _dangxuly As New List(Of Tuple(Of Integer, Integer, Object))

        ''' <summary>
        ''' A handler that writes the same value back into the cell it is handling raises no second
        ''' CellValueChanged, as in the .NET grid, which raises the event only for a changed value
        ''' (Mono's raises it on every write, so such a handler would call itself without end).
        ''' </summary>
        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex = _dongdangthem Then Return
            Dim giatri As Object = Nothing
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso e.RowIndex < Rows.Count AndAlso e.ColumnIndex < Columns.Count Then giatri = Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            For Each t In _dangxuly
                If t.Item1 = e.RowIndex AndAlso t.Item2 = e.ColumnIndex AndAlso Object.Equals(t.Item3, giatri) Then Return
            Next
            Dim muc = Tuple.Create(e.RowIndex, e.ColumnIndex, giatri)
            _dangxuly.Add(muc)
            Try
                MyBase.OnCellValueChanged(e)
            Finally
                _dangxuly.Remove(muc)
            End Try
        End Sub

        Protected Overrides Function CreateRowsInstance() As DataGridViewRowCollection
            Return New RowCollection(Me)
        End Function

        Private _dangThemDong As Boolean
        Private _choSelectionChanged As Boolean
        Private _dongdangthem As Integer = -1

        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            If _huy Then Return
            If _dangThemDong Then
                _choSelectionChanged = True
                Return
            End If
            MyBase.OnSelectionChanged(e)
        End Sub

        Private _dangchia As Boolean
        Private _cothienthi As String

        Private Function Cotthienthi() As String
            Dim s As New System.Text.StringBuilder()
            For Each c As DataGridViewColumn In Columns
                If c.Visible Then s.Append(c.Index).Append(","c)
            Next
            Return s.ToString()
        End Function

        ''' <summary>Shares the width out among the fill columns by their FillWeight (Mono's grid does it on layout).</summary>
        Private Sub Chiacot()
            Dim cu = _dangchia
            _dangchia = True
            Try
                MyBase.OnLayout(New LayoutEventArgs(Me, "Columns"))
            Finally
                _dangchia = cu
            End Try
            _cothienthi = Cotthienthi()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            _cothienthi = Cotthienthi()
        End Sub

        ''' <summary>A column shown or hidden shares the fill width out again, as in the .NET grid (Mono's waits
        ''' for the next resize).</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill AndAlso _cothienthi <> Cotthienthi() Then Chiacot()
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        ''' A width set on a fill column keeps it, as in the .NET grid: the fill columns to its right share what
        ''' is left (or, when none is, those to its left), and the fill weights follow the new widths. Mono's grid
        ''' keeps the weights, so the next layout undoes the width (and the widths set stay beside stale ones).
        ''' </summary>
        Protected Overrides Sub OnColumnWidthChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            Dim cot = e.Column
            If _dangchia OrElse Not cot.Visible OrElse cot.InheritedAutoSizeMode <> DataGridViewAutoSizeColumnMode.Fill Then Return
            Dim rong = cot.Width
            Chiacot()
            If cot.Width = rong Then Return
            Dim cots = Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible AndAlso c.InheritedAutoSizeMode = DataGridViewAutoSizeColumnMode.Fill).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim tong = cots.Sum(Function(c) c.Width)
            Dim phai = cots.Where(Function(c) c.DisplayIndex > cot.DisplayIndex).ToList()
            Dim chia = If(phai.Count > 0, phai, cots.Where(Function(c) c.DisplayIndex < cot.DisplayIndex).ToList())
            If chia.Count = 0 Then Return
            Dim conlai = tong - rong - cots.Where(Function(c) c IsNot cot AndAlso Not chia.Contains(c)).Sum(Function(c) c.Width)
            conlai = Math.Max(conlai, chia.Sum(Function(c) c.MinimumWidth))
            Dim trongso = chia.Sum(Function(c) c.FillWeight)
            For Each c In cots
                If chia.Contains(c) Then
                    c.FillWeight = Math.Max(1.0F, CSng(conlai * c.FillWeight / trongso))
                ElseIf c Is cot Then
                    c.FillWeight = Math.Max(1, rong)
                Else
                    c.FillWeight = Math.Max(1, c.Width)
                End If
            Next
            Chiacot()
        End Sub

        ''' <summary>Rows.Add(values): SelectionChanged raised while the row is added is held until its
        ''' values are in, so that handlers see them as on .NET (Mono adds the row first and fills it
        ''' afterwards); the values put into the new row raise no CellValueChanged, as on .NET, where
        ''' the row is filled before it is added (Mono raises it for each cell of the half-filled row).
        ''' Values past the last column are dropped, as on .NET (Mono adds cells for them and throws).</summary>
        Private Class RowCollection
            Inherits DataGridViewRowCollection

            Public Sub New(ByVal grid As DataGridView)
                MyBase.New(grid)
            End Sub

            Public Overrides Function Add(ByVal ParamArray values() As Object) As Integer
                Dim grid = TryCast(DataGridView, DataGridViewX)
                If grid Is Nothing OrElse grid._dangThemDong Then Return MyBase.Add(values)
                grid._dangThemDong = True
                Try
                    Dim i = MyBase.Add()
                    grid._dongdangthem = i
                    If values.Length > grid.Columns.Count Then ReDim Preserve values(grid.Columns.Count - 1)
                    Me(i).SetValues(values)
                    Return i
                Finally
                    grid._dongdangthem = -1
                    grid._dangThemDong = False
                    If grid._choSelectionChanged Then
                        grid._choSelectionChanged = False
                        grid.OnSelectionChanged(EventArgs.Empty)
                    End If
                End Try
            End Function
        End Class
    End Class

    ''' <summary>Cell of DataGridViewLabelXColumn: shows its value as text and is not edited.</summary>
    Public Class DataGridViewLabelXCell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>A column of labels (text shown, not edited by the user).</summary>
    Public Class DataGridViewLabelXColumn
        Inherits DataGridViewTextBoxColumn

        Public Sub New()
            MyBase.New()
            CellTemplate = New DataGridViewLabelXCell()
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Image As Image
        Public Property WordWrap As Boolean
        Public Property TextAlignment As StringAlignment = StringAlignment.Near
        Public Property TextLineAlignment As StringAlignment = StringAlignment.Center
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
    End Class

    ''' <summary>Shared part of the numeric cells: formats with the column's DisplayFormat, edits the raw
    ''' number in a text box that takes digits only, and reads the typed text back as a number.</summary>
    Public MustInherit Class DataGridViewNumericInputCell
        Inherits DataGridViewTextBoxCell

        Protected MustOverride ReadOnly Property NumberType As Type
        Protected MustOverride ReadOnly Property DisplayFormat As String

        Protected Overridable ReadOnly Property AllowsDecimals As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property ValueType As Type
            Get
                Dim t = MyBase.ValueType
                If t Is Nothing OrElse t Is GetType(Object) Then Return NumberType
                Return t
            End Get
        End Property

        Private Function ToNumber(value As Object, ByRef d As Double) As Boolean
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            If TypeOf value Is String Then
                Dim p = ParseNumber(CStr(value), True)
                If Not p.HasValue Then Return False
                d = p.Value
                Return True
            End If
            Try
                d = Convert.ToDouble(value, CultureInfo.CurrentCulture)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Shared Function ParseNumber(s As String, allowDecimals As Boolean) As Double?
            Dim nf = CultureInfo.CurrentCulture.NumberFormat
            s = s.Replace(nf.NumberGroupSeparator, "")
            Dim sb As New System.Text.StringBuilder()
            For Each ch As Char In s
                If Char.IsDigit(ch) OrElse ch = "-"c Then
                    sb.Append(ch)
                ElseIf allowDecimals AndAlso nf.NumberDecimalSeparator.IndexOf(ch) >= 0 Then
                    sb.Append(ch)
                End If
            Next
            Dim d As Double
            If Double.TryParse(sb.ToString(), NumberStyles.Float, CultureInfo.CurrentCulture, d) Then Return d
            Return Nothing
        End Function

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter,
                                                       context As DataGridViewDataErrorContexts) As Object
            Dim d As Double
            Dim fmt = If(cellStyle IsNot Nothing AndAlso Not String.IsNullOrEmpty(cellStyle.Format), cellStyle.Format, DisplayFormat)
            If ToNumber(value, d) Then
                If NumberType Is GetType(Integer) Then
                    Return CInt(Math.Round(d)).ToString(fmt, CultureInfo.CurrentCulture)
                End If
                Return d.ToString(fmt, CultureInfo.CurrentCulture)
            End If
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle,
                                                      formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim s = Convert.ToString(formattedValue)
            Dim p = ParseNumber(s, AllowsDecimals)
            Dim d As Double = If(p.HasValue, p.Value, 0)
            If NumberType Is GetType(Integer) Then d = Math.Round(d)
            Dim t = ValueType
            If t Is Nothing OrElse t Is GetType(Object) OrElse t Is GetType(String) Then t = NumberType
            Dim u = Nullable.GetUnderlyingType(t)
            If u IsNot Nothing Then t = u
            Try
                Return Convert.ChangeType(d, t, CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return Convert.ChangeType(d, NumberType, CultureInfo.CurrentCulture)
            End Try
        End Function

        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim tb = TryCast(DataGridView.EditingControl, TextBox)
            If tb Is Nothing Then Return
            ' the raw number is typed in
            Dim d As Double
            If ToNumber(GetValue(rowIndex), d) Then
                tb.Text = If(NumberType Is GetType(Integer), CInt(Math.Round(d)).ToString(CultureInfo.CurrentCulture), d.ToString(CultureInfo.CurrentCulture))
            Else
                tb.Text = ""
            End If
            RemoveHandler tb.KeyPress, AddressOf EditingKeyPress
            AddHandler tb.KeyPress, AddressOf EditingKeyPress
        End Sub

        ''' <summary>Lets only digits (and the sign, and the decimal separator where allowed) be typed in a numeric cell.</summary>
        Private Shared Sub EditingKeyPress(sender As Object, e As KeyPressEventArgs)
            Dim ec = TryCast(sender, IDataGridViewEditingControl)
            If ec Is Nothing OrElse ec.EditingControlDataGridView Is Nothing Then Return
            Dim cell = TryCast(ec.EditingControlDataGridView.CurrentCell, DataGridViewNumericInputCell)
            If cell Is Nothing Then Return
            Dim ch = e.KeyChar
            If Char.IsControl(ch) OrElse Char.IsDigit(ch) OrElse ch = "-"c Then Return
            If cell.AllowsDecimals AndAlso CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator.IndexOf(ch) >= 0 Then Return
            e.Handled = True
        End Sub
    End Class

    Public Class DataGridViewIntegerInputCell
        Inherits DataGridViewNumericInputCell

        Protected Overrides ReadOnly Property NumberType As Type
            Get
                Return GetType(Integer)
            End Get
        End Property

        Protected Overrides ReadOnly Property DisplayFormat As String
            Get
                Dim c = TryCast(OwningColumn, DataGridViewIntegerInputColumn)
                Return If(c Is Nothing, "", c.DisplayFormat)
            End Get
        End Property
    End Class

    Public Class DataGridViewDoubleInputCell
        Inherits DataGridViewNumericInputCell

        Protected Overrides ReadOnly Property NumberType As Type
            Get
                Return GetType(Double)
            End Get
        End Property

        Protected Overrides ReadOnly Property AllowsDecimals As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides ReadOnly Property DisplayFormat As String
            Get
                Dim c = TryCast(OwningColumn, DataGridViewDoubleInputColumn)
                Return If(c Is Nothing, "", c.DisplayFormat)
            End Get
        End Property
    End Class

    ''' <summary>A column of integers (Value As Integer).</summary>
    Public Class DataGridViewIntegerInputColumn
        Inherits DataGridViewTextBoxColumn

        Public Sub New()
            MyBase.New()
            CellTemplate = New DataGridViewIntegerInputCell()
            ValueType = GetType(Integer)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property DisplayFormat As String = ""
        Public Property Increment As Integer = 1
        Public Property MinValue As Integer = Integer.MinValue
        Public Property MaxValue As Integer = Integer.MaxValue
        Public Property ShowUpDown As Boolean
        Public Property InputHorizontalAlignment As eHorizontalAlignment = eHorizontalAlignment.Right
    End Class

    ''' <summary>A column of numbers (Value As Double).</summary>
    Public Class DataGridViewDoubleInputColumn
        Inherits DataGridViewTextBoxColumn

        Public Sub New()
            MyBase.New()
            CellTemplate = New DataGridViewDoubleInputCell()
            ValueType = GetType(Double)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property DisplayFormat As String = ""
        Public Property Increment As Double = 1
        Public Property MinValue As Double = Double.MinValue
        Public Property MaxValue As Double = Double.MaxValue
        Public Property ShowUpDown As Boolean
        Public Property InputHorizontalAlignment As eHorizontalAlignment = eHorizontalAlignment.Right
    End Class

    ''' <summary>Cell of DataGridViewDateTimeInputColumn: shows the date with the column's format and reads typed dates.</summary>
    Public Class DataGridViewDateTimeInputCell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property ValueType As Type
            Get
                Dim t = MyBase.ValueType
                If t Is Nothing OrElse t Is GetType(Object) Then Return GetType(Date)
                Return t
            End Get
        End Property

        Private ReadOnly Property DateFormat As String
            Get
                Dim c = TryCast(OwningColumn, DataGridViewDateTimeInputColumn)
                If c Is Nothing Then Return "d"
                Select Case c.Format
                    Case eDateTimePickerFormat.Long : Return "D"
                    Case eDateTimePickerFormat.Time : Return "T"
                    Case eDateTimePickerFormat.Custom : Return If(String.IsNullOrEmpty(c.CustomFormat), "G", c.CustomFormat)
                    Case Else : Return "d"
                End Select
            End Get
        End Property

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter,
                                                       context As DataGridViewDataErrorContexts) As Object
            If TypeOf value Is Date AndAlso (cellStyle Is Nothing OrElse String.IsNullOrEmpty(cellStyle.Format)) Then
                Return CDate(value).ToString(DateFormat, CultureInfo.CurrentCulture)
            End If
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle,
                                                      formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim s = Convert.ToString(formattedValue).Trim()
            If s = "" Then Return If(cellStyle IsNot Nothing, cellStyle.DataSourceNullValue, DBNull.Value)
            Dim d As Date
            If Date.TryParseExact(s, DateFormat, CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse
               Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                Return d
            End If
            Throw New FormatException("'" & s & "' is not a date (" & DateFormat & ")")
        End Function
    End Class

    ''' <summary>A column of dates (Value As Date), shown with Format/CustomFormat.</summary>
    Public Class DataGridViewDateTimeInputColumn
        Inherits DataGridViewTextBoxColumn

        Public Sub New()
            MyBase.New()
            CellTemplate = New DataGridViewDateTimeInputCell()
            ValueType = GetType(Date)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public ReadOnly Property MonthCalendar As New DateTimeAdv.MonthCalendarSettings()
        Public Property Format As eDateTimePickerFormat = eDateTimePickerFormat.Short
        Public Property CustomFormat As String = ""
        Public Property ShowUpDown As Boolean
        Public Property InputHorizontalAlignment As eHorizontalAlignment = eHorizontalAlignment.Left
        Public Property MinDate As Date = DateTimePicker.MinimumDateTime
        Public Property MaxDate As Date = DateTimePicker.MaximumDateTime
    End Class

    ''' <summary>Cell of DataGridViewButtonXColumn: a button showing the cell's value, or the column's Text
    ''' when the value is empty, and the column's Image.</summary>
    Public Class DataGridViewButtonXCell
        Inherits DataGridViewButtonCell

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter,
                                                       context As DataGridViewDataErrorContexts) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse Convert.ToString(value) = "" Then
                Dim c = TryCast(OwningColumn, DataGridViewButtonXColumn)
                If c IsNot Nothing Then Return If(c.Text, "")
            End If
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

        Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer,
                                      elementState As DataGridViewElementStates, value As Object, formattedValue As Object,
                                      errorText As String, cellStyle As DataGridViewCellStyle,
                                      advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
            Dim c = TryCast(OwningColumn, DataGridViewButtonXColumn)
            If c Is Nothing OrElse c.Image Is Nothing Then Return
            Dim img = c.Image
            Dim h = Math.Min(img.Height, cellBounds.Height - 6)
            Dim w = If(img.Height > 0, CInt(img.Width * h / img.Height), 0)
            If h <= 0 OrElse w <= 0 Then Return
            Dim x As Integer
            If String.IsNullOrEmpty(Convert.ToString(formattedValue)) Then
                x = cellBounds.X + (cellBounds.Width - w) \ 2
            Else
                x = cellBounds.X + 4
            End If
            graphics.DrawImage(img, New Rectangle(x, cellBounds.Y + (cellBounds.Height - h) \ 2, w, h))
        End Sub
    End Class

    ''' <summary>A column of buttons; a press raises the grid's CellContentClick.</summary>
    Public Class DataGridViewButtonXColumn
        Inherits DataGridViewButtonColumn

        Public Sub New()
            MyBase.New()
            CellTemplate = New DataGridViewButtonXCell()
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Image As Image
        Public Property ImageFixedSize As Size = Size.Empty
        Public Property ImagePosition As eImagePosition = eImagePosition.Left
        Public Property ColorTable As eButtonColor = eButtonColor.None
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
    End Class

    ''' <summary>Cell of DataGridViewCheckBoxXColumn. Ticked for True, the column's CheckValueChecked or a
    ''' number other than 0 (1, -1, "1"), as the .NET cell shows them (Mono's ticks only a Boolean value); a
    ''' click turns the shown tick over, and the new tick is stored in the cell's own type (1/0 for a number).</summary>
    Public Class DataGridViewCheckBoxXCell
        Inherits DataGridViewCheckBoxCell

        Private Function Danhdau(value As Object) As Boolean
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            If TrueValue IsNot Nothing AndAlso String.Equals(Convert.ToString(value), Convert.ToString(TrueValue), StringComparison.OrdinalIgnoreCase) Then Return True
            If FalseValue IsNot Nothing AndAlso String.Equals(Convert.ToString(value), Convert.ToString(FalseValue), StringComparison.OrdinalIgnoreCase) Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            If TypeOf value Is CheckState Then Return CType(value, CheckState) = CheckState.Checked
            Dim d As Double
            If Double.TryParse(Convert.ToString(value, CultureInfo.InvariantCulture), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d <> 0
            Dim b As Boolean
            Return Boolean.TryParse(Convert.ToString(value), b) AndAlso b
        End Function

        ''' <summary>The tick shown: the edited one while the cell is being changed, else the value's.</summary>
        Private Function Dangchon(rowIndex As Integer) As Boolean
            If EditingCellValueChanged Then Return CBool(EditingCellFormattedValue)
            Return Danhdau(GetValue(rowIndex))
        End Function

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter,
                                                       context As DataGridViewDataErrorContexts) As Object
            If ThreeState Then Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
            Return Danhdau(value)
        End Function

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle,
                                                      formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            If ThreeState OrElse Not TypeOf formattedValue Is Boolean Then Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
            Dim b = CBool(formattedValue)
            If b AndAlso TrueValue IsNot Nothing Then Return TrueValue
            If Not b AndAlso FalseValue IsNot Nothing Then Return FalseValue
            Dim cu = If(RowIndex >= 0, GetValue(RowIndex), Nothing)
            Dim t = If(cu IsNot Nothing AndAlso Not IsDBNull(cu), cu.GetType(), ValueType)
            If t Is Nothing OrElse t Is GetType(Object) OrElse t Is GetType(Boolean) Then Return b
            If t Is GetType(String) Then Return If(b, "1", "0")
            Return Convert.ChangeType(If(b, 1, 0), t, CultureInfo.InvariantCulture)
        End Function

        Protected Overrides Sub OnContentClick(e As DataGridViewCellEventArgs)
            If Me.ReadOnly OrElse ThreeState Then
                MyBase.OnContentClick(e)
                Return
            End If
            If Not IsInEditMode Then DataGridView.BeginEdit(False)
            Dim chon = Not Dangchon(e.RowIndex)
            EditingCellFormattedValue = chon
            EditingCellValueChanged = True
            DataGridView.InvalidateCell(Me)
        End Sub

        Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer,
                                      elementState As DataGridViewElementStates, value As Object, formattedValue As Object,
                                      errorText As String, cellStyle As DataGridViewCellStyle,
                                      advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            If ThreeState Then
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
                Return
            End If
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
            If (paintParts And DataGridViewPaintParts.ContentForeground) = 0 Then Return
            Dim p As New Point(cellBounds.X + (cellBounds.Width - 13) \ 2, cellBounds.Y + (cellBounds.Height - 13) \ 2)
            CheckBoxRenderer.DrawCheckBox(graphics, p, If(Dangchon(rowIndex), VisualStyles.CheckBoxState.CheckedNormal, VisualStyles.CheckBoxState.UncheckedNormal))
        End Sub
    End Class

    ''' <summary>A column of check boxes; a click raises the grid's CellContentClick. CheckValueChecked and
    ''' CheckValueUnchecked, when not the Boolean values, are the values the cells hold.</summary>
    Public Class DataGridViewCheckBoxXColumn
        Inherits DataGridViewCheckBoxColumn

        Private _checkedValue As Object = True
        Private _uncheckedValue As Object = False

        Public Sub New()
            MyBase.New()
            CellTemplate = New DataGridViewCheckBoxXCell()
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Text As String = ""
        Public Property Checked As Boolean
        Public Property CheckState As CheckState = CheckState.Unchecked
        Public Property CheckValue As Object
        Public Property CheckBoxStyle As eCheckBoxStyle = eCheckBoxStyle.CheckBox
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled

        Private Shared Function IsBooleanText(v As Object, b As Boolean) As Boolean
            If v Is Nothing Then Return True
            If TypeOf v Is Boolean Then Return CBool(v) = b
            Return String.Equals(Convert.ToString(v), b.ToString(), StringComparison.OrdinalIgnoreCase)
        End Function

        Public Property CheckValueChecked As Object
            Get
                Return _checkedValue
            End Get
            Set(value As Object)
                _checkedValue = value
                TrueValue = If(IsBooleanText(value, True), Nothing, value)
            End Set
        End Property

        Public Property CheckValueUnchecked As Object
            Get
                Return _uncheckedValue
            End Get
            Set(value As Object)
                _uncheckedValue = value
                FalseValue = If(IsBooleanText(value, False), Nothing, value)
            End Set
        End Property
    End Class

    ''' <summary>Cell of DataGridViewComboBoxExColumn. Shows the DisplayMember of the item whose ValueMember is
    ''' the cell's value, and stores the ValueMember of the item picked, as the .NET cell does (Mono's shows and
    ''' stores the text itself); with DropDownStyle DropDown a text that names no item is kept as typed.</summary>
    Public Class DataGridViewComboBoxExCell
        Inherits DataGridViewComboBoxCell

        Private Function Danhsach() As IList
            If DataSource Is Nothing OrElse String.IsNullOrEmpty(ValueMember) Then Return Nothing
            If TypeOf DataSource Is IListSource Then Return CType(DataSource, IListSource).GetList()
            Return TryCast(DataSource, IList)
        End Function

        Private Shared Function Truong(item As Object, ten As String) As Object
            If String.IsNullOrEmpty(ten) Then Return item
            Dim pd = TypeDescriptor.GetProperties(item).Find(ten, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(item))
        End Function

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter,
                                                       context As DataGridViewDataErrorContexts) As Object
            Dim ds = Danhsach()
            If ds IsNot Nothing AndAlso value IsNot Nothing AndAlso Not IsDBNull(value) Then
                For Each item In ds
                    If String.Equals(Convert.ToString(Truong(item, ValueMember)), Convert.ToString(value)) Then Return Convert.ToString(Truong(item, DisplayMember))
                Next
            End If
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle,
                                                      formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim ds = Danhsach()
            If ds IsNot Nothing Then
                For Each item In ds
                    If String.Equals(Convert.ToString(Truong(item, DisplayMember)), Convert.ToString(formattedValue)) Then Return Truong(item, ValueMember)
                Next
            End If
            Dim cot = TryCast(OwningColumn, DataGridViewComboBoxExColumn)
            If cot IsNot Nothing AndAlso cot.DropDownStyle = ComboBoxStyle.DropDown Then Return Convert.ToString(formattedValue)
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function

        Private _giatrimoi As Object

        ''' <summary>A value typed into the grid's new row reads back from it at CellEndEdit, as on .NET, where the
        ''' row the user types in is already an added row (Mono's adds it after CellEndEdit and reads the new
        ''' row's cells as empty until then).</summary>
        Protected Overrides Function SetValue(rowIndex As Integer, value As Object) As Boolean
            If DataGridView IsNot Nothing AndAlso rowIndex = DataGridView.NewRowIndex Then _giatrimoi = value
            Return MyBase.SetValue(rowIndex, value)
        End Function

        Protected Overrides Function GetValue(rowIndex As Integer) As Object
            If _giatrimoi IsNot Nothing AndAlso DataGridView IsNot Nothing AndAlso rowIndex = DataGridView.NewRowIndex Then Return _giatrimoi
            Return MyBase.GetValue(rowIndex)
        End Function

        ''' <summary>The editor takes the column's DropDownStyle (Mono's is always a list), so with DropDown the
        ''' text typed becomes the cell's value; it opens on the text the cell shows.</summary>
        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim cbb = TryCast(DataGridView.EditingControl, ComboBox)
            Dim cot = TryCast(OwningColumn, DataGridViewComboBoxExColumn)
            If cbb Is Nothing OrElse cot Is Nothing Then Return
            cbb.DropDownStyle = cot.DropDownStyle
            cbb.Text = Convert.ToString(initialFormattedValue)
        End Sub
    End Class

    ''' <summary>A column of combo boxes with DataSource/DisplayMember/ValueMember or Items.</summary>
    Public Class DataGridViewComboBoxExColumn
        Inherits DataGridViewComboBoxColumn

        Public Sub New()
            MyBase.New()
            CellTemplate = New DataGridViewComboBoxExCell()
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property AutoCompleteMode As AutoCompleteMode = AutoCompleteMode.None
        Public Property AutoCompleteSource As AutoCompleteSource = AutoCompleteSource.None
        Public Property DropDownHeight As Integer = 106
        Public Property DropDownStyle As ComboBoxStyle = ComboBoxStyle.DropDown
        Public Property IntegralHeight As Boolean = True
        Public Property ItemHeight As Integer = 15
        Public Property ImeMode As ImeMode = ImeMode.NoControl
        Public Property RightToLeft As RightToLeft = RightToLeft.No
        Public Property WatermarkText As String = ""
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
    End Class

End Namespace
