' Stand-in for Excel's PDF export (Worksheet.ExportAsFixedFormat): the used cells are drawn as a
' grid on A4 pages with GDI+ and each page is stored as a JPEG picture in a plain PDF file.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Text

Friend Module Pdf
    Sub Ghi(ByVal path As String, ByVal sd As SheetData)
        Const W As Integer = 1240, H As Integer = 1754 ' A4 at 150 dpi
        Dim soHang As Integer = Math.Max(1, sd.LastRow), soCot As Integer = Math.Max(1, sd.LastCol)
        Dim font As New System.Drawing.Font("Arial", 9)
        Dim rongCot(soCot) As Integer
        Dim anh As New List(Of Byte())
        Using thu As New Bitmap(10, 10), g0 As Graphics = Graphics.FromImage(thu)
            For Each kv In sd.Cells
                Dim c As Integer = CInt(kv.Key Mod 100000L), r As Integer = CInt(kv.Key \ 100000L)
                If sd.Merges.Any(Function(k) k.R1 = r And k.C1 = c And k.C2 > k.C1) Then Continue For
                rongCot(c) = Math.Max(rongCot(c), CInt(Math.Min(400, g0.MeasureString(ChuO(kv.Value), font).Width + 8)))
            Next
        End Using
        Dim tong As Integer = 0
        For c As Integer = 1 To soCot
            If rongCot(c) = 0 Then rongCot(c) = 40
            tong += rongCot(c)
        Next
        Dim tyle As Double = Math.Min(1, (W - 80) / tong)
        Dim caoHang As Integer = 22
        Dim hangMoiTrang As Integer = (H - 80) \ caoHang
        Dim bd As Integer = 1
        While bd <= soHang
            Using bmp As New Bitmap(W, H), g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.ScaleTransform(CSng(tyle), 1)
                For r As Integer = bd To Math.Min(soHang, bd + hangMoiTrang - 1)
                    If sd.HiddenRows.Contains(r) Then Continue For
                    Dim y As Integer = 40 + (r - bd) * caoHang
                    Dim x As Integer = CInt(40 / tyle)
                    For c As Integer = 1 To soCot
                        If sd.HiddenCols.Contains(c) Then Continue For
                        Dim o = sd.LayO(r, c, False)
                        If o IsNot Nothing Then
                            Dim rong As Integer = rongCot(c)
                            Dim r0 As Integer = r, c0 As Integer = c
                            Dim k = sd.Merges.FirstOrDefault(Function(m) m.R1 = r0 And m.C1 = c0)
                            If k IsNot Nothing Then
                                rong = 0
                                For cc As Integer = k.C1 To k.C2
                                    rong += rongCot(Math.Min(cc, soCot))
                                Next
                            End If
                            If o.Border Then g.DrawRectangle(Pens.Black, x, y, rongCot(c), caoHang)
                            Using f As New System.Drawing.Font(font, If(o.Bold, FontStyle.Bold, FontStyle.Regular))
                                g.DrawString(ChuO(o), f, Brushes.Black, New RectangleF(x + 3, y + 4, rong - 4, caoHang - 4))
                            End Using
                        End If
                        x += rongCot(c)
                    Next
                Next
                Using ms As New MemoryStream()
                    bmp.Save(ms, ImageFormat.Jpeg)
                    anh.Add(ms.ToArray())
                End Using
            End Using
            bd += hangMoiTrang
        End While
        VietPdf(path, anh, W, H)
    End Sub

    Private Function ChuO(ByVal o As CellData) As String
        If o.Value Is Nothing Then Return If(o.Formula, "")
        If TypeOf o.Value Is Date Then Return CDate(o.Value).ToString("dd/MM/yyyy HH:mm")
        If TypeOf o.Value Is Double OrElse TypeOf o.Value Is Decimal OrElse TypeOf o.Value Is Integer OrElse TypeOf o.Value Is Long Then Return Convert.ToDouble(o.Value).ToString("#,##0.##")
        Return o.Value.ToString()
    End Function

    Private Sub VietPdf(ByVal path As String, ByVal anh As List(Of Byte()), ByVal w As Integer, ByVal h As Integer)
        Dim dir As String = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(path))
        If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
        Using fs As New FileStream(path, FileMode.Create), bw As New BinaryWriter(fs)
            Dim viTri As New List(Of Long)
            Dim viet = Sub(s As String) bw.Write(Encoding.ASCII.GetBytes(s))
            viet("%PDF-1.4" & vbLf)
            Dim n As Integer = anh.Count
            ' objects: 1 catalog, 2 pages, then per page: page, image, content
            Dim kids As New StringBuilder()
            For i As Integer = 0 To n - 1
                kids.Append(3 + i * 3).Append(" 0 R ")
            Next
            viTri.Add(fs.Position) : viet("1 0 obj << /Type /Catalog /Pages 2 0 R >> endobj" & vbLf)
            viTri.Add(fs.Position) : viet("2 0 obj << /Type /Pages /Kids [" & kids.ToString() & "] /Count " & n & " >> endobj" & vbLf)
            For i As Integer = 0 To n - 1
                Dim p As Integer = 3 + i * 3
                viTri.Add(fs.Position)
                viet(p & " 0 obj << /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /XObject << /Im0 " & (p + 1) & " 0 R >> >> /Contents " & (p + 2) & " 0 R >> endobj" & vbLf)
                viTri.Add(fs.Position)
                viet((p + 1) & " 0 obj << /Type /XObject /Subtype /Image /Width " & w & " /Height " & h & " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode /Length " & anh(i).Length & " >> stream" & vbLf)
                bw.Write(anh(i))
                viet(vbLf & "endstream endobj" & vbLf)
                Dim noiDung As String = "q 595 0 0 842 0 0 cm /Im0 Do Q"
                viTri.Add(fs.Position)
                viet((p + 2) & " 0 obj << /Length " & noiDung.Length & " >> stream" & vbLf & noiDung & vbLf & "endstream endobj" & vbLf)
            Next
            Dim xref As Long = fs.Position
            viet("xref" & vbLf & "0 " & (viTri.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each v In viTri
                viet(v.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            viet("trailer << /Size " & (viTri.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
        End Using
    End Sub
End Module
