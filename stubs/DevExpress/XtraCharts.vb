' Stand-in for DevExpress.XtraCharts (ChartControl, Series, SeriesPoint, SeriesTitle, PieSeriesView,
' XYDiagram, ViewType; not served here): a chart control that draws the series and points it is
' given with GDI+, as bars (side by side, stacked, 100% stacked), lines or pies.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports System.Collections.ObjectModel

Namespace XtraCharts
    Public Enum ViewType
        Bar = 0
        StackedBar = 1
        FullStackedBar = 2
        Pie = 5
        Doughnut = 6
        Line = 11
        Area = 18
        Bar3D = 44
        StackedBar3D = 45
        FullStackedBar3D = 46
        Pie3D = 50
    End Enum

    ''' <summary>Fills "{S}", "{A}", "{V}", "{VP}" (with optional ":format") from a point.</summary>
    Friend Module Mau
        Function Dien(ByVal pattern As String, ByVal tenSeries As String, ByVal argument As Object, ByVal value As Object, ByVal phantram As Double) As String
            If String.IsNullOrEmpty(pattern) Then Return ""
            Return Regex.Replace(pattern, "\{(S|A|VP|V)(?::([^}]*))?\}",
                Function(m As Match) As String
                    Dim fmt As String = m.Groups(2).Value
                    Select Case m.Groups(1).Value
                        Case "S" : Return tenSeries
                        Case "A" : Return DinhDang(argument, fmt)
                        Case "VP" : Return DinhDang(phantram, fmt)
                        Case Else : Return DinhDang(value, fmt)
                    End Select
                End Function)
        End Function

        Function DinhDang(ByVal o As Object, ByVal fmt As String) As String
            If o Is Nothing Then Return ""
            If fmt = "" Then
                If TypeOf o Is Double Then Return CDbl(o).ToString("#,##0.###")
                If TypeOf o Is Date AndAlso CDate(o).TimeOfDay = TimeSpan.Zero Then Return CDate(o).ToShortDateString()
                Return o.ToString()
            End If
            Dim f = TryCast(o, IFormattable)
            If f Is Nothing Then Return o.ToString()
            ' A format with no format letters (such as "Tháng MM/yyyy" on a Date) still goes through.
            Try
                Return f.ToString(fmt, Globalization.CultureInfo.CurrentCulture)
            Catch ex As FormatException
                Return o.ToString()
            End Try
        End Function

        ReadOnly BangMau As Color() = {Color.FromArgb(91, 155, 213), Color.FromArgb(237, 125, 49), Color.FromArgb(165, 165, 165), Color.FromArgb(255, 192, 0), Color.FromArgb(68, 114, 196), Color.FromArgb(112, 173, 71), Color.FromArgb(37, 94, 145), Color.FromArgb(158, 72, 14), Color.FromArgb(99, 99, 99), Color.FromArgb(153, 115, 0)}

        Function MauThu(ByVal i As Integer) As Color
            Return BangMau(i Mod BangMau.Length)
        End Function
    End Module

    Public Class SeriesPoint
        Public Property Argument As Object
        Public Property Values As Double()

        Public Sub New()
            Values = New Double() {0}
        End Sub

        Public Sub New(ByVal argument As Object, ByVal ParamArray values As Object())
            Me.Argument = argument
            Me.Values = values.Select(Function(v) If(v Is Nothing OrElse IsDBNull(v), 0.0, Convert.ToDouble(v))).ToArray()
            If Me.Values.Length = 0 Then Me.Values = New Double() {0}
        End Sub

        Public ReadOnly Property Value As Double
            Get
                Return Values(0)
            End Get
        End Property
    End Class

    Public Class SeriesPointCollection
        Inherits Collection(Of SeriesPoint)
        Friend Owner As Series
        Public Sub AddRange(ByVal points As SeriesPoint())
            For Each p In points
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As SeriesPoint)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.DoiThay()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.DoiThay()
        End Sub
    End Class

    Public Class SeriesLabel
        Public Property TextPattern As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class SeriesTitle
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class SeriesTitleCollection
        Inherits Collection(Of SeriesTitle)
    End Class

    Public Class SeriesViewBase
        Public ReadOnly Property ViewType As ViewType
        Public Sub New(ByVal kieu As ViewType)
            ViewType = kieu
        End Sub
    End Class

    Public Class PieSeriesView
        Inherits SeriesViewBase
        Public ReadOnly Property Titles As New SeriesTitleCollection
        Public Sub New()
            MyBase.New(ViewType.Pie)
        End Sub
        Public Sub New(ByVal kieu As ViewType)
            MyBase.New(kieu)
        End Sub
    End Class

    Public Class Series
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property CheckedInLegend As Boolean = True
        Public Property CrosshairLabelPattern As String = ""
        Public ReadOnly Property Label As New SeriesLabel
        Public ReadOnly Property Points As New SeriesPointCollection
        Private _view As SeriesViewBase
        Friend Owner As ChartControl

        Public Sub New()
            Me.New("", ViewType.Bar)
        End Sub

        Public Sub New(ByVal name As String, ByVal kieu As ViewType)
            Me.Name = name
            Points.Owner = Me
            ChangeView(kieu)
        End Sub

        Public ReadOnly Property View As SeriesViewBase
            Get
                Return _view
            End Get
        End Property

        Public Sub ChangeView(ByVal kieu As ViewType)
            If kieu = ViewType.Pie Or kieu = ViewType.Pie3D Or kieu = ViewType.Doughnut Then
                _view = New PieSeriesView(kieu)
            Else
                _view = New SeriesViewBase(kieu)
            End If
            DoiThay()
        End Sub

        Friend ReadOnly Property LaTron As Boolean
            Get
                Return TypeOf _view Is PieSeriesView
            End Get
        End Property

        Friend Sub DoiThay()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Private ReadOnly _chart As ChartControl
        Friend Sub New(ByVal chart As ChartControl)
            _chart = chart
        End Sub
        Public Sub AddRange(ByVal series As Series())
            For Each s In series
                Add(s)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Owner = _chart
            MyBase.InsertItem(index, item)
            _chart.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            _chart.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each s In Me
                s.Owner = Nothing
            Next
            MyBase.ClearItems()
            _chart.Invalidate()
        End Sub
    End Class

    Public Class AxisTitle
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class AxisLabel
        Public Property TextPattern As String = ""
    End Class

    Public Class Axis
        Public ReadOnly Property Title As New AxisTitle
        Public ReadOnly Property Label As New AxisLabel
        Public Property VisibleInPanesSerializable As String = ""
    End Class

    Public Class XYDiagramPane
        Public Property Weight As Double = 1
    End Class

    Public MustInherit Class Diagram
    End Class

    ''' <summary>The diagram of pie series (no axes).</summary>
    Public Class SimpleDiagram
        Inherits Diagram
    End Class

    Public Class XYDiagram
        Inherits Diagram
        Implements ISupportInitialize
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property DefaultPane As New XYDiagramPane
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _series As SeriesCollection
        Private _xy As New XYDiagram
        Private ReadOnly _pie As New SimpleDiagram
        Public ReadOnly Property Legend As New Legend
        Public Property PaletteName As String = ""

        Public Sub New()
            _series = New SeriesCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Series As SeriesCollection
            Get
                Return _series
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property SeriesSerializable As Series()
            Get
                Return _series.ToArray()
            End Get
            Set(value As Series())
                _series.Clear()
                If value IsNot Nothing Then _series.AddRange(value)
            End Set
        End Property

        ''' <summary>A pie diagram while the first series is a pie, otherwise the XY diagram.</summary>
        Public Property Diagram As Diagram
            Get
                If _series.Count > 0 AndAlso _series(0).LaTron Then Return _pie
                Return _xy
            End Get
            Set(value As Diagram)
                If TypeOf value Is XYDiagram Then _xy = DirectCast(value, XYDiagram)
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.Clear(BackColor)
            If _series.Count = 0 Then Exit Sub
            Dim vung As Rectangle = ClientRectangle
            vung.Inflate(-8, -8)
            If _series(0).LaTron Then
                VeTron(g, vung)
            Else
                VeXY(g, vung)
            End If
        End Sub

        ' ---- legend ----
        Private Function VeChuGiai(ByVal g As Graphics, ByVal vung As Rectangle, ByVal ten As List(Of String)) As Integer
            If Not Legend.Visible OrElse ten.Count = 0 Then Return 0
            Dim rong As Integer = CInt(ten.Max(Function(t) g.MeasureString(t, Font).Width)) + 26
            Dim y As Integer = vung.Top
            For i As Integer = 0 To ten.Count - 1
                Using b As New SolidBrush(MauThu(i))
                    g.FillRectangle(b, vung.Right - rong, y + 3, 12, 10)
                End Using
                g.DrawString(ten(i), Font, Brushes.Black, vung.Right - rong + 16, y)
                y += Font.Height + 4
            Next
            Return rong + 8
        End Function

        ' ---- pie ----
        Private Sub VeTron(ByVal g As Graphics, ByVal vung As Rectangle)
            Dim ds = _series.Where(Function(s) s.LaTron).ToList()
            Dim chugiai As New List(Of String)
            For Each p In ds(0).Points
                chugiai.Add(DinhDang(p.Argument, ""))
            Next
            vung.Width -= VeChuGiai(g, vung, chugiai)
            Dim o As Integer = vung.Width \ ds.Count
            For k As Integer = 0 To ds.Count - 1
                Dim s = ds(k)
                Dim cell As New Rectangle(vung.Left + k * o, vung.Top, o, vung.Height)
                Dim pv = DirectCast(s.View, PieSeriesView)
                Dim top As Integer = cell.Top
                If pv.Titles.Count > 0 AndAlso pv.Titles(0).Visible Then
                    Using f As New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold)
                        Dim sf As New StringFormat With {.Alignment = StringAlignment.Center}
                        g.DrawString(pv.Titles(0).Text, f, Brushes.Black, New RectangleF(cell.Left, top, cell.Width, f.Height + 4), sf)
                        top += f.Height + 8
                    End Using
                End If
                Dim la3D As Boolean = pv.ViewType = ViewType.Pie3D
                Dim cao As Integer = cell.Bottom - top
                Dim mau As String = If(s.Label.TextPattern = "", "{A}: {VP:p0}", s.Label.TextPattern)
                Dim tong As Double = s.Points.Sum(Function(p) Math.Max(0, p.Value))
                Dim rongNhan As Single = 0
                If s.Label.Visible AndAlso tong > 0 Then
                    For Each p In s.Points
                        rongNhan = Math.Max(rongNhan, g.MeasureString(Dien(mau, s.Name, p.Argument, p.Value, Math.Max(0, p.Value) / tong), Font).Width)
                    Next
                End If
                Dim d As Integer = CInt(Math.Max(Math.Min(cell.Width, cao) * 0.45, Math.Min(cell.Width - 2 * rongNhan - 30, cao - 2 * (Font.Height + 16))))
                Dim hinh As New Rectangle(cell.Left + (cell.Width - d) \ 2, top + (cao - d) \ 2, d, d)
                Dim sau As Integer = 0
                If la3D Then
                    sau = d \ 10
                    hinh = New Rectangle(hinh.Left, hinh.Top + d \ 5, d, d * 6 \ 10)
                End If
                If tong <= 0 Then
                    g.DrawEllipse(Pens.Silver, hinh)
                    Continue For
                End If
                If la3D Then
                    For z As Integer = sau To 1 Step -1
                        VeLat(g, s, New Rectangle(hinh.Left, hinh.Top + z, hinh.Width, hinh.Height), tong, 0.7)
                    Next
                End If
                VeLat(g, s, hinh, tong, 1)
                ' labels outside the slices
                Dim goc As Double = -90
                For i As Integer = 0 To s.Points.Count - 1
                    Dim v As Double = Math.Max(0, s.Points(i).Value)
                    Dim quet As Double = v / tong * 360
                    If v > 0 AndAlso s.Label.Visible Then
                        Dim giua As Double = (goc + quet / 2) * Math.PI / 180
                        Dim cx As Double = hinh.Left + hinh.Width / 2, cy As Double = hinh.Top + hinh.Height / 2
                        Dim tx As Double = cx + Math.Cos(giua) * (hinh.Width / 2 + 12)
                        Dim ty As Double = cy + Math.Sin(giua) * (hinh.Height / 2 + 12)
                        Dim chu As String = Dien(mau, s.Name, s.Points(i).Argument, v, v / tong)
                        Dim kt As SizeF = g.MeasureString(chu, Font)
                        Dim x As Single = CSng(If(Math.Cos(giua) >= 0, tx, tx - kt.Width))
                        g.DrawString(chu, Font, Brushes.Black, x, CSng(ty - kt.Height / 2))
                    End If
                    goc += quet
                Next
            Next
        End Sub

        Private Sub VeLat(ByVal g As Graphics, ByVal s As Series, ByVal hinh As Rectangle, ByVal tong As Double, ByVal sang As Double)
            Dim goc As Single = -90
            For i As Integer = 0 To s.Points.Count - 1
                Dim quet As Single = CSng(Math.Max(0, s.Points(i).Value) / tong * 360)
                If quet > 0 Then
                    Dim c As Color = MauThu(i)
                    c = Color.FromArgb(CInt(c.R * sang), CInt(c.G * sang), CInt(c.B * sang))
                    Using b As New SolidBrush(c)
                        g.FillPie(b, hinh, goc, quet)
                    End Using
                    If sang = 1 Then g.DrawPie(Pens.White, hinh, goc, quet)
                End If
                goc += quet
            Next
        End Sub

        ' ---- XY (bars, lines) ----
        Private Shared Function BuocDep(ByVal khoang As Double) As Double
            If khoang <= 0 Then Return 1
            Dim mu As Double = Math.Pow(10, Math.Floor(Math.Log10(khoang)))
            Dim f As Double = khoang / mu
            If f <= 1 Then Return mu
            If f <= 2 Then Return 2 * mu
            If f <= 5 Then Return 5 * mu
            Return 10 * mu
        End Function

        Private Sub VeXY(ByVal g As Graphics, ByVal vung As Rectangle)
            Dim ds = _series.Where(Function(s) Not s.LaTron).ToList()
            Dim dia As XYDiagram = _xy
            ' categories in order of first appearance
            Dim khoa As New List(Of String)
            Dim doi As New List(Of Object)
            For Each s In ds
                For Each p In s.Points
                    Dim k As String = DinhDang(p.Argument, "")
                    If Not khoa.Contains(k) Then
                        khoa.Add(k)
                        doi.Add(p.Argument)
                    End If
                Next
            Next
            Dim n As Integer = khoa.Count
            Dim kieu As ViewType = ds(0).View.ViewType
            Dim chong As Boolean = kieu = ViewType.StackedBar Or kieu = ViewType.StackedBar3D
            Dim phantram As Boolean = kieu = ViewType.FullStackedBar Or kieu = ViewType.FullStackedBar3D
            Dim la3D As Boolean = kieu = ViewType.Bar3D Or kieu = ViewType.StackedBar3D Or kieu = ViewType.FullStackedBar3D
            ' value table [series, category]
            Dim gt(ds.Count - 1, Math.Max(0, n - 1)) As Double
            For si As Integer = 0 To ds.Count - 1
                For Each p In ds(si).Points
                    gt(si, khoa.IndexOf(DinhDang(p.Argument, ""))) += p.Value
                Next
            Next
            If phantram Then
                For c As Integer = 0 To n - 1
                    Dim t As Double = 0
                    For si As Integer = 0 To ds.Count - 1
                        t += Math.Abs(gt(si, c))
                    Next
                    For si As Integer = 0 To ds.Count - 1
                        gt(si, c) = If(t = 0, 0, gt(si, c) / t)
                    Next
                Next
            End If
            Dim thap As Double = 0, cao As Double = 0
            For c As Integer = 0 To n - 1
                Dim duong As Double = 0, am As Double = 0
                For si As Integer = 0 To ds.Count - 1
                    Dim v = gt(si, c)
                    If chong Or phantram Then
                        If v >= 0 Then duong += v Else am += v
                    Else
                        duong = Math.Max(duong, v) : am = Math.Min(am, v)
                    End If
                Next
                cao = Math.Max(cao, duong) : thap = Math.Min(thap, am)
            Next
            If cao = thap Then cao = thap + 1
            Dim buoc As Double = BuocDep((cao - thap) / 5)
            thap = Math.Floor(thap / buoc) * buoc
            cao = Math.Ceiling(cao / buoc) * buoc

            Dim ten As New List(Of String)
            For Each s In ds
                ten.Add(s.Name)
            Next
            vung.Width -= VeChuGiai(g, vung, ten)

            Dim mauY As String = If(dia.AxisY.Label.TextPattern = "", "{V}", dia.AxisY.Label.TextPattern)
            Dim mauX As String = If(dia.AxisX.Label.TextPattern = "", "{V}", dia.AxisX.Label.TextPattern)
            Dim nhanY As New List(Of String)
            Dim v0 As Double = thap
            While v0 <= cao + buoc / 2
                nhanY.Add(Dien(mauY, "", Nothing, v0, v0))
                v0 += buoc
            End While
            Dim trai As Integer = CInt(nhanY.Max(Function(t) g.MeasureString(t, Font).Width)) + 6
            If dia.AxisY.Title.Text <> "" Then trai += Font.Height + 4
            Dim duoi As Integer = Font.Height + 6
            If dia.AxisX.Title.Text <> "" Then duoi += Font.Height + 4
            Dim ve As New Rectangle(vung.Left + trai, vung.Top + 4, Math.Max(10, vung.Width - trai - 4), Math.Max(10, vung.Height - duoi - 4))
            Dim y = Function(v As Double) CSng(ve.Bottom - (v - thap) / (cao - thap) * ve.Height)

            ' grid and Y labels
            v0 = thap
            Dim iy As Integer = 0
            While v0 <= cao + buoc / 2
                Dim yy As Single = y(v0)
                g.DrawLine(Pens.Gainsboro, ve.Left, yy, ve.Right, yy)
                Dim kt = g.MeasureString(nhanY(iy), Font)
                g.DrawString(nhanY(iy), Font, Brushes.DimGray, ve.Left - kt.Width - 4, yy - kt.Height / 2)
                v0 += buoc : iy += 1
            End While
            g.DrawLine(Pens.Gray, ve.Left, ve.Top, ve.Left, ve.Bottom)
            g.DrawLine(Pens.Gray, ve.Left, y(0), ve.Right, y(0))
            ' axis titles
            If dia.AxisY.Title.Text <> "" Then
                Dim st = g.Save()
                g.TranslateTransform(vung.Left, ve.Top + ve.Height / 2.0F)
                g.RotateTransform(-90)
                Dim kt = g.MeasureString(dia.AxisY.Title.Text, Font)
                g.DrawString(dia.AxisY.Title.Text, Font, Brushes.Black, -kt.Width / 2, 0)
                g.Restore(st)
            End If
            If dia.AxisX.Title.Text <> "" Then
                Dim kt = g.MeasureString(dia.AxisX.Title.Text, Font)
                g.DrawString(dia.AxisX.Title.Text, Font, Brushes.Black, ve.Left + (ve.Width - kt.Width) / 2, vung.Bottom - Font.Height)
            End If
            If n = 0 Then Exit Sub

            ' X labels, thinned out so they do not overlap
            Dim o As Single = CSng(ve.Width / n)
            Dim nhanX As New List(Of String)
            For c As Integer = 0 To n - 1
                nhanX.Add(Dien(mauX, "", Nothing, doi(c), 0))
            Next
            Dim rongNhan As Single = nhanX.Max(Function(t) g.MeasureString(t, Font).Width) + 6
            Dim bacX As Integer = Math.Max(1, CInt(Math.Ceiling(rongNhan / o)))
            For c As Integer = 0 To n - 1 Step bacX
                Dim kt = g.MeasureString(nhanX(c), Font)
                g.DrawString(nhanX(c), Font, Brushes.DimGray, ve.Left + o * c + (o - kt.Width) / 2, ve.Bottom + 3)
            Next

            ' bars
            Dim cot = ds.Select(Function(s, i) New With {.s = s, .i = i}).Where(Function(t) t.s.View.ViewType <> ViewType.Line And t.s.View.ViewType <> ViewType.Area).ToList()
            Dim dsDuong = ds.Select(Function(s, i) New With {.s = s, .i = i}).Where(Function(t) t.s.View.ViewType = ViewType.Line Or t.s.View.ViewType = ViewType.Area).ToList()
            Dim sau As Single = If(la3D, Math.Min(8, o / 6), 0)
            For c As Integer = 0 To n - 1
                Dim x0 As Single = ve.Left + o * c + o * 0.15F
                Dim rong As Single = o * 0.7F
                Dim dinhDuong As Double = 0, dinhAm As Double = 0
                For k As Integer = 0 To cot.Count - 1
                    Dim v As Double = gt(cot(k).i, c)
                    Dim a As Single, b As Single, x As Single, w As Single
                    If chong Or phantram Then
                        x = x0 : w = rong
                        If v >= 0 Then
                            a = y(dinhDuong + v) : b = y(dinhDuong) : dinhDuong += v
                        Else
                            a = y(dinhAm) : b = y(dinhAm + v) : dinhAm += v
                        End If
                    Else
                        w = rong / cot.Count : x = x0 + w * k
                        a = y(Math.Max(0, v)) : b = y(Math.Min(0, v))
                    End If
                    Dim mau As Color = MauThu(cot(k).i)
                    If sau > 0 Then
                        Using bt As New SolidBrush(ControlPaint.Dark(mau, 0.1F))
                            g.FillPolygon(bt, {New PointF(x + w, a), New PointF(x + w + sau, a - sau), New PointF(x + w + sau, b - sau), New PointF(x + w, b)})
                            g.FillPolygon(bt, {New PointF(x, a), New PointF(x + sau, a - sau), New PointF(x + w + sau, a - sau), New PointF(x + w, a)})
                        End Using
                    End If
                    Using bt As New SolidBrush(mau)
                        g.FillRectangle(bt, x, a, Math.Max(1, w - 1), Math.Max(0, b - a))
                    End Using
                Next
            Next
            ' lines
            For Each t In dsDuong
                Dim diem As New List(Of PointF)
                For c As Integer = 0 To n - 1
                    diem.Add(New PointF(ve.Left + o * c + o / 2, y(gt(t.i, c))))
                Next
                Using bu As New Pen(MauThu(t.i), 2)
                    If diem.Count > 1 Then g.DrawLines(bu, diem.ToArray())
                    For Each p In diem
                        g.FillEllipse(bu.Brush, p.X - 3, p.Y - 3, 6, 6)
                    Next
                End Using
            Next
        End Sub
    End Class
End Namespace
