Option Compare Text
Imports System.Data.OleDb
Imports System.IO
Imports System.Runtime.InteropServices
Module exportxls
    ''' <summary>
    ''' Fills worksheet 1 from dt and returns the path of the written file, or "" when filling or
    ''' saving fails. tieude supplies up to five title rows, addSTT adds a numbering column A, and
    ''' tongcong describes an optional total row. Template columns to the right of the data that
    ''' have text in row 6, 7 or 8 are carried down every data row by copying their row-8 formula.
    ''' </summary>
    Public Function export(ByVal filetemplate As String, ByVal dt As DataTable, ByVal tieude() As String, ByVal tongcong() As Integer, ByVal addSTT As Boolean, ByVal openfile As Boolean, Optional ByVal tenphu As String = "") As String
        Dim filename As String = ""
        ' The extension and its length (4 for .xls, 5 for .xlsx) are used both to strip the
        ' template name and to choose the SaveAs format.
        Dim duoituyxls = ".xls"
        Dim khongdoi As Integer = 4
        ' Only the last four characters are compared, so "report.xlsx" ends in "xlsx" while
        ' "report.xls" ends in ".xls", and Option Compare Text lets "REPORT.XLSX" match too. A
        ' template name shorter than four characters throws here, before the Try.
        If filetemplate.Substring(filetemplate.Length - 4, 4) = "xlsx" Then
            duoituyxls = ".xlsx"
            khongdoi = 5
        End If
        Try
            ' An empty result means neither template folder has the file, and a blank workbook is
            ' added further down.
            Dim temFile As String = linkfiletemplate2(filetemplate, tenphu)
            ' Example: filetemplate "bc.xlsx" with tenphu "_01" gives output "bc_01.xlsx". The
            ' next line strips the extension again so taoduongdan can append it, which gives
            ' StartupPath\BC\bc_01.xlsx or a numbered variant when that file cannot be removed.
            Dim output As String = filetemplate.Substring(0, filetemplate.Length - khongdoi) + tenphu + duoituyxls
            filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - khongdoi), duoituyxls)

            ' Missing.Value fills every optional COM argument that is left at Excel's default in
            ' Workbooks.Add and SaveAs.
            Dim misval = System.Reflection.Missing.Value
            Dim app As New Microsoft.Office.Interop.Excel.Application()
            Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook
            If temFile = "" Then
                xlWorkbook = app.Workbooks.Add(misval)
            Else
                ' The template is copied to the output path and the copy is opened, so the
                ' template file itself is not written. File.Copy does not overwrite, so this step
                ' depends on taoduongdan having returned a name that no longer exists.
                System.IO.File.Copy(temFile, filename)
                xlWorkbook = app.Workbooks.Open(filename)
            End If

            Try
                ' Only the first worksheet is filled; other sheets in a template are left as they
                ' are.
                Dim xlws As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Worksheets(1)
                Dim coloffset As Integer = 0
                ' With addSTT, column A holds the running number and coloffset moves every dt
                ' column one place right, so dt column 0 lands in column B.
                If addSTT = True Then
                    coloffset = 1
                    If xlws.Cells(7, 1).Text = "" Then
                        xlws.Cells(7, 1) = "STT"
                    End If
                End If
                ' Titles past the fifth are ignored. Each title row is merged from column A to the
                ' last data column even when the template supplied the text; with four dt columns
                ' and addSTT that is A1:E1.
                If tieude.Length > 0 Then
                    For i As Integer = 0 To tieude.Length - 1
                        If i < 5 Then
                            If xlws.Cells(i + 1, 1).Text = "" Then
                                xlws.Cells(i + 1, 1) = tieude(i)
                            End If
                            xlws.Range(xlws.Cells(i + 1, 1), xlws.Cells(i + 1, dt.Columns.Count + coloffset)).Merge()
                        Else
                            Exit For
                        End If
                    Next
                End If


                ' A header already present in row 7 of the template wins over the upper-cased
                ' DataTable column name.
                For j As Integer = 0 To dt.Columns.Count - 1
                    If xlws.Cells(7, j + 1 + coloffset).Text = "" Then
                        xlws.Cells(7, j + 1 + coloffset) = dt.Columns(j).ColumnName.ToUpper
                    End If
                Next
                ' endcol starts at the last data column and grows while the next column has text
                ' in row 6, 7 or 8, so template-only columns are included. Example: three dt
                ' columns with addSTT start at 4; text in E7 makes endcol 5, and the scan stops at
                ' F when F6, F7 and F8 are all empty.
                Dim endcol As Integer = dt.Columns.Count + coloffset
                While True
                    If xlws.Cells(7, endcol + 1).Text = "" And xlws.Cells(8, endcol + 1).Text = "" And xlws.Cells(6, endcol + 1).Text = "" Then
                        Exit While
                    Else
                        endcol = endcol + 1
                    End If
                End While

                If dt.Rows.Count > 0 Then


                    ' A new sheet row is inserted at 9 + i before each data row is written, which
                    ' pushes any template content below row 8 down. That content ends up beneath
                    ' the data instead of being overwritten, while the row-8 formula row stays
                    ' above it.
                    For i As Integer = 0 To dt.Rows.Count - 1
                        Dim myRange As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(9 + i, 1), xlws.Cells(9 + i, 1))
                        myRange.EntireRow.Insert()
                        If addSTT Then
                            xlws.Cells(i + 9, 1) = i + 1
                        End If
                        ' Columns run from 1 to endcol. Inside the data range an empty row-8 cell
                        ' means the dt value is written; a filled one makes the column calculated,
                        ' and its row-8 formula is copied in R1C1 form so relative references such
                        ' as RC[-1] point at the new row. Columns past the data always copy row 8.
                        ' With addSTT, j = 2 reads dt column 0 through j - coloffset - 1.
                        For j As Integer = 1 To endcol
                            If addSTT And j = 1 Then
                                Continue For
                            End If
                            If j <= dt.Columns.Count + coloffset Then
                                If xlws.Cells(8, j).Text = "" Then
                                    xlws.Cells(i + 9, j) = dt.Rows(i)(j - coloffset - 1)

                                Else
                                    xlws.Cells(i + 9, j).FormulaR1C1 = xlws.Cells(8, j).FormulaR1C1
                                End If
                            Else
                                xlws.Cells(i + 9, j).FormulaR1C1 = xlws.Cells(8, j).FormulaR1C1
                            End If
                        Next
                    Next
                    ' The filled block, rows 9 to dt.Rows.Count + 8 and columns 1 to endcol, gets
                    ' continuous borders at weight 2, Excel's thin border.
                    Dim range As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(9, 1), xlws.Cells(dt.Rows.Count + 8, endcol))
                    Dim boder As Microsoft.Office.Interop.Excel.Borders = range.Borders
                    boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    boder.Weight = 2D

                    ' tongcong(0) is not a column to sum; it is how many dt columns the total
                    ' label spans. Each later entry is a 1-based dt column number whose data rows
                    ' are summed. Example: tongcong = {2, 4, 5}, addSTT and 10 rows give a label
                    ' merged over A19:C19, with =SUM(E9:E18) in E19 and =SUM(F9:F18) in F19.
                    If tongcong.Length > 0 Then

                        ' The total row is inserted rather than written over, for the same reason
                        ' as the data rows: template rows below stay below.
                        Dim myRange As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(dt.Rows.Count + 9, 1), xlws.Cells(dt.Rows.Count + 9, 1))
                        myRange.EntireRow.Insert()
                        Dim bang As String
                        For g As Integer = 0 To tongcong.Length - 1
                            If g = 0 Then
                                xlws.Cells(dt.Rows.Count + 9, 1) = dich("TỔNG CỘNG")
                                xlws.Range(xlws.Cells(dt.Rows.Count + 9, 1), xlws.Cells(dt.Rows.Count + 9, tongcong(0) + coloffset)).Merge()
                            Else
                                bang = GetColumnName(tongcong(g) + coloffset)
                                xlws.Cells(dt.Rows.Count + 9, tongcong(g) + coloffset) = "=SUM(" + bang + "9:" + bang + (dt.Rows.Count + 8).ToString + ")"
                            End If
                        Next
                        ' Template-only columns also carry their row-8 formula into the total row.
                        If endcol > dt.Columns.Count + coloffset Then
                            For c As Integer = dt.Columns.Count + coloffset + 1 To endcol
                                xlws.Cells(dt.Rows.Count + 9, c).FormulaR1C1 = xlws.Cells(8, c).FormulaR1C1
                            Next
                        End If
                        ' Setting the line style to none first clears any borders already on the
                        ' total row before the thin continuous frame is drawn.
                        range = xlws.Range(xlws.Cells(dt.Rows.Count + 9, 1), xlws.Cells(dt.Rows.Count + 9, endcol))
                        boder = range.Borders
                        boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlLineStyleNone
                        boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                        boder.Weight = 2D
                        range.Font.Bold = True


                    End If

                End If
                ' When setting.xuatpdf is on, only the active sheet is exported, with 0 selecting
                ' PDF as the fixed format. The returned path becomes the .pdf name chosen by
                ' taoduongdan, and the workbook itself is not saved.
                If setting.xuatpdf = True Then
                    filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - khongdoi), ".pdf")
                    xlWorkbook.ActiveSheet.ExportAsFixedFormat(0, filename)
                Else
                    ' A blank workbook has no path yet, so it needs SaveAs with a format that
                    ' matches the extension: Open XML for .xlsx and xlWorkbookNormal otherwise. A
                    ' template copy already sits at filename, so Save writes it in place.
                    If temFile = "" Then
                        xlWorkbook.SaveAs(filename, If(duoituyxls = ".xlsx", Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal), misval, misval, misval, misval, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, misval, misval, misval, misval, misval)
                    Else
                        xlWorkbook.Save()

                    End If

                End If
                ' Closing with False avoids a save prompt, because the workbook has already been
                ' saved or, in PDF mode, is meant to stay unsaved.
                xlWorkbook.Close(False)
                releaseObject(xlws)

            Catch ex As Exception
                ' A sheet that failed to fill or save is closed unsaved and no path is returned
                ' or opened.
                xlWorkbook.Close(False)
                thongbaoloi("Lỗi xuất file " + filename)
                filename = ""
            End Try
            ' The Excel process is asked to quit whether or not the sheet was saved.
            app.Quit()
            releaseObject(app)
            releaseObject(xlWorkbook)
            ' Process.Start opens the result with whichever program the system associates with its
            ' extension.
            If openfile = True And filename <> "" Then
                Process.Start(filename)
            End If
        Catch ex As Exception
            ' Failures before the inner Try, such as copying the template or starting Excel, are
            ' reported here with the same message.
            thongbaoloi("Lỗi xuất file " + filename)
        End Try
        Return filename

    End Function
    ''' <summary>
    ''' Fills a template by replacing placeholder cells rather than writing a table. Each cell in
    ''' the data area whose text contains "dt_" is swapped for a value that retune_value looks up in
    ''' dt. Rows and columns marked with hide keywords are then hidden. Output is always .xls, and
    ''' titles are written but not merged.
    ''' </summary>
    Public Function export_bieudo(ByVal filetemplate As String, ByVal dt As DataTable, ByVal tieude() As String, ByVal openfile As Boolean, ByVal tenphu As String) As String
        Dim filename As String = ""
        Try
            Dim temFile As String = linkfiletemplate2(filetemplate, tenphu)
            ' The template name is assumed to end in a four-character extension; "bd.xls" with
            ' tenphu "_a" becomes "bd_a.xls".
            Dim output As String = filetemplate.Substring(0, filetemplate.Length - 4) + tenphu + ".xls"
            filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 4), ".xls")

            Dim misval = System.Reflection.Missing.Value
            Dim app As New Microsoft.Office.Interop.Excel.Application()
            Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook
            If temFile = "" Then
                xlWorkbook = app.Workbooks.Add(misval)
            Else
                System.IO.File.Copy(temFile, filename)
                xlWorkbook = app.Workbooks.Open(filename)
            End If

            Try
                Dim xlws As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Worksheets(1)

                If tieude.Length > 0 Then
                    For i As Integer = 0 To tieude.Length - 1
                        If i < 5 Then
                            If xlws.Cells(i + 1, 1).Text = "" Then
                                xlws.Cells(i + 1, 1) = tieude(i)
                            End If
                        Else
                            Exit For
                        End If
                    Next
                End If


                ' endcol counts the non-empty cells in row 8 from column B onward, stopping at the
                ' first empty one; with text in B8 to D8 and E8 empty it stops at 4. If B8 is
                ' empty, endcol stays 1 and the placeholder and hide-column loops below do
                ' nothing.
                Dim endcol, endrow As Integer
                endcol = 1
                While True
                    If xlws.Cells(8, endcol + 1).Text = "" Then
                        Exit While
                    Else
                        endcol = endcol + 1
                    End If
                End While

                ' endrow grows from 9 while column A of the next row has text; with A10 and A11
                ' filled and A12 empty it ends at 11. Row 9 is always included, even when A9 is
                ' empty.
                endrow = 9
                While True
                    If xlws.Cells(endrow + 1, 1).Text = "" Then
                        Exit While
                    Else
                        endrow = endrow + 1
                    End If
                End While

                ' Only columns 2 to endcol of rows 9 to endrow are searched, so a placeholder in
                ' column A or outside that block stays as text. IndexOf is not affected by Option
                ' Compare Text, so the "dt_" search is case-sensitive.
                For i As Integer = 9 To endrow
                    For j As Integer = 2 To endcol
                        If xlws.Cells(i, j).Text.ToString.IndexOf("dt_") <> -1 Then
                            xlws.Cells(i, j) = retune_value(dt, xlws.Cells(i, j).Text)
                        End If
                    Next
                Next

                ' A column is hidden when its row-7 cell reads hidecolumn, in any letter case.
                For j As Integer = 2 To endcol
                    If xlws.Cells(7, j).Text = "hidecolumn" Then
                        xlws.Range(xlws.Cells(7, j), xlws.Cells(7, j)).EntireColumn.Hidden = True
                    End If
                Next
                ' Rows marked hiderow in column A are hidden from row 2 to dt.Rows.Count + 9, a
                ' span set by the DataTable size rather than by endrow.
                For i As Integer = 2 To dt.Rows.Count + 9
                    If xlws.Cells(i, 1).Text = "hiderow" Then
                        xlws.Range(xlws.Cells(i, 1), xlws.Cells(i, 1)).EntireRow.Hidden = True
                    End If
                Next
                ' A7 is a marker for column A and row 7: hidecolumn hides column A, hiderow hides
                ' row 7, and hide hides both.
                Select Case xlws.Cells(7, 1).Text
                    Case "hidecolumn"
                        xlws.Range(xlws.Cells(7, 1), xlws.Cells(7, 1)).EntireColumn.Hidden = True
                    Case "hiderow"
                        xlws.Range(xlws.Cells(7, 1), xlws.Cells(7, 1)).EntireRow.Hidden = True
                    Case "hide"
                        xlws.Range(xlws.Cells(7, 1), xlws.Cells(7, 1)).EntireColumn.Hidden = True
                        xlws.Range(xlws.Cells(7, 1), xlws.Cells(7, 1)).EntireRow.Hidden = True
                End Select


                If setting.xuatpdf = True Then
                    filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 4), ".pdf")
                    xlWorkbook.ActiveSheet.ExportAsFixedFormat(0, filename)
                Else
                    If temFile = "" Then
                        xlWorkbook.SaveAs(filename, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, misval, misval, misval, misval, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, misval, misval, misval, misval, misval)
                    Else
                        xlWorkbook.Save()

                    End If

                End If


                xlWorkbook.Close(False)
                releaseObject(xlws)

            Catch ex As Exception
                xlWorkbook.Close(False)
                ' Errors in this routine report the template name rather than the output path.
                thongbaoloi("Lỗi xuất file " + filetemplate)
                filename = ""
            End Try
            app.Quit()

            releaseObject(app)
            releaseObject(xlWorkbook)
            If openfile = True And filename <> "" Then
                Process.Start(filename)
            End If
        Catch ex As Exception
            thongbaoloi("Lỗi xuất file " + filetemplate)
        End Try

        Return filename

    End Function

    ''' <summary>
    ''' Looks up a placeholder such as "dt_12". It drops the first three characters, converts the
    ''' rest with strtoint, and returns column 1 (as text) of the first dt row whose column 0 gives
    ''' the same number through strtoint. When no row matches it returns "", and with duplicate keys
    ''' the earliest row wins. The tag must be at least three characters long or Substring throws,
    ''' and dt needs at least two columns.
    ''' </summary>
    Public Function retune_value(ByVal dt As DataTable, ByVal strtag As String) As String
        Dim tra As String = ""
        Dim num As Integer = strtoint(strtag.Substring(3, strtag.Length - 3))
        For i As Integer = 0 To dt.Rows.Count - 1
            If num = strtoint(dt.Rows(i)(0).ToString) Then
                tra = dt.Rows(i)(1).ToString
                Exit For

            End If
        Next
        Return tra
    End Function

    ''' <summary>
    ''' Writes dt to a sheet and adds a chart of the data. Only opening the file is guarded (as in
    ''' export); any other exception goes straight to the caller.
    ''' </summary>
    Public Function export_bckiemtoan(ByVal filetemplate As String, ByVal xltype As Integer, ByVal dt As DataTable, ByVal tieude() As String, ByVal tongcong() As Integer, ByVal openfile As Boolean, ByVal tenphu As String) As String
        ' Unlike export, the template name must end in a five-character extension such as ".xlsx".
        ' Headers go on row 8, data is written straight into rows 9 onward with no row insertion,
        ' and no numbering column is used, so coloffset stays 0.
        Dim filename As String = ""
        Dim temFile As String = linkfiletemplate2(filetemplate, tenphu)
        Dim output As String = filetemplate.Substring(0, filetemplate.Length - 5) + tenphu + ".xlsx"
        filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 5), ".xlsx")
        Dim misval = System.Reflection.Missing.Value
        Dim app As New Microsoft.Office.Interop.Excel.Application()
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook

        If temFile = "" Then
            xlWorkbook = app.Workbooks.Add(misval)
        Else
            System.IO.File.Copy(temFile, filename)
            xlWorkbook = app.Workbooks.Open(filename)
        End If
        Dim xlws As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Worksheets(1)
        Dim coloffset As Integer = 0
        If tieude.Length > 0 Then
            For i As Integer = 0 To tieude.Length - 1
                If i < 5 Then
                    If xlws.Cells(i + 1, 1).Text = "" Then
                        xlws.Cells(i + 1, 1) = tieude(i)
                    End If
                    xlws.Range(xlws.Cells(i + 1, 1), xlws.Cells(i + 1, dt.Columns.Count + coloffset)).Merge()
                Else
                    Exit For
                End If
            Next
        End If


        For j As Integer = 0 To dt.Columns.Count - 1
            If xlws.Cells(8, j + 1 + coloffset).Text = "" Then
                xlws.Cells(8, j + 1 + coloffset) = dt.Columns(j).ColumnName.ToUpper
            End If
        Next

        If dt.Rows.Count > 0 Then


            ' Values overwrite rows 9 to dt.Rows.Count + 8 directly, replacing whatever the
            ' template had there.
            For i As Integer = 0 To dt.Rows.Count - 1
                For j As Integer = 0 To dt.Columns.Count - 1
                    xlws.Cells(i + 9, j + 1 + coloffset) = dt.Rows(i)(j)
                Next
            Next

            Dim range As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(9, 1), xlws.Cells(dt.Rows.Count + 8, dt.Columns.Count + coloffset))
            Dim boder As Microsoft.Office.Interop.Excel.Borders = range.Borders
            boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            boder.Weight = 2D
            Dim myChart As Microsoft.Office.Interop.Excel.Chart
            Dim range2 As Microsoft.Office.Interop.Excel.Range

            ' The chart is placed 100 points from the sheet's left and top edges at 600 by 400
            ' points. xltype is assigned as the chart type, so it must be a valid chart type
            ' number.
            Dim chartObjects = CType(xlws.ChartObjects(System.Reflection.Missing.Value), Microsoft.Office.Interop.Excel.ChartObjects)
            Dim chartObject = chartObjects.Add(100, 100, 600, 400)
            myChart = chartObject.Chart
            myChart.ChartType = xltype
            ' Three-column data is treated as column A plus two series in B and C; any other
            ' column count charts only column B. Row 8 is part of the source so the headers become
            ' series names. Example: 5 rows and 3 columns give source B8:C13 and categories
            ' A9:A13.
            If dt.Columns.Count = 3 Then
                range2 = xlws.Range("B8", "C" + (dt.Rows.Count + 8).ToString)
                ' In the three-column case, column A gets a month/day/year display format so the
                ' category labels read as dates.
                xlws.Range("A9", "A" + (dt.Rows.Count + 9).ToString).NumberFormat = "mm/dd/yyyy"
            Else
                range2 = xlws.Range("B8", "B" + (dt.Rows.Count + 8).ToString)
            End If
            myChart.SetSourceData(range2)
            ' The category labels are taken from column A of the data rows, replacing the
            ' categories SetSourceData picked.
            Dim xAxis As Microsoft.Office.Interop.Excel.Axis = DirectCast(myChart.Axes(Microsoft.Office.Interop.Excel.XlAxisType.xlCategory, Microsoft.Office.Interop.Excel.XlAxisGroup.xlPrimary), Microsoft.Office.Interop.Excel.Axis)
            xAxis.CategoryNames = xlws.Range("A9", "A" + (dt.Rows.Count + 8).ToString)
        End If

        If setting.xuatpdf = True Then
            filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 5), ".pdf")
            xlWorkbook.ActiveSheet.ExportAsFixedFormat(0, filename)
        Else
            If temFile = "" Then
                xlWorkbook.SaveAs(filename, Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook, misval, misval, misval, misval, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, misval, misval, misval, misval, misval)
            Else
                xlWorkbook.Save()

            End If

        End If
        xlWorkbook.Close(False)
        releaseObject(xlws)
        app.Quit()
        releaseObject(app)
        releaseObject(xlWorkbook)

        ' Opening the result is the only guarded step here, so a failure to open it is reported
        ' rather than thrown.
        If openfile = True Then
            Try
                Process.Start(filename)
            Catch ex As Exception
                thongbaoloi("Lỗi xuất file " + filename)
            End Try
        End If

        Return filename

    End Function
    ''' <summary>
    ''' Uses the same table layout as the first export but always as .xls, and dttongtien adds a
    ''' two-column summary block under the table. That block is written only when dttongtien has at
    ''' least two rows; one row or none adds nothing.
    ''' </summary>
    Public Function export(ByVal filetemplate As String, ByVal dt As DataTable, ByVal dttongtien As DataTable, ByVal tieude() As String, ByVal tongcong() As Integer, ByVal addSTT As Boolean, ByVal openfile As Boolean, ByVal tenphu As String) As String
        Dim filename As String = ""
        Try
            Dim temFile As String = linkfiletemplate2(filetemplate, tenphu)
            Dim output As String = filetemplate.Substring(0, filetemplate.Length - 4) + tenphu + ".xls"
            filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 4), ".xls")

            Dim misval = System.Reflection.Missing.Value
            Dim app As New Microsoft.Office.Interop.Excel.Application()
            Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook
            If temFile = "" Then
                xlWorkbook = app.Workbooks.Add(misval)
            Else
                System.IO.File.Copy(temFile, filename)
                xlWorkbook = app.Workbooks.Open(filename)
            End If

            Try
                Dim xlws As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Worksheets(1)
                Dim coloffset As Integer = 0
                If addSTT = True Then
                    coloffset = 1
                    If xlws.Cells(7, 1).Text = "" Then
                        xlws.Cells(7, 1) = "STT"
                    End If
                End If
                If tieude.Length > 0 Then
                    For i As Integer = 0 To tieude.Length - 1
                        If i < 5 Then
                            If xlws.Cells(i + 1, 1).Text = "" Then
                                xlws.Cells(i + 1, 1) = tieude(i)
                            End If
                            xlws.Range(xlws.Cells(i + 1, 1), xlws.Cells(i + 1, dt.Columns.Count + coloffset)).Merge()
                        Else
                            Exit For
                        End If
                    Next
                End If


                For j As Integer = 0 To dt.Columns.Count - 1
                    If xlws.Cells(7, j + 1 + coloffset).Text = "" Then
                        xlws.Cells(7, j + 1 + coloffset) = dt.Columns(j).ColumnName.ToUpper
                    End If
                Next
                Dim endcol As Integer = dt.Columns.Count + coloffset
                While True
                    If xlws.Cells(7, endcol + 1).Text = "" And xlws.Cells(8, endcol + 1).Text = "" And xlws.Cells(6, endcol + 1).Text = "" Then
                        Exit While
                    Else
                        endcol = endcol + 1
                    End If
                End While
                If dt.Rows.Count > 0 Then


                    ' Rows are inserted as in the first export, so template content below row 8
                    ' follows the data and the summary block is placed relative to the shifted
                    ' table.
                    For i As Integer = 0 To dt.Rows.Count - 1
                        Dim myRange As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(9 + i, 1), xlws.Cells(9 + i, 1))
                        myRange.EntireRow.Insert()
                        If addSTT Then
                            xlws.Cells(i + 9, 1) = i + 1
                        End If
                        For j As Integer = 1 To endcol
                            If addSTT And j = 1 Then
                                Continue For
                            End If
                            If j <= dt.Columns.Count + coloffset Then
                                If xlws.Cells(8, j).Text = "" Then
                                    xlws.Cells(i + 9, j) = dt.Rows(i)(j - coloffset - 1)

                                Else
                                    xlws.Cells(i + 9, j).FormulaR1C1 = xlws.Cells(8, j).FormulaR1C1
                                End If
                            Else
                                xlws.Cells(i + 9, j).FormulaR1C1 = xlws.Cells(8, j).FormulaR1C1
                            End If
                        Next
                    Next
                    Dim range As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(9, 1), xlws.Cells(dt.Rows.Count + 8, endcol))
                    Dim boder As Microsoft.Office.Interop.Excel.Borders = range.Borders
                    boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    boder.Weight = 2D

                    If tongcong.Length > 0 Then

                        Dim myRange As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(dt.Rows.Count + 9, 1), xlws.Cells(dt.Rows.Count + 9, 1))
                        myRange.EntireRow.Insert()
                        Dim bang As String
                        For g As Integer = 0 To tongcong.Length - 1
                            If g = 0 Then
                                xlws.Cells(dt.Rows.Count + 9, 1) = dich("TỔNG CỘNG")
                                xlws.Range(xlws.Cells(dt.Rows.Count + 9, 1), xlws.Cells(dt.Rows.Count + 9, tongcong(0) + coloffset)).Merge()
                            Else
                                bang = GetColumnName(tongcong(g) + coloffset)
                                xlws.Cells(dt.Rows.Count + 9, tongcong(g) + coloffset) = "=SUM(" + bang + "9:" + bang + (dt.Rows.Count + 8).ToString + ")"
                            End If
                        Next
                        If endcol > dt.Columns.Count + coloffset Then
                            For c As Integer = dt.Columns.Count + coloffset + 1 To endcol
                                xlws.Cells(dt.Rows.Count + 9, c).FormulaR1C1 = xlws.Cells(8, c).FormulaR1C1
                            Next
                        End If
                        range = xlws.Range(xlws.Cells(dt.Rows.Count + 9, 1), xlws.Cells(dt.Rows.Count + 9, endcol))
                        boder = range.Borders
                        boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlLineStyleNone
                        boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                        boder.Weight = 2D
                        range.Font.Bold = True


                    End If

                End If
                ' The block starts at row dt.Rows.Count + 11, leaving room for the total row at
                ' dt.Rows.Count + 9. Example: 10 data rows and three dttongtien rows give a header
                ' merged over B21:C21 and entries in B22:C24, all bordered and bold.
                If dttongtien.Rows.Count > 1 Then
                    xlws.Range(xlws.Cells(dt.Rows.Count + 11, 2), xlws.Cells(dt.Rows.Count + 11, 3)).Merge()
                    xlws.Cells(dt.Rows.Count + 11, 2) = "Loại thanh toán"
                    For i As Integer = 0 To dttongtien.Rows.Count - 1
                        xlws.Cells(dt.Rows.Count + 12 + i, 2) = dttongtien.Rows(i)(0).ToString
                        xlws.Cells(dt.Rows.Count + 12 + i, 3) = dttongtien.Rows(i)(1).ToString
                    Next
                    Dim range As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(dt.Rows.Count + 11, 2), xlws.Cells(dt.Rows.Count + 11 + dttongtien.Rows.Count, 3))
                    Dim boder As Microsoft.Office.Interop.Excel.Borders = range.Borders
                    boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlLineStyleNone
                    boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    boder.Weight = 2D
                    range.Font.Bold = True

                End If
                If setting.xuatpdf = True Then
                    filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 4), ".pdf")
                    xlWorkbook.ActiveSheet.ExportAsFixedFormat(0, filename)
                Else
                    If temFile = "" Then
                        xlWorkbook.SaveAs(filename, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, misval, misval, misval, misval, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, misval, misval, misval, misval, misval)
                    Else
                        xlWorkbook.Save()

                    End If

                End If
                xlWorkbook.Close(False)
                releaseObject(xlws)

            Catch ex As Exception
                xlWorkbook.Close(False)
                thongbaoloi("Lỗi xuất file " + filetemplate)
                filename = ""
            End Try
            app.Quit()

            releaseObject(app)
            releaseObject(xlWorkbook)
            If openfile = True And filename <> "" Then
                Process.Start(filename)
            End If
        Catch ex As Exception

            thongbaoloi("Lỗi xuất file " + filetemplate)
        End Try

        Return filename

    End Function
    ''' <summary>
    ''' Exports what a DataGridView shows. Headers take the column HeaderText; for each row, column
    ''' 0 takes the row header value and the other columns take the cell values as text. Every cell
    ''' gets wrap text and its cell style fore colour. Unlike export, no rows are inserted, so rows
    ''' from 9 down are overwritten, and extra template columns are not picked up.
    ''' </summary>
    Public Function exportdgv(ByVal filetemplate As String, ByVal dgv As DataGridView, ByVal tieude() As String, ByVal tongcong() As Integer, ByVal addSTT As Boolean, ByVal openfile As Boolean, ByVal tenphu As String) As String
        Dim filename As String = ""
        Try

            Dim temFile As String = linkfiletemplate2(filetemplate, tenphu)
            Dim output As String = filetemplate.Substring(0, filetemplate.Length - 4) + tenphu + ".xls"
            filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 4), ".xls")
            Dim misval = System.Reflection.Missing.Value
            Dim app As New Microsoft.Office.Interop.Excel.Application()
            Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook
            If temFile = "" Then
                xlWorkbook = app.Workbooks.Add(misval)
            Else
                System.IO.File.Copy(temFile, filename)
                xlWorkbook = app.Workbooks.Open(filename)
            End If

            Try
                Dim xlws As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Worksheets(1)
                Dim coloffset As Integer = 0
                If addSTT = True Then
                    coloffset = 1
                    If xlws.Cells(7, 1).Text = "" Then
                        xlws.Cells(7, 1) = "STT"
                    End If
                End If
                If tieude.Length > 0 Then
                    For i As Integer = 0 To tieude.Length - 1
                        If i < 5 Then
                            If xlws.Cells(i + 1, 1).Text = "" Then
                                xlws.Cells(i + 1, 1) = tieude(i)
                            End If
                            xlws.Range(xlws.Cells(i + 1, 1), xlws.Cells(i + 1, dgv.Columns.Count + coloffset)).Merge()
                        Else
                            Exit For
                        End If
                    Next
                End If


                For j As Integer = 0 To dgv.Columns.Count - 1
                    If xlws.Cells(7, j + 1 + coloffset).Text = "" Then
                        xlws.Cells(7, j + 1 + coloffset) = dgv.Columns(j).HeaderText.ToUpper
                    End If
                Next


                If dgv.Rows.Count > 0 Then


                    For i As Integer = 0 To dgv.Rows.Count - 1
                        If addSTT Then
                            xlws.Cells(i + 9, 1) = i + 1
                        End If
                        For j As Integer = 0 To dgv.Columns.Count - 1

                            ' A row-8 formula makes the column calculated, as in export; otherwise
                            ' the grid value is written.
                            If xlws.Cells(8, j + 1 + coloffset).Text = "" Then
                                ' Each cell is written inside its own Try. A cell that throws, for
                                ' instance one whose Value is Nothing so ToString fails, is left
                                ' without a value and the loop moves on.
                                Try
                                    xlws.Cells(i + 9, j + 1 + coloffset).WrapText = True
                                    If j = 0 Then
                                        xlws.Cells(i + 9, j + 1 + coloffset) = dgv.Rows(i).HeaderCell.Value.ToString
                                    Else
                                        xlws.Cells(i + 9, j + 1 + coloffset) = dgv.Rows(i).Cells(j).Value.ToString
                                    End If
                                    ' RGB packs red + green × 256 + blue × 65536, the order that
                                    ' Excel's Font.Color uses; a pure red fore colour (255, 0, 0)
                                    ' gives 255.
                                    xlws.Cells(i + 9, j + 1 + coloffset).Font.Color = RGB(dgv.Rows(i).Cells(j).Style.ForeColor.R, dgv.Rows(i).Cells(j).Style.ForeColor.G, dgv.Rows(i).Cells(j).Style.ForeColor.B)
                                Catch ex As Exception

                                End Try

                            Else
                                xlws.Cells(i + 9, j + 1 + coloffset).FormulaR1C1 = xlws.Cells(8, j + 1 + coloffset).FormulaR1C1
                            End If

                        Next
                    Next
                    Dim range As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(9, 1), xlws.Cells(dgv.Rows.Count + 8, dgv.Columns.Count + coloffset))
                    Dim boder As Microsoft.Office.Interop.Excel.Borders = range.Borders
                    boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    boder.Weight = 2D

                    ' Here the total row is written over row dgv.Rows.Count + 9 rather than
                    ' inserted, and the label cell wraps text; tongcong means the same as in
                    ' export.
                    If tongcong.Length > 0 Then
                        Dim bang As String
                        For g As Integer = 0 To tongcong.Length - 1
                            If g = 0 Then
                                xlws.Cells(dgv.Rows.Count + 9, 1).WrapText = True
                                xlws.Cells(dgv.Rows.Count + 9, 1) = dich("TỔNG CỘNG")
                                xlws.Range(xlws.Cells(dgv.Rows.Count + 9, 1), xlws.Cells(dgv.Rows.Count + 9, tongcong(0) + coloffset)).Merge()
                            Else
                                bang = GetColumnName(tongcong(g) + coloffset)
                                xlws.Cells(dgv.Rows.Count + 9, tongcong(g) + coloffset) = "=SUM(" + bang + "9:" + bang + (dgv.Rows.Count + 8).ToString + ")"
                            End If
                        Next

                        range = xlws.Range(xlws.Cells(dgv.Rows.Count + 9, 1), xlws.Cells(dgv.Rows.Count + 9, dgv.Columns.Count + coloffset))
                        boder = range.Borders
                        boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlLineStyleNone
                        boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                        boder.Weight = 2D
                        range.Font.Bold = True

                    End If

                End If
                If setting.xuatpdf = True Then
                    filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 4), ".pdf")
                    xlWorkbook.ActiveSheet.ExportAsFixedFormat(0, filename)
                Else
                    If temFile = "" Then
                        xlWorkbook.SaveAs(filename, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, misval, misval, misval, misval, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, misval, misval, misval, misval, misval)
                    Else
                        xlWorkbook.Save()

                    End If

                End If
                xlWorkbook.Close(False)
                releaseObject(xlws)

            Catch ex As Exception
                xlWorkbook.Close(False)
                thongbaoloi("Lỗi xuất file " + filetemplate)
                filename = ""
            End Try
            app.Quit()
            releaseObject(app)
            releaseObject(xlWorkbook)
            If openfile = True And filename <> "" Then
                Process.Start(filename)
            End If
        Catch ex As Exception
            thongbaoloi("Lỗi xuất file " + filetemplate)
        End Try
        Return filename


    End Function

    ''' <summary>
    ''' Same grid export as exportdgv, with three differences: it expects .xlsx templates (a
    ''' five-character extension), it has no outer Try, so any error outside the per-cell Try
    ''' reaches the caller, and it copies column widths from the grid.
    ''' </summary>
    Public Function exportdgv_datphong(ByVal filetemplate As String, ByVal dgv As DataGridView, ByVal tieude() As String, ByVal tongcong() As Integer, ByVal addSTT As Boolean, ByVal openfile As Boolean, ByVal tenphu As String) As String

        Dim filename As String = ""
        Dim temFile As String = linkfiletemplate2(filetemplate, tenphu)
        Dim output As String = filetemplate.Substring(0, filetemplate.Length - 5) + tenphu + ".xlsx"
        filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 5), ".xlsx")

        Dim misval = System.Reflection.Missing.Value
        Dim app As New Microsoft.Office.Interop.Excel.Application()
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook

        If temFile = "" Then
            xlWorkbook = app.Workbooks.Add(misval)
        Else
            System.IO.File.Copy(temFile, filename)
            xlWorkbook = app.Workbooks.Open(filename)
        End If
        Dim xlws As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Worksheets(1)
        Dim coloffset As Integer = 0
        If addSTT = True Then
            coloffset = 1
            If xlws.Cells(7, 1).Text = "" Then
                xlws.Cells(7, 1) = "STT"
            End If
        End If
        If tieude.Length > 0 Then
            For i As Integer = 0 To tieude.Length - 1
                If i < 5 Then
                    If xlws.Cells(i + 1, 1).Text = "" Then
                        xlws.Cells(i + 1, 1) = tieude(i)
                    End If
                    xlws.Range(xlws.Cells(i + 1, 1), xlws.Cells(i + 1, dgv.Columns.Count + coloffset)).Merge()
                Else
                    Exit For
                End If
            Next
        End If


        For j As Integer = 0 To dgv.Columns.Count - 1
            If xlws.Cells(7, j + 1 + coloffset).Text = "" Then
                xlws.Cells(7, j + 1 + coloffset) = dgv.Columns(j).HeaderText.ToUpper
                ' Width is copied only for columns whose header this code writes; a grid column
                ' 200 pixels wide gets a ColumnWidth of 27.5.
                xlws.Columns(j + 1 + coloffset).ColumnWidth = dgv.Columns(j).Width * 0.1375
            End If
        Next


        If dgv.Rows.Count > 0 Then


            For i As Integer = 0 To dgv.Rows.Count - 1
                If addSTT Then
                    xlws.Cells(i + 9, 1) = i + 1
                End If
                For j As Integer = 0 To dgv.Columns.Count - 1

                    If xlws.Cells(8, j + 1 + coloffset).Text = "" Then
                        Try
                            xlws.Cells(i + 9, j + 1 + coloffset).WrapText = True
                            If j = 0 Then
                                xlws.Cells(i + 9, j + 1 + coloffset) = dgv.Rows(i).HeaderCell.Value.ToString
                            Else
                                xlws.Cells(i + 9, j + 1 + coloffset) = dgv.Rows(i).Cells(j).Value.ToString
                            End If
                            xlws.Cells(i + 9, j + 1 + coloffset).Font.Color = RGB(dgv.Rows(i).Cells(j).Style.ForeColor.R, dgv.Rows(i).Cells(j).Style.ForeColor.G, dgv.Rows(i).Cells(j).Style.ForeColor.B)
                        Catch ex As Exception

                        End Try

                    Else
                        xlws.Cells(i + 9, j + 1 + coloffset).FormulaR1C1 = xlws.Cells(8, j + 1 + coloffset).FormulaR1C1
                    End If

                Next
            Next
            Dim range As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(9, 1), xlws.Cells(dgv.Rows.Count + 8, dgv.Columns.Count + coloffset))
            Dim boder As Microsoft.Office.Interop.Excel.Borders = range.Borders
            boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            boder.Weight = 2D

            If tongcong.Length > 0 Then
                Dim bang As String
                For g As Integer = 0 To tongcong.Length - 1
                    If g = 0 Then
                        xlws.Cells(dgv.Rows.Count + 9, 1).WrapText = True
                        xlws.Cells(dgv.Rows.Count + 9, 1) = dich("TỔNG CỘNG")
                        xlws.Range(xlws.Cells(dgv.Rows.Count + 9, 1), xlws.Cells(dgv.Rows.Count + 9, tongcong(0) + coloffset)).Merge()
                    Else
                        bang = GetColumnName(tongcong(g) + coloffset)
                        xlws.Cells(dgv.Rows.Count + 9, tongcong(g) + coloffset) = "=SUM(" + bang + "9:" + bang + (dgv.Rows.Count + 8).ToString + ")"
                    End If
                Next
                range = xlws.Range(xlws.Cells(dgv.Rows.Count + 9, 1), xlws.Cells(dgv.Rows.Count + 9, dgv.Columns.Count + coloffset))
                boder = range.Borders
                boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlLineStyleNone
                boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                boder.Weight = 2D
                range.Font.Bold = True

            End If

        End If
        If setting.xuatpdf = True Then
            filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 5), ".pdf")
            xlWorkbook.ActiveSheet.ExportAsFixedFormat(0, filename)
        Else
            If temFile = "" Then
                xlWorkbook.SaveAs(filename, Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook, misval, misval, misval, misval, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, misval, misval, misval, misval, misval)
            Else
                xlWorkbook.Save()

            End If

        End If


        xlWorkbook.Close(False)
        releaseObject(xlws)

        app.Quit()
        releaseObject(app)
        releaseObject(xlWorkbook)
        ' Reaching this line means the save or PDF export succeeded, so the file is opened
        ' whenever openfile is set.
        If openfile = True Then
            Process.Start(filename)
        End If
        Return filename

    End Function

    ''' <summary>
    ''' Table export whose whole layout is moved down by hangbatdau rows: titles start at row 1 +
    ''' hangbatdau, headers sit on row 8 + hangbatdau and data starts at row 9 + hangbatdau, written
    ''' in place with no row insertion and no row-8 formula row. Example: hangbatdau = 2 puts titles
    ''' on rows 3 to 7, headers on row 10, ten data rows on 11 to 20, and the total row on 21 with
    ''' sums over rows 11 to 20.
    ''' </summary>
    Public Function export(ByVal filetemplate As String, ByVal dt As DataTable, ByVal tieude() As String, ByVal tongcong() As Integer, ByVal addSTT As Boolean, ByVal openfile As Boolean, ByVal tenphu As String, ByVal hangbatdau As Integer) As String

        Dim filename As String = ""
        Dim temFile As String = linkfiletemplate2(filetemplate, tenphu)
        Dim output As String = filetemplate.Substring(0, filetemplate.Length - 4) + tenphu + ".xls"
        filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 4), ".xls")

        Dim misval = System.Reflection.Missing.Value
        Dim app As New Microsoft.Office.Interop.Excel.Application()
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook
        If temFile = "" Then
            xlWorkbook = app.Workbooks.Add(misval)
        Else
            System.IO.File.Copy(temFile, filename)
            xlWorkbook = app.Workbooks.Open(filename)
        End If
        Dim xlws As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Worksheets(1)
        Dim coloffset As Integer = 0
        If addSTT = True Then
            coloffset = 1
            ' Writes first check that the shifted row is at least 1, so a negative hangbatdau
            ' skips cells that would fall above the sheet.
            If 8 + hangbatdau > 0 Then
                If xlws.Cells(8 + hangbatdau, 1).Text = "" Then
                    xlws.Cells(8 + hangbatdau, 1) = "STT"
                End If
            End If
        End If
        If tieude.Length > 0 Then
            For i As Integer = 0 To tieude.Length - 1
                ' Because a failed test exits the loop, a hangbatdau that pushes the first title
                ' above row 1 writes no titles at all: with -3, i = 0 gives row -2 and the loop
                ' ends at once.
                If i < 5 And i + hangbatdau + 1 > 0 Then
                    If xlws.Cells(i + 1 + hangbatdau, 1).Text = "" Then
                        xlws.Cells(i + 1 + hangbatdau, 1) = tieude(i)
                    End If
                    xlws.Range(xlws.Cells(i + 1 + hangbatdau, 1), xlws.Cells(i + 1 + hangbatdau, dt.Columns.Count + coloffset)).Merge()
                Else
                    Exit For
                End If
            Next
        End If


        For j As Integer = 0 To dt.Columns.Count - 1
            If 8 + hangbatdau > 0 Then
                If xlws.Cells(8 + hangbatdau, j + 1 + coloffset).Text = "" Then
                    xlws.Cells(8 + hangbatdau, j + 1 + coloffset) = dt.Columns(j).ColumnName.ToUpper
                End If
            End If

        Next
        If dt.Rows.Count > 0 Then


            For i As Integer = 0 To dt.Rows.Count - 1
                If addSTT And i + 9 + hangbatdau > 0 Then
                    xlws.Cells(i + 9 + hangbatdau, 1) = i + 1
                End If
                For j As Integer = 0 To dt.Columns.Count - 1
                    If i + 9 + hangbatdau > 0 Then
                        xlws.Cells(i + 9 + hangbatdau, j + 1 + coloffset) = dt.Rows(i)(j)
                    End If
                Next
            Next
            ' The border range has no such check, so 9 + hangbatdau must be at least 1 when there
            ' are rows to write.
            Dim range As Microsoft.Office.Interop.Excel.Range = xlws.Range(xlws.Cells(9 + hangbatdau, 1), xlws.Cells(dt.Rows.Count + 8 + hangbatdau, dt.Columns.Count + coloffset))
            Dim boder As Microsoft.Office.Interop.Excel.Borders = range.Borders
            boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            boder.Weight = 2D

            If tongcong.Length > 0 Then
                Dim bang As String
                For g As Integer = 0 To tongcong.Length - 1

                    If g = 0 Then
                        xlws.Cells(dt.Rows.Count + 9 + hangbatdau, 1) = dich("TỔNG CỘNG")
                        xlws.Range(xlws.Cells(dt.Rows.Count + 9 + hangbatdau, 1), xlws.Cells(dt.Rows.Count + 9 + hangbatdau, tongcong(0) + coloffset)).Merge()
                    Else
                        bang = GetColumnName(tongcong(g) + coloffset)
                        xlws.Cells(dt.Rows.Count + 9 + hangbatdau, tongcong(g) + coloffset) = "=SUM(" + bang + (9 + hangbatdau).ToString + ":" + bang + (dt.Rows.Count + 8 + hangbatdau).ToString + ")"

                    End If
                Next
                range = xlws.Range(xlws.Cells(dt.Rows.Count + 9 + hangbatdau, 1), xlws.Cells(dt.Rows.Count + 9 + hangbatdau, dt.Columns.Count + coloffset))
                boder = range.Borders
                boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlLineStyleNone
                boder.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                boder.Weight = 2D
                range.Font.Bold = True
            End If

        End If

        If setting.xuatpdf = True Then
            filename = taoduongdan(Application.StartupPath + "\BC\" + output.Substring(0, output.Length - 4), ".pdf")
            xlWorkbook.ActiveSheet.ExportAsFixedFormat(0, filename)
        Else
            If temFile = "" Then
                xlWorkbook.SaveAs(filename, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, misval, misval, misval, misval, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, misval, misval, misval, misval, misval)
            Else
                xlWorkbook.Save()

            End If

        End If
        xlWorkbook.Close(False)
        releaseObject(xlws)

        app.Quit()
        releaseObject(app)
        releaseObject(xlWorkbook)
        releaseObject(xlws)
        If openfile = True Then
            Process.Start(filename)
        End If
        Return filename

    End Function

    ''' <summary>
    ''' Converts a 1-based column number to Excel letters in base 26 with no zero digit: 1 gives A,
    ''' 26 gives Z, and 28 gives AB (remainder 1 gives B, then (28 - 1) / 26 = 1 gives A). Zero or a
    ''' negative number gives an empty string.
    ''' </summary>
    Public Function GetColumnName(ByVal colNum As Integer) As String
        Dim dividend As Integer = colNum
        Dim modulo As Integer
        Dim ColumnName As String = String.Empty

        While dividend > 0
            modulo = (dividend - 1) Mod 26
            ColumnName = Chr(65 + modulo) + ColumnName
            ' Subtracting modulo before dividing accounts for the missing zero digit: for 52,
            ' modulo 25 gives Z and (52 - 25) / 26 leaves 1, so the result is AZ.
            dividend = CInt(Int((dividend - modulo) / 26))
        End While

        Return ColumnName

    End Function
    ''' <summary>
    ''' Returns duongdan + duoimorong when that file does not exist or can be deleted. A file that
    ''' cannot be deleted, for example one held open by another program, is left alone, and a
    ''' counter is added before the extension. Example: if BC\bc_01.xls is locked, the next
    ''' candidate is BC\bc_011.xls, then bc_012.xls, each deleted if it exists and can be. The BC
    ''' folder is created when missing, so the caller's copy or save has a target.
    ''' </summary>
    Public Function taoduongdan(ByVal duongdan As String, ByVal duoimorong As String) As String

        Dim filename As String = duongdan + duoimorong
        Dim i As Integer = 0
        Do Until Not File.Exists(filename)

            Try
                ' Removing the existing file lets the later File.Copy or SaveAs reuse the same
                ' name.
                Kill(filename)
                Exit Do
            Catch ex As Exception
                i = i + 1
                filename = duongdan + i.ToString + duoimorong
                Continue Do
            End Try

        Loop

        If Not System.IO.Directory.Exists(Application.StartupPath + "\BC") Then
            System.IO.Directory.CreateDirectory(Application.StartupPath + "\BC")
        End If


        Return filename
    End Function
    ''' <summary>
    ''' Interactive form of the template lookup. While neither folder has the file, it shows a
    ''' Yes/No message naming the file. Yes checks both folders again, so a file put in place in the
    ''' meantime is found; No returns an empty string.
    ''' </summary>
    Private Function linkfiletemplate(ByVal filetemplate As String) As String
        Dim temFile As String = ""
        Do While temFile = ""
            If File.Exists(Application.StartupPath + "\theme\template\" + filetemplate) Then
                temFile = Application.StartupPath + "\theme\template\" + filetemplate
            ElseIf File.Exists(Application.StartupPath + "\template\" + filetemplate) Then
                temFile = Application.StartupPath + "\template\" + filetemplate
            End If
            If temFile = "" Then
                If MsgBox(thongbaochuoi("Không tìm thấy file ""$1"" " + vbNewLine + "Bạn có muốn tiếp tục không", filetemplate), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Do
                End If
            End If
        Loop

        Return temFile
    End Function
    ''' <summary>
    ''' Looks for the template first under theme\template, then under template, both below the
    ''' application folder. It returns the full path of the first match, or an empty string, which
    ''' callers take as a signal to start from a blank workbook; no message is shown.
    ''' </summary>
    Private Function linkfiletemplate2(ByVal filetemplate As String, ByVal tenphu As String) As String
        Dim temFile As String = ""
        If File.Exists(Application.StartupPath + "\theme\template\" + filetemplate) Then
            temFile = Application.StartupPath + "\theme\template\" + filetemplate
        ElseIf File.Exists(Application.StartupPath + "\template\" + filetemplate) Then
            temFile = Application.StartupPath + "\template\" + filetemplate
        End If
        Return temFile
    End Function
    ''' <summary>
    ''' Releases the runtime callable wrapper's hold on a COM object so the Excel process can exit.
    ''' The GC.Collect in Finally runs even when the release throws, for example when obj is not a
    ''' COM object.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            Marshal.ReleaseComObject(obj)
            obj = vbNull
        Catch ex As Exception
            obj = vbNull
        Finally
            GC.Collect()
        End Try
    End Sub
End Module
