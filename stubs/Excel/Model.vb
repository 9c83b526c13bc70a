' Stand-in for Microsoft.Office.Interop.Excel: the cell model behind Application, Workbook,
' Worksheet and Range. Workbooks are read and written with NPOI (.xls and .xlsx).
Imports System.IO
Imports System.Text.RegularExpressions
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Friend Class CellData
    Public Value As Object
    Public Formula As String
    Public Bold As Boolean
    Public FontColor As Integer = -1
    Public Wrap As Boolean
    Public Border As Boolean
    Public NumberFormat As String
End Class

Friend Class KhoiO
    Public R1, C1, R2, C2 As Integer
    Public Sub New(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
        Me.R1 = Math.Min(r1, r2) : Me.R2 = Math.Max(r1, r2) : Me.C1 = Math.Min(c1, c2) : Me.C2 = Math.Max(c1, c2)
    End Sub
End Class

''' <summary>Converts formulas between A1 and R1C1 references, relative to a cell.</summary>
Friend Module CongThuc
    Private ReadOnly reA1 As New Regex("(?<![A-Za-z_\d\.""])(\$?)([A-Z]{1,3})(\$?)(\d+)(?![\d\(A-Za-z_])")
    Private ReadOnly reR1C1 As New Regex("(?<![A-Za-z_\d])R(\[-?\d+\]|\d+)?C(\[-?\d+\]|\d+)?(?![A-Za-z_\(\d])")

    Function ChuCot(ByVal cot As Integer) As String
        Dim s As String = ""
        While cot > 0
            Dim m As Integer = (cot - 1) Mod 26
            s = Chr(65 + m) & s
            cot = (cot - m - 1) \ 26
        End While
        Return s
    End Function

    Function SoCot(ByVal chu As String) As Integer
        Dim n As Integer = 0
        For Each ch As Char In chu.ToUpperInvariant()
            n = n * 26 + (AscW(ch) - 64)
        Next
        Return n
    End Function

    Function A1ToR1C1(ByVal f As String, ByVal hang As Integer, ByVal cot As Integer) As String
        Return reA1.Replace(f, Function(m As Match) As String
                                   Dim c As Integer = SoCot(m.Groups(2).Value)
                                   Dim r As Integer = CInt(m.Groups(4).Value)
                                   Dim rs As String = If(m.Groups(3).Value = "$", "R" & r, If(r = hang, "R", "R[" & (r - hang) & "]"))
                                   Dim cs As String = If(m.Groups(1).Value = "$", "C" & c, If(c = cot, "C", "C[" & (c - cot) & "]"))
                                   Return rs & cs
                               End Function)
    End Function

    Function R1C1ToA1(ByVal f As String, ByVal hang As Integer, ByVal cot As Integer) As String
        Return reR1C1.Replace(f, Function(m As Match) As String
                                     Dim rg As String = m.Groups(1).Value, cg As String = m.Groups(2).Value
                                     Dim rs As String, cs As String
                                     If rg = "" Then
                                         rs = CStr(hang)
                                     ElseIf rg.StartsWith("[") Then
                                         rs = CStr(hang + CInt(rg.Trim("["c, "]"c)))
                                     Else
                                         rs = "$" & rg
                                     End If
                                     If cg = "" Then
                                         cs = ChuCot(cot)
                                     ElseIf cg.StartsWith("[") Then
                                         cs = ChuCot(cot + CInt(cg.Trim("["c, "]"c)))
                                     Else
                                         cs = "$" & ChuCot(CInt(cg))
                                     End If
                                     Return cs & rs
                                 End Function)
    End Function

    ''' <summary>"B8" or "$B$8" to row and column.</summary>
    Function DiaChi(ByVal s As String, ByRef hang As Integer, ByRef cot As Integer) As Boolean
        Dim m = Regex.Match(s.Trim, "^\$?([A-Za-z]{1,3})\$?(\d+)$")
        If Not m.Success Then Return False
        cot = SoCot(m.Groups(1).Value)
        hang = CInt(m.Groups(2).Value)
        Return True
    End Function
End Module

''' <summary>The cells, merges, widths and hidden rows/columns of one sheet.</summary>
Friend Class SheetData
    Public Name As String
    Public Cells As New Dictionary(Of Long, CellData)
    Public Merges As New List(Of KhoiO)
    Public ColWidths As New Dictionary(Of Integer, Double)
    Public HiddenRows As New HashSet(Of Integer)
    Public HiddenCols As New HashSet(Of Integer)

    Public Shared Function Khoa(ByVal r As Integer, ByVal c As Integer) As Long
        Return CLng(r) * 100000L + c
    End Function

    Public Function LayO(ByVal r As Integer, ByVal c As Integer, ByVal tao As Boolean) As CellData
        Dim o As CellData = Nothing
        If Not Cells.TryGetValue(Khoa(r, c), o) AndAlso tao Then
            o = New CellData
            Cells(Khoa(r, c)) = o
        End If
        Return o
    End Function

    ''' <summary>Inserts n empty rows before row r; everything from r down moves down.</summary>
    Public Sub ChenHang(ByVal r As Integer, ByVal n As Integer)
        Dim moi As New Dictionary(Of Long, CellData)
        For Each kv In Cells
            Dim hang As Integer = CInt(kv.Key \ 100000L), cot As Integer = CInt(kv.Key Mod 100000L)
            moi(Khoa(If(hang >= r, hang + n, hang), cot)) = kv.Value
        Next
        Cells = moi
        For Each k In Merges
            If k.R1 >= r Then
                k.R1 += n : k.R2 += n
            ElseIf k.R2 >= r Then
                k.R2 += n
            End If
        Next
        HiddenRows = New HashSet(Of Integer)(HiddenRows.Select(Function(h) If(h >= r, h + n, h)))
    End Sub

    ''' <summary>Inserts n empty columns before column c.</summary>
    Public Sub ChenCot(ByVal c As Integer, ByVal n As Integer)
        Dim moi As New Dictionary(Of Long, CellData)
        For Each kv In Cells
            Dim hang As Integer = CInt(kv.Key \ 100000L), cot As Integer = CInt(kv.Key Mod 100000L)
            moi(Khoa(hang, If(cot >= c, cot + n, cot))) = kv.Value
        Next
        Cells = moi
        For Each k In Merges
            If k.C1 >= c Then
                k.C1 += n : k.C2 += n
            ElseIf k.C2 >= c Then
                k.C2 += n
            End If
        Next
        HiddenCols = New HashSet(Of Integer)(HiddenCols.Select(Function(h) If(h >= c, h + n, h)))
        ColWidths = ColWidths.ToDictionary(Function(kv) If(kv.Key >= c, kv.Key + n, kv.Key), Function(kv) kv.Value)
    End Sub

    Public ReadOnly Property LastRow As Integer
        Get
            Return If(Cells.Count = 0, 0, CInt(Cells.Keys.Max() \ 100000L))
        End Get
    End Property

    Public ReadOnly Property LastCol As Integer
        Get
            Return If(Cells.Count = 0, 0, Cells.Keys.Max(Function(k) CInt(k Mod 100000L)))
        End Get
    End Property
End Class

''' <summary>Reads a workbook file into sheets and writes sheets back with NPOI.</summary>
Friend Module TepExcel
    Function Doc(ByVal path As String) As List(Of SheetData)
        Dim ds As New List(Of SheetData)
        Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim wb As IWorkbook = WorkbookFactory.Create(fs)
            For i As Integer = 0 To wb.NumberOfSheets - 1
                Dim sh As ISheet = wb.GetSheetAt(i)
                Dim sd As New SheetData With {.Name = sh.SheetName}
                Dim maxCot As Integer = 0
                For r As Integer = sh.FirstRowNum To sh.LastRowNum
                    Dim row As IRow = sh.GetRow(r)
                    If row Is Nothing Then Continue For
                    If row.ZeroHeight Then sd.HiddenRows.Add(r + 1)
                    For Each cell As ICell In row.Cells
                        Dim o As New CellData
                        Dim kieu As CellType = cell.CellType
                        If kieu = CellType.Formula Then
                            o.Formula = "=" & cell.CellFormula
                            kieu = cell.CachedFormulaResultType
                        End If
                        Select Case kieu
                            Case CellType.Numeric
                                If DateUtil.IsCellDateFormatted(cell) Then o.Value = cell.DateCellValue Else o.Value = cell.NumericCellValue
                            Case CellType.String
                                o.Value = cell.StringCellValue
                            Case CellType.Boolean
                                o.Value = cell.BooleanCellValue
                        End Select
                        If o.Value Is Nothing AndAlso o.Formula Is Nothing Then Continue For
                        If cell.CellStyle IsNot Nothing Then
                            o.Wrap = cell.CellStyle.WrapText
                            o.Border = cell.CellStyle.BorderTop <> BorderStyle.None
                            o.Bold = cell.CellStyle.GetFont(wb).IsBold
                        End If
                        sd.Cells(SheetData.Khoa(r + 1, cell.ColumnIndex + 1)) = o
                        maxCot = Math.Max(maxCot, cell.ColumnIndex + 1)
                    Next
                Next
                For m As Integer = 0 To sh.NumMergedRegions - 1
                    Dim k = sh.GetMergedRegion(m)
                    sd.Merges.Add(New KhoiO(k.FirstRow + 1, k.FirstColumn + 1, k.LastRow + 1, k.LastColumn + 1))
                Next
                For c As Integer = 0 To maxCot - 1
                    If sh.IsColumnHidden(c) Then sd.HiddenCols.Add(c + 1)
                Next
                ds.Add(sd)
            Next
        End Using
        Return ds
    End Function

    Function Ghi(ByVal path As String, ByVal sheets As List(Of SheetData), ByVal charts As Dictionary(Of SheetData, List(Of Chart))) As Boolean
        Dim xlsx As Boolean = path.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Or path.EndsWith(".xlsm", StringComparison.OrdinalIgnoreCase)
        Dim wb As IWorkbook = If(xlsx, CType(New NPOI.XSSF.UserModel.XSSFWorkbook(), IWorkbook), New NPOI.HSSF.UserModel.HSSFWorkbook())
        Dim kieu As New Dictionary(Of String, ICellStyle)
        Dim dinhdang As IDataFormat = wb.CreateDataFormat()
        For Each sd In sheets
            Dim sh As ISheet = wb.CreateSheet(sd.Name)
            For Each kv In sd.Cells.OrderBy(Function(x) x.Key)
                Dim r As Integer = CInt(kv.Key \ 100000L) - 1, c As Integer = CInt(kv.Key Mod 100000L) - 1
                Dim o As CellData = kv.Value
                Dim row As IRow = If(sh.GetRow(r), sh.CreateRow(r))
                Dim cell As ICell = row.CreateCell(c)
                Dim nf As String = o.NumberFormat
                If o.Formula IsNot Nothing Then
                    Try
                        cell.SetCellFormula(o.Formula.Substring(1))
                    Catch ex As Exception
                        cell.SetCellValue(o.Formula)
                    End Try
                ElseIf o.Value Is Nothing OrElse IsDBNull(o.Value) Then
                    cell.SetBlank()
                ElseIf TypeOf o.Value Is Date Then
                    cell.SetCellValue(CDate(o.Value))
                    If nf Is Nothing Then nf = If(CDate(o.Value).TimeOfDay = TimeSpan.Zero, "dd/mm/yyyy", "dd/mm/yyyy hh:mm")
                ElseIf TypeOf o.Value Is Boolean Then
                    cell.SetCellValue(CBool(o.Value))
                ElseIf TypeOf o.Value Is String OrElse TypeOf o.Value Is Char OrElse TypeOf o.Value Is Guid Then
                    cell.SetCellValue(o.Value.ToString())
                ElseIf IsNumeric(o.Value) Then
                    cell.SetCellValue(Convert.ToDouble(o.Value))
                Else
                    cell.SetCellValue(o.Value.ToString())
                End If
                If o.Bold Or o.Border Or o.Wrap Or o.FontColor >= 0 Or nf IsNot Nothing Then
                    Dim key As String = o.Bold & "|" & o.Border & "|" & o.Wrap & "|" & o.FontColor & "|" & nf
                    Dim st As ICellStyle = Nothing
                    If Not kieu.TryGetValue(key, st) Then
                        st = wb.CreateCellStyle()
                        If o.Border Then
                            st.BorderTop = BorderStyle.Thin : st.BorderBottom = BorderStyle.Thin
                            st.BorderLeft = BorderStyle.Thin : st.BorderRight = BorderStyle.Thin
                        End If
                        st.WrapText = o.Wrap
                        If nf IsNot Nothing Then st.DataFormat = dinhdang.GetFormat(nf)
                        If o.Bold Or o.FontColor > 0 Then
                            Dim f As IFont = wb.CreateFont()
                            f.IsBold = o.Bold
                            If o.FontColor > 0 Then MauChu(wb, f, o.FontColor)
                            st.SetFont(f)
                        End If
                        kieu(key) = st
                    End If
                    cell.CellStyle = st
                End If
            Next
            For Each k In sd.Merges
                If k.R1 = k.R2 And k.C1 = k.C2 Then Continue For
                Try
                    sh.AddMergedRegion(New CellRangeAddress(k.R1 - 1, k.R2 - 1, k.C1 - 1, k.C2 - 1))
                Catch ex As Exception
                End Try
            Next
            For Each kv In sd.ColWidths
                sh.SetColumnWidth(kv.Key - 1, CInt(Math.Min(255, Math.Max(0, kv.Value)) * 256))
            Next
            For Each h In sd.HiddenRows
                Dim row As IRow = If(sh.GetRow(h - 1), sh.CreateRow(h - 1))
                row.ZeroHeight = True
            Next
            For Each c In sd.HiddenCols
                sh.SetColumnHidden(c - 1, True)
            Next
            If xlsx AndAlso charts IsNot Nothing AndAlso charts.ContainsKey(sd) Then
                For Each ch In charts(sd)
                    Try
                        ch.Ve(sh)
                    Catch ex As Exception
                    End Try
                Next
            End If
        Next
        If sheets.Count = 0 Then wb.CreateSheet("Sheet1")
        ' Stores each formula's result, as Excel does, so readers see the totals.
        Try
            wb.GetCreationHelper().CreateFormulaEvaluator().EvaluateAll()
        Catch ex As Exception
        End Try
        Dim dir As String = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(path))
        If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
        Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
            wb.Write(fs)
        End Using
        Return True
    End Function

    ''' <summary>Font colour from a VB RGB value (red + green*256 + blue*65536).</summary>
    Private Sub MauChu(ByVal wb As IWorkbook, ByVal f As IFont, ByVal rgb As Integer)
        Dim r As Byte = CByte(rgb And 255), g As Byte = CByte((rgb >> 8) And 255), b As Byte = CByte((rgb >> 16) And 255)
        If TypeOf f Is NPOI.XSSF.UserModel.XSSFFont Then
            DirectCast(f, NPOI.XSSF.UserModel.XSSFFont).SetColor(New NPOI.XSSF.UserModel.XSSFColor(New Byte() {r, g, b}))
        Else
            Dim pal = DirectCast(wb, NPOI.HSSF.UserModel.HSSFWorkbook).GetCustomPalette()
            Dim mau = pal.FindSimilarColor(r, g, b)
            If mau IsNot Nothing Then f.Color = mau.Indexed
        End If
    End Sub
End Module
