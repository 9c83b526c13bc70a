' Stand-in for Microsoft.Office.Interop.Excel charts (ChartObjects, ChartObject, Chart, Axis): the
' chart is kept with its sheet and written as a native chart into .xlsx files (NPOI).
Imports NPOI.SS.UserModel
Imports NPOI.SS.UserModel.Charts
Imports NPOI.SS.Util

Public Class ChartObjects
    Implements IEnumerable
    Private ReadOnly _ws As Worksheet

    Friend Sub New(ByVal ws As Worksheet)
        _ws = ws
    End Sub

    ''' <summary>A new chart at the given place and size (points).</summary>
    Public Function Add(ByVal Left As Double, ByVal Top As Double, ByVal Width As Double, ByVal Height As Double) As ChartObject
        Dim ch As New Chart(_ws, Left, Top, Width, Height)
        _ws.DanhSachChart.Add(ch)
        Return New ChartObject(ch)
    End Function

    Public ReadOnly Property Count As Integer
        Get
            Return _ws.DanhSachChart.Count
        End Get
    End Property

    Public Function Item(ByVal Index As Object) As ChartObject
        Return New ChartObject(_ws.DanhSachChart(CInt(Index) - 1))
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return _ws.DanhSachChart.Select(Function(c) New ChartObject(c)).GetEnumerator()
    End Function
End Class

Public Class ChartObject
    Public ReadOnly Property Chart As Chart

    Friend Sub New(ByVal ch As Chart)
        Chart = ch
    End Sub
End Class

Public Class Axis
    Friend ReadOnly Loai As XlAxisType
    Public Property CategoryNames As Object
    Public Property HasTitle As Boolean

    Friend Sub New(ByVal loai As XlAxisType)
        Me.Loai = loai
    End Sub
End Class

Public Class Chart
    Private ReadOnly _ws As Worksheet
    Private ReadOnly _trai, _tren, _rong, _cao As Double
    Private _nguon As Range
    Private ReadOnly _truc As New Dictionary(Of XlAxisType, Axis)
    Public Property ChartType As XlChartType = XlChartType.xlColumnClustered
    Public Property HasTitle As Boolean
    Public Property HasLegend As Boolean = True

    Friend Sub New(ByVal ws As Worksheet, ByVal left As Double, ByVal top As Double, ByVal width As Double, ByVal height As Double)
        _ws = ws : _trai = left : _tren = top : _rong = width : _cao = height
    End Sub

    ''' <summary>The data: one series per column; the first row names the series when it holds text.</summary>
    Public Sub SetSourceData(ByVal Source As Range, Optional ByVal PlotBy As Object = Nothing)
        _nguon = Source
    End Sub

    Public Function Axes(Optional ByVal Type As Object = Nothing, Optional ByVal AxisGroup As Object = Nothing) As Object
        Dim loai As XlAxisType = If(Workbooks.CoGiaTri(Type), CType(CInt(Type), XlAxisType), XlAxisType.xlCategory)
        If Not _truc.ContainsKey(loai) Then _truc(loai) = New Axis(loai)
        Return _truc(loai)
    End Function

    ''' <summary>Draws the chart into an .xlsx sheet.</summary>
    Friend Sub Ve(ByVal sh As ISheet)
        If _nguon Is Nothing Then Exit Sub
        Dim drawing As IDrawing = sh.CreateDrawingPatriarch()
        ' 48 points (64 pixels) to a default column, 15 points to a default row
        Dim c1 As Integer = CInt(_trai / 48), r1 As Integer = CInt(_tren / 15)
        Dim anchor As IClientAnchor = drawing.CreateAnchor(0, 0, 0, 0, c1, r1, c1 + Math.Max(1, CInt(_rong / 48)), r1 + Math.Max(1, CInt(_cao / 15)))
        Dim chart As IChart = drawing.CreateChart(anchor)
        If HasLegend Then chart.GetOrCreateLegend().Position = LegendPosition.Right
        ' series names in the first row when it is not a number
        Dim dauLaTen As Boolean = Not IsNumeric(_ws.Cells(_nguon.R1, _nguon.C1).Value)
        Dim rDau As Integer = If(dauLaTen, _nguon.R1 + 1, _nguon.R1)
        If rDau > _nguon.R2 Then Exit Sub
        Dim xs As IChartDataSource(Of String)
        Dim cat As Axis = Nothing
        If _truc.TryGetValue(XlAxisType.xlCategory, cat) AndAlso TypeOf cat.CategoryNames Is Range Then
            Dim rc = DirectCast(cat.CategoryNames, Range)
            xs = DataSources.FromStringCellRange(sh, New CellRangeAddress(rc.R1 - 1, rc.R2 - 1, rc.C1 - 1, rc.C2 - 1))
        Else
            xs = DataSources.FromStringCellRange(sh, New CellRangeAddress(rDau - 1, _nguon.R2 - 1, Math.Max(0, _nguon.C1 - 2), Math.Max(0, _nguon.C1 - 2)))
        End If
        Select Case ChartType
            Case XlChartType.xlLine
                Dim data = chart.ChartDataFactory.CreateLineChartData(Of String, Double)()
                ThemSeries(sh, data, xs, dauLaTen, rDau)
                chart.Plot(data, chart.ChartAxisFactory.CreateCategoryAxis(AxisPosition.Bottom), chart.ChartAxisFactory.CreateValueAxis(AxisPosition.Left))
            Case Else
                Dim data = chart.ChartDataFactory.CreateBarChartData(Of String, Double)()
                ThemSeries(sh, data, xs, dauLaTen, rDau)
                chart.Plot(data, chart.ChartAxisFactory.CreateCategoryAxis(AxisPosition.Bottom), chart.ChartAxisFactory.CreateValueAxis(AxisPosition.Left))
        End Select
    End Sub

    Private Sub ThemSeries(ByVal sh As ISheet, ByVal data As Object, ByVal xs As IChartDataSource(Of String), ByVal dauLaTen As Boolean, ByVal rDau As Integer)
        For c As Integer = _nguon.C1 To _nguon.C2
            Dim ys = DataSources.FromNumericCellRange(sh, New CellRangeAddress(rDau - 1, _nguon.R2 - 1, c - 1, c - 1))
            Dim s = data.AddSeries(xs, ys)
            If dauLaTen Then s.SetTitle(CStr(_ws.Cells(_nguon.R1, c).Text))
        Next
    End Sub
End Class
