' Stand-in for Microsoft.Office.Interop.Excel (Application, Workbooks, Workbook, Sheets, Worksheet,
' Range, Borders, Font, ChartObjects, ChartObject, Chart, Axis): the members the program calls,
' kept in a cell model and written to a real workbook with NPOI on Save/SaveAs.
Imports System.IO
Imports System.Reflection

Public Class Application
    Public ReadOnly Property Workbooks As Workbooks
    Public Property Visible As Boolean
    Public Property DisplayAlerts As Boolean = True

    Public Sub New()
        Workbooks = New Workbooks(Me)
    End Sub

    Public Sub Quit()
        Workbooks.DongHet()
    End Sub
End Class

Public Class Workbooks
    Implements IEnumerable
    Private ReadOnly _app As Application
    Private ReadOnly _ds As New List(Of Workbook)

    Friend Sub New(ByVal app As Application)
        _app = app
    End Sub

    Friend Shared Function CoGiaTri(ByVal o As Object) As Boolean
        Return o IsNot Nothing AndAlso Not TypeOf o Is Missing
    End Function

    ''' <summary>A new workbook with one empty sheet, or a copy of the template file given.</summary>
    Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
        Dim wb As Workbook
        If CoGiaTri(Template) AndAlso TypeOf Template Is String Then
            wb = New Workbook(_app, TepExcel.Doc(CStr(Template)), "")
        Else
            wb = New Workbook(_app, New List(Of SheetData) From {New SheetData With {.Name = "Sheet1"}}, "")
        End If
        _ds.Add(wb)
        Return wb
    End Function

    Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Format As Object = Nothing, Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing, Optional ByVal IgnoreReadOnlyRecommended As Object = Nothing, Optional ByVal Origin As Object = Nothing, Optional ByVal Delimiter As Object = Nothing, Optional ByVal Editable As Object = Nothing, Optional ByVal Notify As Object = Nothing, Optional ByVal Converter As Object = Nothing, Optional ByVal AddToMru As Object = Nothing, Optional ByVal Local As Object = Nothing, Optional ByVal CorruptLoad As Object = Nothing) As Workbook
        Dim full As String = System.IO.Path.GetFullPath(Filename)
        Dim wb As New Workbook(_app, TepExcel.Doc(full), full)
        _ds.Add(wb)
        Return wb
    End Function

    Public ReadOnly Property Count As Integer
        Get
            Return _ds.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Object) As Workbook
        Get
            If TypeOf Index Is String Then Return _ds.First(Function(w) String.Equals(w.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
            Return _ds(CInt(Index) - 1)
        End Get
    End Property

    Friend Sub Bo(ByVal wb As Workbook)
        _ds.Remove(wb)
    End Sub

    Friend Sub DongHet()
        _ds.Clear()
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return _ds.GetEnumerator()
    End Function
End Class

Public Class Workbook
    Private ReadOnly _app As Application
    Private _path As String
    Friend ReadOnly Data As List(Of SheetData)
    Private ReadOnly _sheets As New List(Of Worksheet)
    Friend ReadOnly Charts As New Dictionary(Of SheetData, List(Of Chart))

    Friend Sub New(ByVal app As Application, ByVal data As List(Of SheetData), ByVal path As String)
        _app = app
        Me.Data = data
        _path = path
        For Each sd In data
            _sheets.Add(New Worksheet(Me, sd))
        Next
        Worksheets = New Sheets(_sheets)
    End Sub

    Public ReadOnly Property Application As Application
        Get
            Return _app
        End Get
    End Property

    Public ReadOnly Property Worksheets As Sheets
    Public ReadOnly Property Sheets As Sheets
        Get
            Return Worksheets
        End Get
    End Property

    Public ReadOnly Property ActiveSheet As Object
        Get
            Return _sheets(0)
        End Get
    End Property

    Public ReadOnly Property FullName As String
        Get
            Return _path
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            Return If(_path = "", "Book1", System.IO.Path.GetFileName(_path))
        End Get
    End Property

    Public Property Saved As Boolean

    ''' <summary>Writes the workbook to the file it was opened from (or last saved as).</summary>
    Public Sub Save()
        If _path = "" Then Throw New InvalidOperationException("The workbook has no file yet: use SaveAs.")
        TepExcel.Ghi(_path, Data, Charts)
        Saved = True
    End Sub

    ''' <summary>Writes the workbook to Filename; the file's extension (.xls or .xlsx) picks the format.</summary>
    Public Sub SaveAs(Optional ByVal Filename As Object = Nothing, Optional ByVal FileFormat As Object = Nothing, Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing, Optional ByVal ReadOnlyRecommended As Object = Nothing, Optional ByVal CreateBackup As Object = Nothing, Optional ByVal AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange, Optional ByVal ConflictResolution As Object = Nothing, Optional ByVal AddToMru As Object = Nothing, Optional ByVal TextCodepage As Object = Nothing, Optional ByVal TextVisualLayout As Object = Nothing, Optional ByVal Local As Object = Nothing)
        If Workbooks.CoGiaTri(Filename) Then _path = System.IO.Path.GetFullPath(CStr(Filename))
        Save()
    End Sub

    Public Sub Close(Optional ByVal SaveChanges As Object = Nothing, Optional ByVal Filename As Object = Nothing, Optional ByVal RouteWorkbook As Object = Nothing)
        If Workbooks.CoGiaTri(Filename) Then _path = System.IO.Path.GetFullPath(CStr(Filename))
        If Workbooks.CoGiaTri(SaveChanges) AndAlso CBool(SaveChanges) Then Save()
        _app.Workbooks.Bo(Me)
    End Sub
End Class

Public Class Sheets
    Implements IEnumerable
    Private ReadOnly _ds As List(Of Worksheet)

    Friend Sub New(ByVal ds As List(Of Worksheet))
        _ds = ds
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Object) As Object
        Get
            If TypeOf Index Is String Then Return _ds.First(Function(w) String.Equals(w.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
            Return _ds(CInt(Index) - 1)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return _ds.Count
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return _ds.GetEnumerator()
    End Function
End Class

Public Class Worksheet
    Private ReadOnly _wb As Workbook
    Friend ReadOnly Data As SheetData

    Friend Sub New(ByVal wb As Workbook, ByVal data As SheetData)
        _wb = wb
        Me.Data = data
    End Sub

    Public Property Name As String
        Get
            Return Data.Name
        End Get
        Set(value As String)
            Data.Name = value
        End Set
    End Property

    Public ReadOnly Property Parent As Object
        Get
            Return _wb
        End Get
    End Property

    Public ReadOnly Property Cells As Range
        Get
            Return New Range(Me, 1, 1, GioiHan.MaxRow, GioiHan.MaxCol, KieuRange.O)
        End Get
    End Property

    Public ReadOnly Property Columns As Range
        Get
            Return New Range(Me, 1, 1, GioiHan.MaxRow, GioiHan.MaxCol, KieuRange.Cot)
        End Get
    End Property

    Public ReadOnly Property Rows As Range
        Get
            Return New Range(Me, 1, 1, GioiHan.MaxRow, GioiHan.MaxCol, KieuRange.Hang)
        End Get
    End Property

    Public ReadOnly Property UsedRange As Range
        Get
            Return New Range(Me, 1, 1, Math.Max(1, Data.LastRow), Math.Max(1, Data.LastCol), KieuRange.O)
        End Get
    End Property

    ''' <summary>Range("B8"), Range("B8", "C20"), Range("B8:C20") or Range(cell1, cell2).</summary>
    Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
        Get
            Dim a As Range = ThanhRange(Cell1)
            If Not Workbooks.CoGiaTri(Cell2) Then Return a
            Dim b As Range = ThanhRange(Cell2)
            Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2), KieuRange.O)
        End Get
    End Property

    Private Function ThanhRange(ByVal o As Object) As Range
        If TypeOf o Is Range Then Return DirectCast(o, Range)
        Dim s As String = CStr(o)
        Dim phan() As String = s.Split(":"c)
        Dim r1, c1, r2, c2 As Integer
        If Not CongThuc.DiaChi(phan(0), r1, c1) Then Throw New ArgumentException("Bad address: " & s)
        r2 = r1 : c2 = c1
        If phan.Length > 1 AndAlso Not CongThuc.DiaChi(phan(1), r2, c2) Then Throw New ArgumentException("Bad address: " & s)
        Return New Range(Me, Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2), KieuRange.O)
    End Function

    Public Function ChartObjects(Optional ByVal Index As Object = Nothing) As Object
        Dim co As New ChartObjects(Me)
        If Workbooks.CoGiaTri(Index) Then Return co.Item(Index)
        Return co
    End Function

    Friend ReadOnly Property DanhSachChart As List(Of Chart)
        Get
            If Not _wb.Charts.ContainsKey(Data) Then _wb.Charts(Data) = New List(Of Chart)
            Return _wb.Charts(Data)
        End Get
    End Property

    ''' <summary>Writes the sheet as a PDF file (each page drawn as a picture of the cells).</summary>
    Public Sub ExportAsFixedFormat(ByVal Type As XlFixedFormatType, Optional ByVal Filename As Object = Nothing, Optional ByVal Quality As Object = Nothing, Optional ByVal IncludeDocProperties As Object = Nothing, Optional ByVal IgnorePrintAreas As Object = Nothing, Optional ByVal From As Object = Nothing, Optional ByVal [To] As Object = Nothing, Optional ByVal OpenAfterPublish As Object = Nothing, Optional ByVal FixedFormatExtClassPtr As Object = Nothing)
        If Type <> XlFixedFormatType.xlTypePDF Then Throw New NotSupportedException("Only PDF is written.")
        Dim ten As String = If(Workbooks.CoGiaTri(Filename), CStr(Filename), System.IO.Path.ChangeExtension(_wb.FullName, ".pdf"))
        Pdf.Ghi(ten, Data)
    End Sub
End Class

Friend Enum KieuRange
    O
    Hang
    Cot
End Enum

Friend Module GioiHan
    Public Const MaxRow As Integer = 1048576
    Public Const MaxCol As Integer = 16384
End Module

Public Class Range
    Implements IEnumerable
    Private ReadOnly _ws As Worksheet
    Friend ReadOnly R1, C1, R2, C2 As Integer
    Private ReadOnly _kieu As KieuRange

    Friend Sub New(ByVal ws As Worksheet, ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, ByVal kieu As KieuRange)
        If r1 < 1 Or c1 < 1 Then Throw New ArgumentOutOfRangeException("Row and column start at 1.")
        _ws = ws : Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2 : _kieu = kieu
    End Sub

    Private ReadOnly Property Sd As SheetData
        Get
            Return _ws.Data
        End Get
    End Property

    Public ReadOnly Property Worksheet As Worksheet
        Get
            Return _ws
        End Get
    End Property

    Public ReadOnly Property Row As Integer
        Get
            Return R1
        End Get
    End Property

    Public ReadOnly Property Column As Integer
        Get
            Return C1
        End Get
    End Property

    ''' <summary>The cells of the range that hold something (all of them for a small range).</summary>
    Private Iterator Function CacO(ByVal tao As Boolean) As IEnumerable(Of CellData)
        Dim soO As Long = CLng(R2 - R1 + 1) * (C2 - C1 + 1)
        If soO <= 100000 Then
            For r As Integer = R1 To R2
                For c As Integer = C1 To C2
                    Dim o = Sd.LayO(r, c, tao)
                    If o IsNot Nothing Then Yield o
                Next
            Next
        Else
            For Each kv In Sd.Cells.ToList()
                Dim r As Integer = CInt(kv.Key \ 100000L), c As Integer = CInt(kv.Key Mod 100000L)
                If r >= R1 And r <= R2 And c >= C1 And c <= C2 Then Yield kv.Value
            Next
        End If
    End Function

    ''' <summary>
    ''' Cells(row, column) of this range. With one index: the n-th column of a Columns range, the
    ''' n-th row of a Rows range, else the n-th cell. Assigning to it sets that cell's value.
    ''' </summary>
    Default Public Property Item(ByVal RowIndex As Object, Optional ByVal ColumnIndex As Object = Nothing) As Object
        Get
            Return LayItem(RowIndex, ColumnIndex)
        End Get
        Set(value As Object)
            DirectCast(LayItem(RowIndex, ColumnIndex), Range).Value = value
        End Set
    End Property

    Private Function LayItem(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
        If Workbooks.CoGiaTri(ColumnIndex) Then
            Dim cot As Integer
            If TypeOf ColumnIndex Is String AndAlso Not IsNumeric(ColumnIndex) Then cot = CongThuc.SoCot(CStr(ColumnIndex)) Else cot = CInt(ColumnIndex)
            Dim r As Integer = R1 + CInt(RowIndex) - 1, c As Integer = C1 + cot - 1
            Return New Range(_ws, r, c, r, c, KieuRange.O)
        End If
        Select Case _kieu
            Case KieuRange.Cot
                Dim c As Integer
                If TypeOf RowIndex Is String AndAlso Not IsNumeric(RowIndex) Then c = CongThuc.SoCot(CStr(RowIndex)) Else c = C1 + CInt(RowIndex) - 1
                Return New Range(_ws, 1, c, GioiHan.MaxRow, c, KieuRange.Cot)
            Case KieuRange.Hang
                Dim r As Integer = R1 + CInt(RowIndex) - 1
                Return New Range(_ws, r, 1, r, GioiHan.MaxCol, KieuRange.Hang)
            Case Else
                Dim n As Integer = CInt(RowIndex) - 1
                Dim rong As Integer = C2 - C1 + 1
                Dim r As Integer = R1 + n \ rong, c As Integer = C1 + n Mod rong
                Return New Range(_ws, r, c, r, c, KieuRange.O)
        End Select
    End Function

    Public ReadOnly Property Cells As Range
        Get
            Return New Range(_ws, R1, C1, R2, C2, KieuRange.O)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return CInt(Math.Min(Integer.MaxValue, CLng(R2 - R1 + 1) * (C2 - C1 + 1)))
        End Get
    End Property

    ''' <summary>
    ''' The first cell's value; setting it sets every cell. A text is taken as typed input: one starting
    ''' with "=" is a formula, one that reads as a number (current culture) is that number unless the
    ''' cell is formatted as text ("@").
    ''' </summary>
    Public Property Value As Object
        Get
            Dim o = Sd.LayO(R1, C1, False)
            If o Is Nothing Then Return Nothing
            Return o.Value
        End Get
        Set(v As Object)
            Dim so As Double
            For Each o In CacO(True)
                If TypeOf v Is Range Then v = DirectCast(v, Range).Value
                If TypeOf v Is String AndAlso CStr(v).StartsWith("=") AndAlso CStr(v).Length > 1 Then
                    o.Formula = CStr(v) : o.Value = Nothing
                Else
                    o.Formula = Nothing
                    o.Value = If(IsDBNull(v), Nothing, v)
                    If TypeOf v Is String AndAlso o.NumberFormat <> "@" AndAlso Double.TryParse(CStr(v), Globalization.NumberStyles.Float, Nothing, so) AndAlso Not Double.IsNaN(so) AndAlso Not Double.IsInfinity(so) Then o.Value = so
                End If
            Next
        End Set
    End Property

    Public Property Value2 As Object
        Get
            Dim v = Value
            If TypeOf v Is Date Then Return CDate(v).ToOADate()
            Return v
        End Get
        Set(v As Object)
            Value = v
        End Set
    End Property

    ''' <summary>The first cell as shown: "" when empty; a formula with no computed value shows its text.</summary>
    Public ReadOnly Property Text As Object
        Get
            Dim o = Sd.LayO(R1, C1, False)
            If o Is Nothing Then Return ""
            If o.Value Is Nothing Then Return If(o.Formula, "")
            If TypeOf o.Value Is Date Then
                Dim d As Date = CDate(o.Value)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            End If
            If TypeOf o.Value Is Double OrElse TypeOf o.Value Is Single Then Return CDbl(o.Value).ToString("0.##########")
            Return o.Value.ToString()
        End Get
    End Property

    Public Property Formula As Object
        Get
            Dim o = Sd.LayO(R1, C1, False)
            If o Is Nothing Then Return ""
            If o.Formula IsNot Nothing Then Return o.Formula
            Return Text
        End Get
        Set(v As Object)
            Value = v
        End Set
    End Property

    ''' <summary>The formula with R1C1 references relative to the cell (the value for a constant).</summary>
    Public Property FormulaR1C1 As Object
        Get
            Dim o = Sd.LayO(R1, C1, False)
            If o Is Nothing Then Return ""
            If o.Formula IsNot Nothing Then Return CongThuc.A1ToR1C1(o.Formula, R1, C1)
            Return Text
        End Get
        Set(v As Object)
            If TypeOf v Is String AndAlso CStr(v).StartsWith("=") Then
                For r As Integer = R1 To R2
                    For c As Integer = C1 To C2
                        Dim o = Sd.LayO(r, c, True)
                        o.Formula = CongThuc.R1C1ToA1(CStr(v), r, c) : o.Value = Nothing
                    Next
                Next
            ElseIf TypeOf v Is String AndAlso CStr(v) = "" Then
                Value = Nothing
            Else
                Value = v
            End If
        End Set
    End Property

    Public Sub Merge(Optional ByVal Across As Object = Nothing)
        If R1 = R2 And C1 = C2 Then Exit Sub
        Sd.Merges.RemoveAll(Function(k) Not (k.R2 < R1 Or k.R1 > R2 Or k.C2 < C1 Or k.C1 > C2))
        Sd.Merges.Add(New KhoiO(R1, C1, R2, C2))
    End Sub

    Public Sub UnMerge()
        Sd.Merges.RemoveAll(Function(k) Not (k.R2 < R1 Or k.R1 > R2 Or k.C2 < C1 Or k.C1 > C2))
    End Sub

    Public ReadOnly Property EntireRow As Range
        Get
            Return New Range(_ws, R1, 1, R2, GioiHan.MaxCol, KieuRange.Hang)
        End Get
    End Property

    Public ReadOnly Property EntireColumn As Range
        Get
            Return New Range(_ws, 1, C1, GioiHan.MaxRow, C2, KieuRange.Cot)
        End Get
    End Property

    ''' <summary>Inserts rows (for rows or a cell range) or columns before this range.</summary>
    Public Function Insert(Optional ByVal Shift As Object = Nothing, Optional ByVal CopyOrigin As Object = Nothing) As Object
        If _kieu = KieuRange.Cot Then
            Sd.ChenCot(C1, C2 - C1 + 1)
        Else
            Sd.ChenHang(R1, R2 - R1 + 1)
        End If
        Return True
    End Function

    Public Property Hidden As Object
        Get
            If _kieu = KieuRange.Cot Then Return Sd.HiddenCols.Contains(C1)
            Return Sd.HiddenRows.Contains(R1)
        End Get
        Set(v As Object)
            For i As Integer = If(_kieu = KieuRange.Cot, C1, R1) To If(_kieu = KieuRange.Cot, C2, R2)
                Dim ds = If(_kieu = KieuRange.Cot, Sd.HiddenCols, Sd.HiddenRows)
                If CBool(v) Then ds.Add(i) Else ds.Remove(i)
            Next
        End Set
    End Property

    Public Property ColumnWidth As Object
        Get
            Dim w As Double = 0
            If Sd.ColWidths.TryGetValue(C1, w) Then Return w
            Return 8.43
        End Get
        Set(v As Object)
            For c As Integer = C1 To Math.Min(C2, GioiHan.MaxCol)
                Sd.ColWidths(c) = CDbl(v)
            Next
        End Set
    End Property

    Public Property WrapText As Object
        Get
            Dim o = Sd.LayO(R1, C1, False)
            Return o IsNot Nothing AndAlso o.Wrap
        End Get
        Set(v As Object)
            For Each o In CacO(True)
                o.Wrap = CBool(v)
            Next
        End Set
    End Property

    Public Property NumberFormat As Object
        Get
            Dim o = Sd.LayO(R1, C1, False)
            Return If(o?.NumberFormat, "General")
        End Get
        Set(v As Object)
            For Each o In CacO(True)
                o.NumberFormat = CStr(v)
            Next
        End Set
    End Property

    Public ReadOnly Property Borders As Borders
        Get
            Return New Borders(Me)
        End Get
    End Property

    Public ReadOnly Property Font As Font
        Get
            Return New Font(Me)
        End Get
    End Property

    Friend Sub DatMoiO(ByVal viec As Action(Of CellData))
        For Each o In CacO(True)
            viec(o)
        Next
    End Sub

    Friend Function OdDau() As CellData
        Return Sd.LayO(R1, C1, False)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Dim ds As New List(Of Range)
        For r As Integer = R1 To Math.Min(R2, Math.Max(R1, Sd.LastRow))
            For c As Integer = C1 To Math.Min(C2, Math.Max(C1, Sd.LastCol))
                ds.Add(New Range(_ws, r, c, r, c, KieuRange.O))
            Next
        Next
        Return ds.GetEnumerator()
    End Function
End Class

''' <summary>The borders of a range: a continuous line style draws thin borders round every cell.</summary>
Public Class Borders
    Private ReadOnly _r As Range
    Private _kieu As Object = XlLineStyle.xlLineStyleNone

    Friend Sub New(ByVal r As Range)
        _r = r
        Dim o = r.OdDau()
        If o IsNot Nothing AndAlso o.Border Then _kieu = XlLineStyle.xlContinuous
    End Sub

    Public Property LineStyle As Object
        Get
            Return _kieu
        End Get
        Set(v As Object)
            _kieu = v
            Dim co As Boolean = CInt(v) <> XlLineStyle.xlLineStyleNone
            _r.DatMoiO(Sub(o) o.Border = co)
        End Set
    End Property

    Public Property Weight As Object = 2
End Class

Public Class Font
    Private ReadOnly _r As Range

    Friend Sub New(ByVal r As Range)
        _r = r
    End Sub

    Public Property Bold As Object
        Get
            Dim o = _r.OdDau()
            Return o IsNot Nothing AndAlso o.Bold
        End Get
        Set(v As Object)
            Dim b As Boolean = CBool(v)
            _r.DatMoiO(Sub(o) o.Bold = b)
        End Set
    End Property

    ''' <summary>Colour as a VB RGB value.</summary>
    Public Property Color As Object
        Get
            Dim o = _r.OdDau()
            Return If(o Is Nothing OrElse o.FontColor < 0, 0, o.FontColor)
        End Get
        Set(v As Object)
            Dim m As Integer = CInt(v)
            _r.DatMoiO(Sub(o) o.FontColor = m)
        End Set
    End Property
End Class
