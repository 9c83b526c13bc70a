' Rebuilds the booking timeline grid. Column 0 holds each row's info, and every further column is
' one slot of txttimespace hours starting at dtp1. Rows form up to three stacked blocks in a fixed
' order: one row per room (sophong rows) painted with its bookings, then one row per room type
' (soloaiphong rows) whose cell tags hold five semicolon-separated counters, then eight totals
' rows summed from the type rows. The counters sophong and soloaiphong are reset first and later
' serve as row offsets, so each block's indexes depend on the blocks added before it. Option
' Compare Text makes the file's string comparisons case-insensitive.
Option Compare Text
Partial Public Class frmdatphong_grid
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Redraws everything each call: all rows and every column except the first are discarded, so
    ''' nothing from a previous view survives.
    ''' </summary>
    Private Sub xem()
        dgv.RowTemplate.Height = txtheight.Value
        sophong = 0
        soloaiphong = 0
        If dgv.Columns.Count > 0 Then
            ' Counts down from the last column to 1 so each removal cannot shift a column still to
            ' be visited, and column 0 is kept.
            For i = dgv.ColumnCount - 1 To 1 Step -1
                dgv.Columns.RemoveAt(i)
            Next
        End If
        dgv.Rows.Clear()
        ' Hours in the span, counting dtp2's day as well: dates two days apart give (2+1)*24 = 72
        ' hours.
        Dim songaylamchan As Integer = ((dtp2.Value - dtp1.Value).TotalDays + 1) * 24
        Dim socot As Integer
        ' Ceiling division into slots: 72 hours in 5-hour slots leaves remainder 2, so 72\5+1 = 15
        ' columns, while 6-hour slots give exactly 12.
        If songaylamchan Mod txttimespace.Value <> 0 Then
            socot = songaylamchan \ txttimespace.Value + 1
        Else
            socot = songaylamchan \ txttimespace.Value
        End If
        ' Caps the grid at 100 slot columns and warns. End columns below are clamped to socot, so
        ' anything past the cap is cut off.
        If socot > 100 Then
            socot = 100
            thongbao("Vui lòng kiểm tra lại thông tin được nhập")
        End If
        'phần để tạo cột với nội dung nhất định
        For i As Integer = 0 To socot - 1
            'tạo 1 cột có tên và thêm vào
            Dim thoigian1 As Date = dtp1.Value + New TimeSpan(i * txttimespace.Value, 0, 0)
            Dim thoigian2 As Date = thoigian1 + New TimeSpan(txttimespace.Value, 0, 0)
            Dim thu As String = ""
            ' Weekday of the slot start becomes the short label in the header, so a Monday 06:00
            ' slot reads "06h T2" followed by day/month.
            Select Case thoigian1.DayOfWeek
                Case DayOfWeek.Monday
                    thu = "T2"
                Case DayOfWeek.Tuesday
                    thu = "T3"
                Case DayOfWeek.Wednesday
                    thu = "T4"
                Case DayOfWeek.Thursday
                    thu = "T5"
                Case DayOfWeek.Friday
                    thu = "T6"
                Case DayOfWeek.Saturday
                    thu = "T7"
                Case DayOfWeek.Sunday
                    thu = "CN"
            End Select
            Dim Col As New DataGridViewTextBoxColumn

            Col.HeaderText = thoigian1.ToString("HH") & "h " & thu & thoigian1.ToString(" dd/MM")
            Col.Width = txtwidth.Value
            ' Sorting is disabled because later code addresses rows purely by position.
            Col.SortMode = DataGridViewColumnSortMode.NotSortable
            dgv.Columns.Add(Col)
        Next
        If ckbviewphong.Checked Then
            Dim dt As DataTable
            ' Area index 0 applies no area filter. Both queries order rooms by code, so room rows
            ' keep a stable order.
            If cbbkhuvuc.SelectedIndex = 0 Then
                dt = phong.fillcomboboxtheloaiphong("where loai_phong.theloai = " & cbtheloaiphong.SelectedValue & " order by ma_phong asc ")
            Else
                dt = phong.fillcomboboxtheloaiphong("where makhuvuc = " & cbbkhuvuc.SelectedValue & " and loai_phong.theloai = " & cbtheloaiphong.SelectedValue & " order by ma_phong asc ")
            End If
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Rows were cleared above, so the i-th added row has index i and dgv.Rows(i)
                    ' lines up with dt row i.
                    dgv.Rows.Add({dt.Rows(i).Item(0).ToString})
                    dgv.Rows(i).HeaderCell.Value = dt.Rows(i).Item(phong._tenphong)
                    dgv.Rows(i).Cells(0).Style.BackColor = setcolor1(dt.Rows(i).Item(2))
                    dgv.Rows(i).Cells(0).ToolTipText = "P" & dt.Rows(i).Item(2)
                    ' The "P" prefix marks a room row's tag, as opposed to the "LP;" tags on type
                    ' rows.
                    dgv.Rows(i).Cells(0).Tag = "P" & dt.Rows(i).Item(2)
                Next
            End If
            ' sophong is both the number of room rows and the index where the room-type block
            ' begins.
            sophong = dt.Rows.Count
            Dim dtdatphong As DataTable = dsdatphong()
            Dim lp, x, keyx, thoigianketthuc As Integer
            Dim batdau, batdau0, ketthuc As Date

            If dtdatphong.Rows.Count > 0 Then
                For i As Integer = 0 To dtdatphong.Rows.Count - 1

                    ' lp is the grid row of the booking's room, found from column 9 of the booking
                    ' row.
                    lp = returnrow(dtdatphong.Rows(i).Item(9))
                    batdau = dtdatphong.Rows(i).Item(0)
                    ketthuc = dtdatphong.Rows(i).Item(1)
                    ' For status 1, an end already in the past is stretched to frmMAIN.ngaygio, so
                    ' a stay that has run over still fills up to the current time.
                    If dtdatphong.Rows(i).Item(4) = 1 Then
                        If ketthuc < frmMAIN.ngaygio Then
                            ketthuc = frmMAIN.ngaygio
                        End If

                    End If
                    ' First column covering the start, with +1 to skip column 0. For 6-hour slots
                    ' from 00:00, a start at 08:00 gives Floor(8/6)+1 = 2, the 06:00–12:00 column.
                    ' Starts before dtp1 are clamped to 1.
                    keyx = Math.Floor((batdau - dtp1.Value).TotalHours / txttimespace.Value) + 1
                    If keyx < 1 Then
                        keyx = 1
                    End If

                    ' Last column covering the end, rounded up by the remainder check, with one
                    ' minute taken off the end first. For 6-hour slots, an end at 14:00 gives
                    ' 13.98 hours, whole part 2 and a positive remainder, so column 3
                    ' (12:00–18:00).
                    thoigianketthuc = (ketthuc - dtp1.Value - New TimeSpan(0, 1, 0)).TotalHours \ txttimespace.Value
                    If ((ketthuc - dtp1.Value - New TimeSpan(0, 1, 0)).TotalHours - thoigianketthuc * txttimespace.Value) > 0 Then
                        thoigianketthuc = thoigianketthuc + 1
                    End If
                    ' Clamped to the last column. An end before dtp1 yields a value below keyx, so
                    ' the loop below does nothing.
                    If thoigianketthuc > socot Then
                        thoigianketthuc = socot
                    End If
                    ' Bookings of the same room that share a slot overwrite one another, and the
                    ' later row in dtdatphong wins.
                    For x = keyx To thoigianketthuc
                        ' batdau0 is the slot's own start, passed to replace together with the
                        ' booking times to fill in the text templates.
                        batdau0 = dtp1.Value + New TimeSpan((x - 1) * txttimespace.Value, 0, 0)
                        ' Status 0 uses the booking templates. A non-empty column 11 supplies the
                        ' back color; otherwise maunendp0 is used.
                        If dtdatphong.Rows(i).Item(4) = 0 Then
                            dgv.Rows(lp).Cells(x).Value = replace(txtdatphong, batdau, ketthuc, dtdatphong, i, batdau0)
                            If dtdatphong.Rows(i).Item(11).ToString <> "" Then
                                dgv.Rows(lp).Cells(x).Style.BackColor = setcolor(dtdatphong.Rows(i).Item(11).ToString)
                            Else
                                dgv.Rows(lp).Cells(x).Style.BackColor = setcolor(maunendp0)
                            End If

                            dgv.Rows(lp).Cells(x).Style.ForeColor = setcolor(mauchudp0)
                            dgv.Rows(lp).Cells(x).ToolTipText = replace(txtdatphongtooltip, batdau, ketthuc, dtdatphong, i, batdau0)
                            ' The tag keeps column 2 of the booking row for this cell.
                            dgv.Rows(lp).Cells(x).Tag = dtdatphong.Rows(i).Item(2).ToString
                        ElseIf dtdatphong.Rows(i).Item(4) = 1 Then
                            ' Status 1 with a nonzero column 2 uses the in-house templates. A zero
                            ' column 2 is drawn only when ckbviewphongle is checked, and then with
                            ' an empty tag.
                            If Not dtdatphong.Rows(i).Item(2).ToString = 0 Then
                                dgv.Rows(lp).Cells(x).Value = replace(txtphongdango, batdau, ketthuc, dtdatphong, i, batdau0)
                                dgv.Rows(lp).Cells(x).Tag = dtdatphong.Rows(i).Item(2).ToString
                                dgv.Rows(lp).Cells(x).Style.BackColor = setcolor(maunendp1)
                                dgv.Rows(lp).Cells(x).Style.ForeColor = setcolor(mauchudp1)
                                dgv.Rows(lp).Cells(x).ToolTipText = replace(txtphongdangotooltip, batdau, ketthuc, dtdatphong, i, batdau0)
                            Else
                                If ckbviewphongle.Checked Then
                                    dgv.Rows(lp).Cells(x).Tag = ""
                                    dgv.Rows(lp).Cells(x).Style.BackColor = setcolor(maunendp1)
                                    dgv.Rows(lp).Cells(x).Style.ForeColor = setcolor(mauchudp1)
                                    dgv.Rows(lp).Cells(x).Value = replace(txtphongleo, batdau, ketthuc, dtdatphong, i, batdau0)
                                    dgv.Rows(lp).Cells(x).ToolTipText = replace(txtphongleotooltip, batdau, ketthuc, dtdatphong, i, batdau0)
                                End If
                            End If
                        ElseIf ckbviewphongdatra.Checked Then
                            ' Any status other than 0 and 1 is drawn only when ckbviewphongdatra
                            ' is checked, using the dp2 colors. As above, a zero column 2 needs
                            ' ckbviewphongle as well.
                            If Not dtdatphong.Rows(i).Item(2).ToString = 0 Then
                                dgv.Rows(lp).Cells(x).Value = replace(txtphongdatra, batdau, ketthuc, dtdatphong, i, batdau0)
                                dgv.Rows(lp).Cells(x).Style.BackColor = setcolor(maunendp2)
                                dgv.Rows(lp).Cells(x).Style.ForeColor = setcolor(mauchudp2)

                                dgv.Rows(lp).Cells(x).ToolTipText = replace(txtphongdatratooltip, batdau, ketthuc, dtdatphong, i, batdau0)


                            Else
                                If ckbviewphongle.Checked Then
                                    dgv.Rows(lp).Cells(x).Tag = ""
                                    dgv.Rows(lp).Cells(x).Style.BackColor = setcolor(maunendp2)
                                    dgv.Rows(lp).Cells(x).Style.ForeColor = setcolor(mauchudp2)
                                    dgv.Rows(lp).Cells(x).Value = replace(txtphongledatra, batdau, ketthuc, dtdatphong, i, batdau0)
                                    dgv.Rows(lp).Cells(x).ToolTipText = replace(txtphongledatratooltip, batdau, ketthuc, dtdatphong, i, batdau0)
                                End If
                            End If
                        End If

                    Next

                Next
            End If
        End If

        ' The room-type block is built whenever the totals view is on too, because the totals are
        ' summed from the type rows. With only totals on, those rows are added but hidden.
        If ckbviewloaiphong.Checked Or ckbviewtong.Checked Then
            Dim dt As DataTable
            ' One row per room type in the selected category, with its room count. That count
            ' becomes field 0 of every cell counter.
            dt = filltb("select phong.ma_loai_phong, ten_loai_phong, count(*) from loai_phong inner join phong on loai_phong.ma_loai_phong = phong.ma_loai_phong where theloai = " & cbtheloaiphong.SelectedValue & " group by phong.ma_loai_phong, ten_loai_phong ")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    dgv.Rows.Add({dt.Rows(i).Item(1).ToString})
                    ' Indexes are offset by sophong to land after the room block, and sophong is 0
                    ' when the room view is off. The height is raised to fit the eight-line
                    ' summary text written later.
                    If dgv.Rows(i + sophong).Height < (dgv.DefaultCellStyle.Font.Size * 20) Then
                        dgv.Rows(i + sophong).Height = dgv.DefaultCellStyle.Font.Size * 20
                    End If
                    dgv.Rows(i + sophong).HeaderCell.Value = dt.Rows(i).Item(1).ToString
                    dgv.Rows(i + sophong).Cells(0).Style.BackColor = Color.White
                    dgv.Rows(i + sophong).Cells(0).ToolTipText = "LP;" & dt.Rows(i).Item(0) & ";" & dt.Rows(i).Item(2).ToString
                    ' In the tag "LP;type;count", index 2 is read back below to seed every slot
                    ' cell.
                    dgv.Rows(i + sophong).Cells(0).Tag = "LP;" & dt.Rows(i).Item(0) & ";" & dt.Rows(i).Item(2).ToString
                    If Not ckbviewloaiphong.Checked Then
                        dgv.Rows(i + sophong).Visible = False
                    End If
                Next
            End If
            soloaiphong = dt.Rows.Count
            For i = sophong To dgv.Rows.Count - 1
                ' Every slot cell of a type row starts as "count;0;0;0;0", where field 0 is the
                ' room count and fields 1–4 are filled from the two queries below.
                Dim av As String() = dgv.Rows(i).Cells(0).Tag.ToString.Split(";")
                For j = 1 To dgv.Columns.Count - 1
                    dgv.Rows(i).Cells(j).Style.BackColor = Color.White
                    dgv.Rows(i).Cells(j).Tag = av(2) & ";0;0;0;0"
                Next
            Next
            Dim tbsoluongconlaitheongay As DataTable
            ' Room-type reservations that overlap the view, meaning they start before dtp2 and end
            ' after dtp1.
            tbsoluongconlaitheongay = filltb("select soluong , batdau, ketthuc, ma_loai_phong from datloaiphong inner join loai_phong on datloaiphong.maloaiphong = loai_phong.ma_loai_phong where theloai = " & cbtheloaiphong.SelectedValue & " and batdau < @datetime1 and ketthuc > @datetime2", dtp2.Value, dtp1.Value)
            If tbsoluongconlaitheongay.Rows.Count > 0 Then
                Dim lp, row1, row2 As Integer
                Dim start As Date
                Dim batdau As Date
                Dim soluong As Object
                For i As Integer = 0 To tbsoluongconlaitheongay.Rows.Count - 1
                    ' returnrowlp is given the type id and sophong to locate the type's row below
                    ' the room block.
                    lp = returnrowlp(tbsoluongconlaitheongay.Rows(i).Item(3), sophong)
                    start = tbsoluongconlaitheongay.Rows(i).Item(1)
                    batdau = tbsoluongconlaitheongay.Rows(i).Item(2)
                    soluong = tbsoluongconlaitheongay.Rows(i).Item(0)
                    ' Start and end columns use the same slot mapping as the room bookings,
                    ' clamped to 1 and to socot.
                    row1 = Math.Floor((start - dtp1.Value).TotalHours / txttimespace.Value) + 1
                    If row1 < 1 Then
                        row1 = 1
                    End If
                    row2 = (batdau - dtp1.Value).TotalHours \ txttimespace.Value
                    If ((batdau - dtp1.Value).TotalHours - row2 * txttimespace.Value) > 0 Then
                        row2 = row2 + 1
                    End If
                    If row2 > socot Then
                        row2 = socot
                    End If
                    For y = row1 To row2
                        ' Each covered slot's counter string goes to setchuoi with field position
                        ' 1 and the reserved quantity.
                        dgv.Rows(lp).Cells(y).Tag = setchuoi(1, soluong, dgv.Rows(lp).Cells(y).Tag)
                    Next
                Next
            End If


            ' Rentals overlapping the view are selected, plus kq = 1 rentals that began before
            ' dtp2 while the current time is after dtp1, so a stay that has run over is still
            ' counted.
            Dim sqlthuephong As String = "select kq , nhan_phong, du_kien_tra, ma_loai_phong from thue_phong inner join phong on thue_phong.ma_phong = phong.ma_phong where tl = " & cbtheloaiphong.SelectedValue & " and ( ( nhan_phong < @datetime1 and du_kien_tra > @datetime2 ) or ( kq = 1 and nhan_phong < @datetime1 and @datetime3 > @datetime2) )"
            tbsoluongconlaitheongay = filltb(sqlthuephong, {dtp2.Value, dtp1.Value, frmMAIN.ngaygio})
            If tbsoluongconlaitheongay.Rows.Count > 0 Then
                Dim lp, row1, row2 As Integer
                Dim start, batdau As Date
                Dim soluong As Object
                For i As Integer = 0 To tbsoluongconlaitheongay.Rows.Count - 1
                    lp = returnrowlp(tbsoluongconlaitheongay.Rows(i).Item(3), sophong)
                    start = tbsoluongconlaitheongay.Rows(i).Item(1)
                    batdau = tbsoluongconlaitheongay.Rows(i).Item(2)

                    soluong = tbsoluongconlaitheongay.Rows(i).Item(0)
                    ' kq = 1 stretches a past end to the current time, matching the status-1
                    ' handling on the room rows.
                    If soluong = 1 Then
                        If batdau < frmMAIN.ngaygio Then
                            batdau = frmMAIN.ngaygio
                        End If
                    End If
                    row1 = Math.Floor((start - dtp1.Value).TotalHours / txttimespace.Value) + 1
                    If row1 < 1 Then
                        row1 = 1
                    End If
                    row2 = (batdau - dtp1.Value).TotalHours \ txttimespace.Value
                    If ((batdau - dtp1.Value).TotalHours - row2 * txttimespace.Value) > 0 Then
                        row2 = row2 + 1
                    End If
                    If row2 > socot Then
                        row2 = socot
                    End If
                    For y = row1 To row2
                        ' Each rental counts 1 in field kq + 2: kq 0 lands in field 2, kq 1 in
                        ' field 3 and kq 2 in field 4, matching the labels shown below.
                        dgv.Rows(lp).Cells(y).Tag = setchuoi(soluong + 2, 1, dgv.Rows(lp).Cells(y).Tag)
                    Next
                Next
            End If
            ' hiển thị theo
            For i = sophong To dgv.Rows.Count - 1
                For j = 1 To dgv.Columns.Count - 1
                    Dim av As String() = dgv.Rows(i).Cells(j).Tag.ToString.Split(";")
                    ' Booked is field 1 + field 2, free is the total minus booked minus fields 3
                    ' and 4, and the percentage is the non-free share. For example, a total of 10
                    ' with fields 1–4 at 2, 1, 3, 0 gives booked 3, free 4 and 60%.
                    Dim soconlai As Integer = strtoint(av(1)) + strtoint(av(2))
                    Dim soconlaithucte As Integer = av(0) - soconlai - av(3) - av(4)
                    Dim hieusuat As Integer = (soconlai + av(3) + av(4)) / av(0) * 100
                    ' Each type cell shows all eight figures as separate lines, with each label
                    ' passed through dich.
                    dgv.Rows(i).Cells(j).Value = dich("Tổng số phòng") & " : " & av(0) & vbNewLine _
                        & dich("Phòng trống") & " : " & soconlaithucte & vbNewLine _
                        & dich("Đã đặt phòng") & " : " & soconlai & vbNewLine _
                        & dich("Đã xếp phòng") & " : " & av(2) & vbNewLine _
                        & dich("Chưa xếp phòng") & " : " & av(1) & vbNewLine _
                        & dich("Khách đang ở") & " : " & av(3) & vbNewLine _
                        & dich("Đã trả phòng") & " : " & av(4) & vbNewLine _
                        & dich("Hiệu suất") & " : " & hieusuat & "%" & vbNewLine
                Next
            Next
            'dòng tổng số phòng

            If ckbviewtong.Checked Then
                ' Eight totals rows are appended in a fixed order. The loop below writes them at
                ' offsets 0–7 from sophong + soloaiphong, so the two orders must match.
                dgv.Rows.Add({dich("Tổng số phòng")})
                dgv.AutoResizeRow(dgv.Rows.Count - 1)
                dgv.Rows(dgv.Rows.Count - 1).HeaderCell.Value = dgv.Rows(dgv.Rows.Count - 1).Cells(0).Value
                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                dgv.Rows.Add({dich("Phòng trống")})
                dgv.AutoResizeRow(dgv.Rows.Count - 1)
                dgv.Rows(dgv.Rows.Count - 1).HeaderCell.Value = dgv.Rows(dgv.Rows.Count - 1).Cells(0).Value

                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                dgv.Rows.Add({dich("Phòng đã đặt ")})
                dgv.AutoResizeRow(dgv.Rows.Count - 1)
                dgv.Rows(dgv.Rows.Count - 1).HeaderCell.Value = dgv.Rows(dgv.Rows.Count - 1).Cells(0).Value

                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                dgv.Rows.Add({dich("Phòng đã xếp")})
                dgv.AutoResizeRow(dgv.Rows.Count - 1)
                dgv.Rows(dgv.Rows.Count - 1).HeaderCell.Value = dgv.Rows(dgv.Rows.Count - 1).Cells(0).Value

                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                dgv.Rows.Add({dich("Phòng chưa xếp")})
                dgv.AutoResizeRow(dgv.Rows.Count - 1)

                dgv.Rows(dgv.Rows.Count - 1).HeaderCell.Value = dgv.Rows(dgv.Rows.Count - 1).Cells(0).Value
                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                dgv.Rows.Add({dich("Phòng có khách")})
                dgv.AutoResizeRow(dgv.Rows.Count - 1)
                dgv.Rows(dgv.Rows.Count - 1).HeaderCell.Value = dgv.Rows(dgv.Rows.Count - 1).Cells(0).Value
                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                dgv.Rows.Add({dich("Phòng đã trả")})
                dgv.AutoResizeRow(dgv.Rows.Count - 1)
                dgv.Rows(dgv.Rows.Count - 1).HeaderCell.Value = dgv.Rows(dgv.Rows.Count - 1).Cells(0).Value
                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                dgv.Rows.Add({dich("Hiệu suất")})
                dgv.AutoResizeRow(dgv.Rows.Count - 1)
                dgv.Rows(dgv.Rows.Count - 1).HeaderCell.Value = dgv.Rows(dgv.Rows.Count - 1).Cells(0).Value
                dgv.Rows(dgv.Rows.Count - 1).Cells(0).Style.BackColor = Color.White
                For j = 1 To dgv.Columns.Count - 1
                    Dim tong As String = "0;0;0;0;0"

                    ' congchuoi folds the counter strings of every type row in this column,
                    ' starting from five zeros. Hidden type rows count as well.
                    For i = sophong To sophong + soloaiphong - 1
                        tong = congchuoi(tong, dgv.Rows(i).Cells(j).Tag.ToString)
                    Next
                    Dim av As String() = tong.Split(";")
                    Dim soconlai As Integer = strtoint(av(1)) + strtoint(av(2))
                    Dim soconlaithucte As Integer = av(0) - soconlai - av(3) - av(4)
                    Dim hieusuat As Integer
                    ' With no rooms at all, the percentage is set to 0 instead of dividing by
                    ' zero.
                    If Not strtoint(av(0)) = 0 Then
                        hieusuat = (soconlai + av(3) + av(4)) / av(0) * 100
                    Else
                        hieusuat = 0
                    End If
                    ' Offsets follow the order the rows were added: total, free, booked, assigned
                    ' (field 2), unassigned (field 1), in-house, checked out and percentage.
                    dgv.Rows(sophong + soloaiphong).Cells(j).Value = av(0).ToString
                    dgv.Rows(sophong + soloaiphong + 1).Cells(j).Value = soconlaithucte
                    dgv.Rows(sophong + soloaiphong + 2).Cells(j).Value = soconlai
                    dgv.Rows(sophong + soloaiphong + 3).Cells(j).Value = av(2)
                    dgv.Rows(sophong + soloaiphong + 4).Cells(j).Value = av(1)
                    dgv.Rows(sophong + soloaiphong + 5).Cells(j).Value = av(3)
                    dgv.Rows(sophong + soloaiphong + 6).Cells(j).Value = av(4)
                    dgv.Rows(sophong + soloaiphong + 7).Cells(j).Value = hieusuat & "%"
                    dgv.Rows(sophong + soloaiphong).Cells(j).Style.BackColor = Color.White
                    dgv.Rows(sophong + soloaiphong + 1).Cells(j).Style.BackColor = Color.White
                    dgv.Rows(sophong + soloaiphong + 2).Cells(j).Style.BackColor = Color.White
                    dgv.Rows(sophong + soloaiphong + 3).Cells(j).Style.BackColor = Color.White
                    dgv.Rows(sophong + soloaiphong + 4).Cells(j).Style.BackColor = Color.White
                    dgv.Rows(sophong + soloaiphong + 5).Cells(j).Style.BackColor = Color.White
                    dgv.Rows(sophong + soloaiphong + 6).Cells(j).Style.BackColor = Color.White
                    dgv.Rows(sophong + soloaiphong + 7).Cells(j).Style.BackColor = Color.White

                Next
            End If


        End If
    End Sub

End Class
