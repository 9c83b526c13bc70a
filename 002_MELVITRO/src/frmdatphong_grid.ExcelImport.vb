' Imports bookings from the first worksheet of an Excel workbook the user picks, reading data rows
' from row 4 down until a row's column 1 is blank. LabelX13_Click makes two passes over those
' rows. The first pass checks dates and room codes, using btnadd_check for schedule clashes. The
' second pass inserts, for each row, a customer, a datphong record, the item and service lines,
' and the room rentals. Excel is closed afterwards, and the grid is reloaded through btnxem_Click,
' which also runs when cbtheloaiphong's value member changes.
Option Compare Text

Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports DevComponents.AdvTree
Imports Microsoft.Office.Interop

Partial Public Class frmdatphong_grid
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub LabelX13_Click(sender As Object, e As EventArgs) Handles LabelX13.Click
        Dim op As New OpenFileDialog
        op.RestoreDirectory = True
        op.Multiselect = False
        op.Filter = "Excel 2003 - 2007 (*.xls;*.xlsx) |*.xls;*.xlsx| All File | *.*"
        If op.ShowDialog() = DialogResult.OK Then
            Dim xlApp As New Excel.Application
            Dim misValue As Object = System.Reflection.Missing.Value

            Dim xlWorkBook As Excel.Workbook = Nothing
            Dim xlSheet As Excel.Worksheet = Nothing
            Try
                ' Only the first worksheet is read, and the layout is fixed: row 3 holds headers
                ' and data starts on row 4.
                xlWorkBook = xlApp.Workbooks.Open(op.FileName)
                xlSheet = xlWorkBook.Worksheets.Item(1)
                ' These row-3 header texts from columns 8 to 10 are passed as the name argument of
                ' kieugiuong for the matching item columns of every row.
                Dim string_name() As String = {xlSheet.Cells(3, 8).Text, xlSheet.Cells(3, 9).Text, xlSheet.Cells(3, 10).Text}


                ' The loop stops at the first blank customer cell in column 1, so any rows after a
                ' gap are never read.
                Dim row_i As Integer = 4
                Dim isok As Boolean = True
                Dim ms As String = ""
                While xlSheet.Cells(row_i, 1).Text <> ""
                    ' CDate on cell text throws when the text is not a date, which jumps to the
                    ' Catch below before anything is inserted.
                    Dim bd As Date = CDate(xlSheet.Cells(row_i, 6).Text)
                    Dim kt As Date = CDate(xlSheet.Cells(row_i, 7).Text)



                    ' Both dates are moved to noon, e.g. 08:30 on a day becomes 12:00 that day;
                    ' the second pass does the same, so the times checked here equal the times
                    ' later stored.
                    bd = bd.Date + New TimeSpan(12, 0, 0)
                    kt = kt.Date + New TimeSpan(12, 0, 0)


                    Dim row_Datphong As Object = xlSheet.Cells(row_i, 14).Text


                    ' An end date at or before frmMAIN.ngaygio leaves the whole Try block, so no
                    ' row is imported, but the Excel cleanup after End Try still runs.
                    If kt <= frmMAIN.ngaygio Then
                        MsgBox("Thời gian khách đặt ở quá khứ. Vui lòng nhập lại")
                        Exit Try
                    End If

                    If row_Datphong.ToString.Trim <> "" Then
                        ' Splitting on both CR and LF with RemoveEmptyEntries turns a multi-line
                        ' cell into one room code per line, with no empty pieces from CRLF pairs.
                        Dim data_Datphong() As String = row_Datphong.ToString.Trim.Split(System.Environment.NewLine.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                        If data_Datphong.Length > 0 Then
                            For i = 0 To data_Datphong.Length - 1
                                ' Because of ElseIf, a code that fails phong.kiemtra is reported
                                ' only once and is not checked for a schedule clash.
                                If phong.kiemtra(data_Datphong(i)) = False Then
                                    isok = False
                                    ms &= "Không tồn tại phòng mã " & data_Datphong(i) & vbNewLine
                                ElseIf btnadd_check(data_Datphong(i), bd, kt) = False Then
                                    isok = False
                                    ms &= "Phòng mã " & data_Datphong(i) & " bị trùng lịch đặt " & vbNewLine
                                End If
                            Next
                        End If
                    End If

                    row_i += 1
                End While

                ' Errors from all rows are shown together; answering No cancels the import, while
                ' Yes goes on, and the second pass then skips the failing rooms.
                If isok = False Then
                    If MsgBox(dich(ms & vbNewLine), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Bạn muốn bỏ qua lỗi và tiếp tục không")) = vbNo Then
                        Exit Try
                    End If

                End If

                ' Second pass over the same rows; rentals inserted for earlier rows are now in the
                ' database, so a later row clashing with an earlier row of the same sheet is
                ' caught only here.
                row_i = 4
                While xlSheet.Cells(row_i, 1).Text <> ""

                    Dim khachhang = xlSheet.Cells(row_i, 1).Text
                    Dim nguoilon As Integer = strtoint(xlSheet.Cells(row_i, 2).Text)
                    Dim treem As Integer = strtoint(xlSheet.Cells(row_i, 3).Text)
                    Dim congty As Object = xlSheet.Cells(row_i, 4).Text
                    Dim manhanvien As Object = xlSheet.Cells(row_i, 5).Text
                    Dim dt1 As Date = CDate(xlSheet.Cells(row_i, 6).Text)
                    Dim dt2 As Date = CDate(xlSheet.Cells(row_i, 7).Text)

                    dt1 = dt1.Date + New TimeSpan(12, 0, 0)
                    dt2 = dt2.Date + New TimeSpan(12, 0, 0)


                    Dim row_motorsieure As Object = xlSheet.Cells(row_i, 8).Text
                    Dim row_totaixe As Object = xlSheet.Cells(row_i, 9).Text
                    Dim row_vanchuyenhang As Object = xlSheet.Cells(row_i, 10).Text
                    Dim lichphong As Integer = strtoint(xlSheet.Cells(row_i, 11).Text.ToString)

                    Dim row_giuong As Object = xlSheet.Cells(row_i, 12).Text
                    Dim row_servicedv As Object = xlSheet.Cells(row_i, 13).Text
                    Dim row_Datphong As Object = xlSheet.Cells(row_i, 14).Text


                    ''
                    ''
                    '' lưu khách
                    Dim makhach As Integer = -1
                    ' A company cell such as "Name - 12" splits into "Name " and " 12"; when
                    ' khach.kiemtra accepts "12", that value becomes makhach, otherwise a new
                    ' khach is inserted from both parts, and any pieces after a second hyphen are
                    ' ignored.
                    Dim mang_khach() As String = congty.ToString.Split("-")
                    If mang_khach.Length > 1 Then
                        If khach.kiemtra(mang_khach(1).Trim) Then makhach = mang_khach(1).Trim
                        If makhach = -1 Then '' 1-1 tao khách
                            Dim ktmp As New khach(mang_khach(0).Trim, "", mang_khach(1).Trim, "", "")
                            ktmp.Insert()
                            makhach = ktmp.makhach
                        End If
                    Else
                        ' Without a hyphen, a new khach built from the whole cell text is inserted
                        ' for every such row, even if an earlier row had the same text.
                        If makhach = -1 Then '' tên rồng
                            Dim ktmp As New khach(congty, "", "", "", "")
                            ktmp.Insert()
                            makhach = ktmp.makhach
                        End If
                    End If

                    ''
                    ''
                    '' lưu Datphong
                    Dim datphongtmp As New datphong(datphong.taoma, makhach, frmMAIN.ngaygio, row_servicedv, "", dt1, dt2, "", "", "", khachhang, manhanvien, nguoilon, treem, 0, lichphong)
                    ' The booking must be inserted first, because every detail line below is
                    ' linked through datphongtmp.madatphong.
                    datphongtmp.Insert()
                    ''
                    ''
                    ''

                    ''
                    ''
                    '' cho thue giuong
                    If row_motorsieure.ToString.Trim <> "" Then
                        ' Each line must look like "X:2", giving tach = {"X", "2"}, with the text
                        ' as the last argument and the converted count as the second; lines with
                        ' no colon or more than one are silently skipped.
                        Dim data_motorsieure() As String = row_motorsieure.ToString.Split(System.Environment.NewLine.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                        For i = 0 To data_motorsieure.Length - 1
                            Dim tach() As String = data_motorsieure(i).ToString.Split(":")
                            If tach.Length = 2 Then
                                Dim ctmp As New kieugiuong(datphongtmp.madatphong, strtoint(tach(1)), string_name(0), tach(0).ToString)
                                ctmp.Insert()
                            End If

                        Next
                    End If


                    ' Same line format as column 8, filed under the column 9 header.
                    If row_totaixe.ToString.Trim <> "" Then
                        Dim data_totaixe() As String = row_totaixe.ToString.Split(System.Environment.NewLine.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                        For i = 0 To data_totaixe.Length - 1
                            Dim tach() As String = data_totaixe(i).ToString.Split(":")
                            If tach.Length = 2 Then
                                Dim ctmp As New kieugiuong(datphongtmp.madatphong, strtoint(tach(1)), string_name(1), tach(0).ToString)
                                ctmp.Insert()
                            End If

                        Next
                    End If

                    ' Same line format, filed under the column 10 header.
                    If row_vanchuyenhang.ToString.Trim <> "" Then
                        Dim data_vanchuyenhang() As String = row_vanchuyenhang.ToString.Split(System.Environment.NewLine.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                        For i = 0 To data_vanchuyenhang.Length - 1
                            Dim tach() As String = data_vanchuyenhang(i).ToString.Split(":")
                            If tach.Length = 2 Then
                                Dim ctmp As New kieugiuong(datphongtmp.madatphong, strtoint(tach(1)), string_name(2), tach(0).ToString)
                                ctmp.Insert()
                            End If

                        Next
                    End If

                    ''
                    ''
                    '' cho thue service
                    If row_giuong.ToString.Trim <> "" Then
                        ' Column 12 lines have the form "Name (D):2": tach_ten becomes {"Name ",
                        ' "D)"}, the ")" is removed, and D is parsed as the service date; a time
                        ' such as 12:30 inside D adds a colon, so that line is skipped.
                        Dim data_Service() As String = row_giuong.ToString.Split(System.Environment.NewLine.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                        If data_Service.Length > 0 Then
                            For i = 0 To data_Service.Length - 1

                                Dim ctmp As String = data_Service(i)
                                Dim tach() As String = ctmp.Split(":")
                                If tach.Length = 2 Then
                                    Dim tach_ten() As String = tach(0).Trim.Split("(")
                                    If tach_ten.Length = 2 Then
                                        tach_ten(1) = tach_ten(1).Trim.Replace(")", "")
                                        ' An unparsable D throws and ends the import through the
                                        ' Catch; earlier rows and this row's records already
                                        ' inserted are not removed by this code.
                                        Dim ngaydv As Date = CDate(tach_ten(1))
                                        Dim ptmp As New dbservice(datphongtmp.madatphong, strtoint(tach(1)), tach_ten(0).Trim, ngaydv, "")
                                        ptmp.Insert()
                                    End If
                                End If
                            Next
                        End If
                    End If

                    ''
                    ''
                    '' cho thue phong
                    If row_Datphong.ToString.Trim <> "" Then
                        Dim data_Datphong() As String = row_Datphong.ToString.Trim.Split(System.Environment.NewLine.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                        If data_Datphong.Length > 0 Then
                            For i = 0 To data_Datphong.Length - 1
                                ' Rooms failing either check are skipped without a message here,
                                ' since the first pass already reported them or the clash comes
                                ' from an earlier row of the same sheet.
                                If phong.kiemtra(data_Datphong(i)) AndAlso btnadd_check(data_Datphong(i), dt1, dt2) Then
                                    ' The rental takes the room code, the booking's
                                    ' noon-normalized start and end, and the booking's madatphong.
                                    Dim ptmp As New thuephong(thuephong.taoma, "", "", 0, 0, strtoint(data_Datphong(i)), 0, 0, 0, 0, 0, 0, datphongtmp.batdau, datphongtmp.ketthuc, 0, 0, "", 0, 0, "", 0, 0, 0, datphongtmp.madatphong, frmMAIN.ngaygio, 0, 0, "")
                                    ptmp.Insert()
                                    ' Called once per inserted room, so the main form is updated
                                    ' for each booked room.
                                    frmMAIN.update_item_datphong(ptmp.maphong)
                                End If

                            Next
                        End If
                    End If

                    row_i += 1
                End While


                ' Reached only when both passes finish without an exception or an Exit Try.
                Cac_ham_dung_chung.thongbao("Nhập dữ liệu thành công")
            Catch ex As Exception
                MsgBox("Lỗi. Vui lòng nhập lại" & vbNewLine & ex.Message)
            End Try

            ' Cleanup runs after success, cancel and error alike; the workbook is closed only if
            ' Open succeeded.
            xlSheet = Nothing

            If xlWorkBook IsNot Nothing Then xlWorkBook.Close()
            xlWorkBook = Nothing

            xlApp.Quit()
            xlApp = Nothing
            ' The grid is reloaded even after a cancel or an error, so rows inserted before a
            ' failure show up.
            Call btnxem_Click(sender, e)
        End If
    End Sub


    Private Function btnadd_check(ByVal maphong As Integer, ByVal dt1 As Date, ByVal dt2 As Date) As Boolean
        Dim ok = True
        Dim ds1 = db.filltb("select thue_phong.hd_thue from thue_phong where  thue_phong.ma_phong = " & maphong & "  and thue_phong.du_kien_tra > @datetime1 and thue_phong.nhan_phong < @datetime2", dt1, dt2)
        If ds1.Rows.Count > 0 Then
            ok = False
        End If
        Return ok
    End Function

    Private Sub cbtheloaiphong_ValueMemberChanged(sender As Object, e As EventArgs) Handles cbtheloaiphong.ValueMemberChanged
        ' Changing the room category reloads the grid with the same handler the import uses.
        Call btnxem_Click(sender, e)
    End Sub

    Private Sub frmdatphong_grid_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close releases the form's controls once it is shut.
        Me.Dispose()
    End Sub

End Class
