' Shows one of five guest and room reports in the dgv grid, chosen by cbbloaibaocao, for dates
' held in dtp1 and dtp2; the time presets in cbbchonthoigian fill those pickers. btnxem_Click is
' the one builder: the load handler, both selectors and dtp1 all call it, and the Excel export and
' search read whatever grid it last produced. The XML export runs its own query and ignores the
' grid. Option Compare Text makes the file's string comparisons case-insensitive, so a value of
' "nam" also equals "Nam".
Option Compare Text
Imports DevComponents.DotNetBar

Public Class frmbaocaokhachhang

    ''' <summary>
    ''' Order matters here: dtp1 is set first, then the report type, then the time preset; the
    ''' preset handler is called directly and btnxem_Click runs once more at the end. Each
    ''' SelectedIndex or dtp1.Value assignment also fires its own change handler, so the grid is
    ''' rebuilt several times during load.
    ''' </summary>
    Private Sub frmTamTru_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The XML export button stays hidden unless license.lic.idonline holds exactly this value,
        ' and xuatxml_Click checks the same value again.
        If license.lic.idonline = 948 Then xuatxml.Visible = True
        Me.Bounds = Screen.PrimaryScreen.Bounds
        dtp1.Value = frmMAIN.ngaygio
        cbbloaibaocao.SelectedIndex = 0

        ' chonthoigian_index holds the preset saved by the last cbbchonthoigian change, so the
        ' form reopens with that preset selected.
        cbbchonthoigian.SelectedIndex = chonthoigian_index
        cbbchonthoigian_SelectedIndexChanged_1(sender, e)

        btnxem_Click(sender, e)
    End Sub

    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        ' The export is built from the grid's current contents, not from a fresh query, so it
        ' matches what btnxem_Click last displayed.
        Dim tb = Cac_ham_dung_chung.dgvtodatatable(dgv)
        Select Case cbbloaibaocao.SelectedIndex
            Case 0
                ' Each case sends a header made of the report title, dtp1's date as dd/MM/yyyy and
                ' the setting name, address and phone values. Report types 0 and 1 share the same
                ' title.
                exportxls.export("baocaotamtru.xls", tb, New String() {"Báo cáo tạm trú",
                                                                      "Ngày " & dtp1.Value.ToString("dd/MM/yyyy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {}, True, True, "")
            Case 1
                exportxls.export("danhsachkhachtheongay.xls", tb, New String() {"Báo cáo tạm trú",
                                                                      "Ngày " & dtp1.Value.ToString("dd/MM/yyyy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {}, True, True, "")
            Case 2
                exportxls.export("danhsachkhachansang.xlsx", tb, New String() {"Danh sách khách ăn sáng",
                                                                      "Ngày " & dtp1.Value.ToString("dd/MM/yyyy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {6, 7, 8, 9}, True, True, "")
            Case 3
                exportxls.export("bcchitietphongbantrongngay.xlsx", tb, New String() {"Báo cáo chi tiết phong bán trong ngày",
                                                                      "Ngày " & dtp1.Value.ToString("dd/MM/yyyy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {6, 7, 8, 9, 11}, True, True, "")
            Case 4
                exportxls.export("sodophong.xlsx", tb, New String() {"Sơ đồ phòng",
                                                                      "Ngày " & dtp1.Value.ToString("dd/MM/yyyy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {6, 7, 8, 9, 11}, True, True, "")
        End Select
    End Sub
    ''' <summary>
    ''' Escape closes the form from both KeyDown and KeyUp.
    ''' </summary>
    Private Sub frmbaocaotamtru_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.Escape Then
            Me.Close() : Exit Sub
        End If
    End Sub

    Private Sub frmbaocaotamtru_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyValue = Keys.Escape Then
            Me.Close() : Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Builds the grid for the selected report. Types 0 and 1 fill dt and then go through the
    ''' custom-column step below. Type 2 binds its query straight to dgv, so dt stays empty for it.
    ''' Types 3 and 4 compute a per-row price before binding.
    ''' </summary>
    Private Sub btnxem_Click(sender As Object, e As EventArgs) Handles btnxem.Click
        Dim times, i As Integer
        Dim tmp1 As String

        Dim dt As New DataTable
        Select Case cbbloaibaocao.SelectedIndex
            Case 0
                ' The two queries differ only in the alias of ten_phong: "Tên bàn" when
                ' license.quanlychinh is 4, otherwise "Tên phòng". Both return custom as the last
                ' column, which the block after the Select depends on.
                If license.quanlychinh = 4 Then
                    dt = db.filltb("select   khach.makhach as [Mã khách], cmnd_passport as [Số giấy tờ], " & _
                                        "hoten as [Họ tên], nghenghiep as [Nghề nghiệp], diachi as [Địa chỉ], ngaycap as [Ngày cấp], ngaysinh as [Ngày sinh], email as [Hòm thư], " & _
                                        "dienthoai as [Điện thoại], gioitinh as [Giới tính], quoctich as [Quốc tịch], khach.ghichu as [Ghi chú], sovisa as [Số visa], thoihanvisa as [Thời hạn], " & _
                                        "nguoitiepnhan as [Người tiếp nhận],ten_phong as [Tên bàn], thue_phong.nhan_phong as [Tạm trú từ], thue_phong.du_kien_tra as [Tạm trú đến], custom " & _
                                        " from ((Khach inner join nhom_khach on nhom_khach.makh = khach.makhach) inner join thue_phong on thue_phong.hd_thue = nhom_khach.ma_thue_phong ) inner join phong on thue_phong.hd_thue = phong.ma_hd " & _
                                        " where trang_thai = 1 or trang_thai = 4")
                Else
                    dt = db.filltb("select   khach.makhach as [Mã khách], cmnd_passport as [Số giấy tờ], " & _
                                                                "hoten as [Họ tên], nghenghiep as [Nghề nghiệp], diachi as [Địa chỉ], ngaycap as [Ngày cấp], ngaysinh as [Ngày sinh], email as [Hòm thư], " & _
                                                                "dienthoai as [Điện thoại], gioitinh as [Giới tính], quoctich as [Quốc tịch], " & _
                                                                " khach.ghichu as [Ghi chú], sovisa as [Số visa], thoihanvisa as [Thời hạn], nguoitiepnhan as [Người tiếp nhận],ten_phong as [Tên phòng], thue_phong.nhan_phong as [Tạm trú từ], thue_phong.du_kien_tra as [Tạm trú đến], custom " & _
                                                                " from ((Khach inner join nhom_khach on nhom_khach.makh = khach.makhach) inner join thue_phong on thue_phong.hd_thue = nhom_khach.ma_thue_phong ) inner join phong on thue_phong.hd_thue = phong.ma_hd " & _
                                                                " where trang_thai = 1 or trang_thai = 4")
                End If


            Case 1
                If license.quanlychinh = 4 Then
                    ' The values are listed in the order @datetime1 = dtp2's date, @datetime2 =
                    ' dtp1's date. SQL binds AND before OR, so a row passes when it has kq = 1, or
                    ' when it has kq = 2 and du_kien_tra on or after dtp1's date; either way
                    ' nhan_phong must be before dtp2's date.
                    dt = db.filltb("select   khach.makhach as [Mã khách], cmnd_passport as [Số giấy tờ], " & _
                                                                      "hoten as [Họ tên], nghenghiep as [Nghề nghiệp], diachi as [Địa chỉ], ngaycap as [Ngày cấp], ngaysinh as [Ngày sinh], email as [Hòm thư], " & _
                                                                      "dienthoai as [Điện thoại], gioitinh as [Giới tính], quoctich as [Quốc tịch],  " & _
                                                                      "khach.ghichu as [Ghi chú], sovisa as [Số visa], thoihanvisa as [Thời hạn], nguoitiepnhan as [Người tiếp nhận],ten_phong as [Tên bàn], thue_phong.nhan_phong as [Tạm trú từ], thue_phong.du_kien_tra as [Tạm trú đến], custom " & _
                                                                      " from ((Khach inner join nhom_khach on nhom_khach.makh = khach.makhach)  inner join thue_phong on thue_phong.hd_thue = nhom_khach.ma_thue_phong ) inner join phong on thue_phong.hd_thue = phong.ma_hd  " & _
                                                                      " where nhan_phong < @datetime1 and ( du_kien_tra >= @datetime2 and kq = 2 or kq = 1 )", dtp2.Value.Date, dtp1.Value.Date)
                Else
                    dt = db.filltb("select   khach.makhach as [Mã khách], cmnd_passport as [Số giấy tờ], " & _
                                                                      "hoten as [Họ tên], nghenghiep as [Nghề nghiệp], diachi as [Địa chỉ], ngaycap as [Ngày cấp], ngaysinh as [Ngày sinh], email as [Hòm thư], " & _
                                                                      "dienthoai as [Điện thoại], gioitinh as [Giới tính], quoctich as [Quốc tịch],  " & _
                                                                      "khach.ghichu as [Ghi chú], sovisa as [Số visa], thoihanvisa as [Thời hạn], nguoitiepnhan as [Người tiếp nhận],ten_phong as [Tên phòng], thue_phong.nhan_phong as [Tạm trú từ], thue_phong.du_kien_tra as [Tạm trú đến], custom " & _
                                                                      " from ((Khach inner join nhom_khach on nhom_khach.makh = khach.makhach)  inner join thue_phong on thue_phong.hd_thue = nhom_khach.ma_thue_phong ) inner join phong on thue_phong.hd_thue = phong.ma_hd   " & _
                                                                      " where nhan_phong < @datetime1 and ( du_kien_tra >= @datetime2  and kq = 2 or kq = 1 )", dtp2.Value.Date, dtp1.Value.Date)
                End If


            Case 2
                ' The window is dtp1 plus 6 and 8 hours; with dtp1 at midnight that is 06:00 and
                ' 08:00 of that day. A kq = 2 row needs nhan_phong before 06:00 and du_kien_tra
                ' after 08:00. A kq = 1 row needs nhan_phong before 08:00, and 06:00 must already
                ' be earlier than frmMAIN.ngaygio.
                dgv.DataSource = db.filltb("select phong.ma_phong as [Mã Phòng],ten_phong as [Tên Phòng], khach.hoten as [Tên khách], khach.nghenghiep as [CTy], nhan_phong as [Ngày đến], du_kien_tra as [Ngày đi], " & _
                                    "nguoilon as [Người Lớn], treem as [Trẻ em], ansang as [Ăn sáng], ghi_chu as [Ghi chú] from ( thue_phong left join khach on thue_phong.makhach = khach.makhach ) " & _
                                    "left join phong on thue_phong.ma_phong = phong.ma_phong " & _
                                    "where ( nhan_phong < @datetime1 and du_kien_tra > @datetime2 and kq = 2 ) or ( nhan_phong < @datetime2 and kq = 1 and @datetime1 < @datetime3) order by phong.ma_phong asc", _
                                                                       {dtp1.Value + New TimeSpan(6, 0, 0), dtp1.Value + New TimeSpan(8, 0, 0), frmMAIN.ngaygio})
            Case 3
                ' Past days use stored figures only when kiemtoandem is True. The figures are the
                ' sum of chitietthuephong.thanhtien per mathuephong with date1 in the day [dtp1
                ' date, next day), so that total becomes Giá phòng. Today, future days, or
                ' kiemtoandem being False fall back to computing the price from the price strings.
                If dtp1.Value.Date < frmMAIN.ngaygio.Date And kiemtoandem = True Then
                    dt = db.filltb("select  phong.ma_phong as [Mã Phòng],ten_phong as [Tên Phòng], khach.hoten as [Tên khách], khach.nghenghiep as [CTy], nhan_phong as [Ngày đến], du_kien_tra as [Ngày đi], " & _
                                    "nguoilon as [Người Lớn], treem as [Trẻ em], ansang as [Ăn sáng], ghi_chu as [Ghi chú], A.tienphong as [Giá phòng] " & _
                                    "from ((( select mathuephong, sum(thanhtien) as tienphong from chitietthuephong where date1 >=  @datetime1 and date1 < @datetime2 group by mathuephong ) as A " & _
                                    "left join thue_phong on A.mathuephong = thue_phong.hd_thue ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach on thue_phong.makhach = khach.makhach ", dtp1.Value.Date, dtp1.Value.Date + New TimeSpan(1, 0, 0, 0))
                Else
                    ' The window is dtp1 plus 1 day 6 hours and dtp1 plus 18 hours; for a midnight
                    ' dtp1 that is 06:00 next day and 18:00 the same day. The query keeps kq = 2
                    ' stays spanning that window, and kq = 1 stays whose 18:00 point is already
                    ' before frmMAIN.ngaygio.
                    dt = db.filltb("select phong.ma_phong as [Mã Phòng],ten_phong as [Tên Phòng], khach.hoten as [Tên khách], khach.nghenghiep as [CTy], nhan_phong as [Ngày đến], du_kien_tra as [Ngày đi], " & _
                                   "nguoilon as [Người Lớn], treem as [Trẻ em], ansang as [Ăn sáng], ghi_chu as [Ghi chú], thue_phong.chuoigia, loai_phong.chuoi_gia from (( thue_phong left join khach on thue_phong.makhach = khach.makhach ) " & _
                                   "left join phong on thue_phong.ma_phong = phong.ma_phong ) left join loai_phong on loai_phong.ma_loai_phong = phong.ma_loai_phong " & _
                                   "where ( nhan_phong < @datetime1 and du_kien_tra > @datetime2 and kq = 2 ) or ( nhan_phong < @datetime1 and @datetime2 < @datetime3 and kq = 1  ) " & _
                                   " order by phong.ma_phong asc", _
                                                                       {dtp1.Value + New TimeSpan(1, 6, 0, 0), dtp1.Value + New TimeSpan(18, 0, 0), frmMAIN.ngaygio})

                    ' The new Int32 column lands at position 12, after the two price-string
                    ' columns at 10 (thue_phong.chuoigia) and 11 (loai_phong.chuoi_gia).
                    dt.Columns.Add("Giá phòng", GetType(System.Int32))
                    If dt.Rows.Count > 0 Then
                        For times = 0 To dt.Rows.Count - 1
                            tmp1 = dt.Rows(times).Item(10).ToString 'chuoi gia cua thue_phong
                            ' An empty price string on the rental falls back to the room type's
                            ' string, and whichever is used goes through returngiangay.
                            If tmp1 = "" Then tmp1 = dt.Rows(times).Item(11).ToString 'chuoi gia cua loai_phong
                            dt.Rows(times).Item(12) = Cac_ham_dung_chung.returngiangay(tmp1)
                        Next
                    End If
                    ' Column 11 is removed before column 10 because removing 10 first would shift
                    ' chuoi_gia to 10 and leave the wrong column dropped. Afterwards Giá phòng
                    ' sits at position 10.
                    dt.Columns.RemoveAt(11) : dt.Columns.RemoveAt(10)
                End If
                dgv.DataSource = dt
            Case 4
                ' Same query, window and price step as the live branch of report 3, but with no
                ' stored-figure path for past days.
                dt = db.filltb("select phong.ma_phong as [Mã Phòng],ten_phong as [Tên Phòng], khach.hoten as [Tên khách], khach.nghenghiep as [CTy], nhan_phong as [Ngày đến], du_kien_tra as [Ngày đi], " & _
                               "nguoilon as [Người Lớn], treem as [Trẻ em], ansang as [Ăn sáng], ghi_chu as [Ghi chú], thue_phong.chuoigia, loai_phong.chuoi_gia from (( thue_phong left join khach on thue_phong.makhach = khach.makhach ) " & _
                               "left join phong on thue_phong.ma_phong = phong.ma_phong ) left join loai_phong on loai_phong.ma_loai_phong = phong.ma_loai_phong " & _
                               "where ( nhan_phong < @datetime1 and du_kien_tra > @datetime2 and kq = 2 ) or ( nhan_phong < @datetime1 and  @datetime2 < @datetime3 and kq = 1 )" & _
                               " order by phong.ma_phong asc", _
                                                                  {dtp1.Value + New TimeSpan(1, 6, 0, 0), dtp1.Value + New TimeSpan(18, 0, 0), frmMAIN.ngaygio})

                dt.Columns.Add("Giá phòng", GetType(System.Int32))
                If dt.Rows.Count > 0 Then
                    For times = 0 To dt.Rows.Count - 1
                        tmp1 = dt.Rows(times).Item(10).ToString 'chuoi gia cua thue_phong
                        If tmp1 = "" Then tmp1 = dt.Rows(times).Item(11).ToString 'chuoi gia cua loai_phong
                        dt.Rows(times).Item(12) = Cac_ham_dung_chung.returngiangay(tmp1)
                    Next
                End If
                dt.Columns.RemoveAt(11) : dt.Columns.RemoveAt(10)
                dgv.DataSource = dt
        End Select

        If cbbloaibaocao.SelectedIndex = 0 Or cbbloaibaocao.SelectedIndex = 1 Then
            ' clms is the position of the trailing custom column. The extra columns from the
            ' setting are appended after it, so extra column i sits at clms + i + 1.
            Dim clms As Integer = dt.Columns.Count - 1

            ' value2 of setting row 48 is a ";"-separated list of names for the extra columns, in
            ' the same order as the pieces inside each row's custom string.
            Dim str As String = db.filltb("select value2 from setting where id = 48").Rows(0).Item(0).ToString
            If str <> "" Then
                Dim cacten() As String = System.Text.RegularExpressions.Regex.Split(str, ";")
                For times = 0 To cacten.Length - 1
                    dt.Columns.Add(cacten(times))
                Next
            End If

            If dt.Rows.Count > 0 Then
                For times = 0 To dt.Rows.Count - 1

                    Dim custom As String = dt.Rows(times).Item(clms).ToString
                    If custom <> "" Then
                        Dim cacgiatri As String() = System.Text.RegularExpressions.Regex.Split(custom, ";")
                        ' The loop runs to cacgiatri.Length inclusive. The index past the end, and any
                        ' piece with no matching extra column, throws inside the Try, so that cell
                        ' just stays empty.
                        For i = 0 To cacgiatri.Length
                            Try
                                ' Each piece loses its first (digits of i) + 1 characters. For i =
                                ' 0 an 8-character piece becomes Substring(2, 6), and for i = 12
                                ' three characters are skipped.
                                dt.Rows(times).Item(clms + i + 1) = cacgiatri(i).Substring(i.ToString.Length + 1, cacgiatri(i).Length - 1 - i.ToString.Length)
                            Catch ex As Exception

                            End Try
                        Next
                    End If
                Next
            End If

            ' Once its pieces are spread into the named columns, the raw custom column is dropped;
            ' clms is 0 only if the table had a single column.
            If clms > 0 Then
                dt.Columns.RemoveAt(clms)
            End If
            dgv.DataSource = dt
            ' Row headers get 1-based numbers; dgv_CellFormatting sets the same numbers again as
            ' cells are drawn.
            If dgv.Rows.Count > 0 Then
                For i = 0 To dgv.Rows.Count - 1
                    dgv.Rows(i).HeaderCell.Value = (i + 1).ToString
                Next
            End If
        End If

        ' Both helpers run after every rebuild, so they always work on the columns of the report
        ' just shown.
        Cac_ham_dung_chung.dich(Me)
        Cac_ham_dung_chung.choncot(cbbcot, dgv, txttimkiem, False)
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Besides numbering the row header, this changes the default style of the whole column the
    ''' first time one of its cells is formatted.
    ''' </summary>
    Private Sub dgv_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
        dgv.Rows(e.RowIndex).HeaderCell.Value = CStr(e.RowIndex + 1) ' đánh số thứ tự
        Dim i As Integer = e.ColumnIndex
        ' Int32 and Double columns get thousands grouping and up to three decimals, so 1234567.5
        ' shows as 1,234,567.5 under a culture that uses comma grouping; empty cells show 0.
        If dgv.Columns(i).ValueType Is System.Type.GetType("System.Int32") Or dgv.Columns(i).ValueType Is System.Type.GetType("System.Double") Then

            dgv.Columns(i).DefaultCellStyle.Format = "#,##0.###"
            dgv.Columns(i).DefaultCellStyle.NullValue = "0"
        End If
        ' Dates show day and month only; the year and time are hidden in the grid.
        If dgv.Columns(i).ValueType Is System.Type.GetType("System.DateTime") Then

            dgv.Columns(i).DefaultCellStyle.Format = "dd/MM"
        End If
    End Sub

    Private Sub cbbloaibaocao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbloaibaocao.SelectedIndexChanged
        btnxem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Only dtp1 triggers a reload here; a change to dtp2 alone shows up after the next rebuild.
    ''' </summary>
    Private Sub dtp1_ValueChanged(sender As Object, e As EventArgs) Handles dtp1.ValueChanged
        btnxem_Click(sender, e)
    End Sub

    Private Sub xuatxml_Click(sender As Object, e As EventArgs) Handles xuatxml.Click
        If license.lic.idonline = 948 Then
            ' Columns are read by position: 0 hoten, 1 ngaysinh, 2 gioitinh, 3 quoctich, 4
            ' cmnd_passport, 5 ma_phong, 6 nhan_phong, 7 du_kien_tra. The rows are those with
            ' trang_thai 1 or 4, as in report 0.
            Dim dt As DataTable = db.filltb("select  hoten, ngaysinh, gioitinh, quoctich, cmnd_passport, thue_phong.ma_phong, nhan_phong, du_kien_tra " & _
                                            " from ((Khach inner join nhom_khach on nhom_khach.makh = khach.makhach) inner join thue_phong on thue_phong.hd_thue = nhom_khach.ma_thue_phong ) inner join phong on thue_phong.hd_thue = phong.ma_hd " & _
                                            " where trang_thai = 1 or trang_thai = 4")
            Dim n As Integer
            Dim xml As String
            Dim ngaysinh, ngayden, ngaydidukien As DateTime
            xml = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbNewLine & "<KHAI_BAO_TAM_TRU>" & vbNewLine
            If dt.Rows.Count > 0 Then

                For n = 0 To dt.Rows.Count - 1
                    ' ngaysinh is reset for every row. If column 1 cannot be converted to a date,
                    ' the exception is swallowed and the value stays DateTime's default, printed
                    ' as 01/01/0001.
                    ngaysinh = Nothing
                    Try
                        ngaysinh = dt.Rows(n)(1)
                    Catch ex As Exception

                    End Try

                    ngayden = dt.Rows(n)(6) : ngaydidukien = dt.Rows(n)(7)
                    ' Each guest becomes one THONG_TIN_KHACH element with a 1-based so_thu_tu.
                    ' gioi_tinh is M only when the value equals "Nam", and every other value,
                    ' empty included, gives F. ngay_tra_phong repeats du_kien_tra.
                    xml = xml & "    <THONG_TIN_KHACH>" & vbNewLine & _
                        "<so_thu_tu>" & n + 1 & "</so_thu_tu>" & vbNewLine & _
                        "<ho_ten>" & dt.Rows(n)(0).ToString & "</ho_ten>" & vbNewLine & _
                        "<ngay_sinh>" & ngaysinh.ToString("dd/MM/yyyy") & "</ngay_sinh>" & vbNewLine & _
                        " <ngay_sinh_dung_den>D</ngay_sinh_dung_den>" & vbNewLine & _
                        " <gioi_tinh>" & Cac_ham_dung_chung.iif(dt.Rows(n)(2).ToString = "Nam", "M", "F") & "</gioi_tinh> " & vbNewLine & _
                        " <ma_quoc_tich>" & dt.Rows(n)(3).ToString & "</ma_quoc_tich> " & vbNewLine & _
                        " <so_ho_chieu>" & dt.Rows(n)(4).ToString & "</so_ho_chieu> " & vbNewLine & _
                        "  <so_phong>" & dt.Rows(n)(5).ToString & "</so_phong> " & vbNewLine & _
                         " <ngay_den>" & ngayden.ToString("dd/MM/yyyy") & "</ngay_den> " & vbNewLine & _
                         " <ngay_di_du_kien>" & ngaydidukien.ToString("dd/MM/yyyy") & "</ngay_di_du_kien> " & vbNewLine & _
                         " <ngay_tra_phong>" & ngaydidukien.ToString("dd/MM/yyyy") & "</ngay_tra_phong> " & vbNewLine & _
                         " </THONG_TIN_KHACH>" & vbNewLine
                Next
            End If
            xml = xml & "</KHAI_BAO_TAM_TRU>"
            Dim sfdPicture As New SaveFileDialog()
            sfdPicture.Filter = "XML Files (*.xml*)|*.xml"
            ' The suggested name uses day, month, year and then seconds (ss) of frmMAIN.ngaygio.
            sfdPicture.FileName = "tamtru_" & frmMAIN.ngaygio.ToString("ddMMyyyyss") & ".xml"
            If sfdPicture.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Passing False overwrites an existing file. The saved file is then opened with
                ' whatever program the system associates with .xml.
                My.Computer.FileSystem.WriteAllText(sfdPicture.FileName, xml, False)
                Process.Start(sfdPicture.FileName)
            End If

            sfdPicture.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' The form is disposed on close, so each opening needs a new instance.
    ''' </summary>
    Private Sub frmbaocaokhachhang_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Sets dtp1 as the start and dtp2 as the end for the chosen preset, then rebuilds the grid and
    ''' stores the index. Every dtp1 assignment also fires dtp1_ValueChanged, so one preset change
    ''' can reload the report more than once.
    ''' </summary>
    Private Sub cbbchonthoigian_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbbchonthoigian.SelectedIndexChanged
        cbbnhanvien.Visible = False : cbbbatdauca.Visible = False
        Select Case cbbchonthoigian.SelectedIndex
            Case 0 'Tùy chỉnh -> chọn ngày lúc trước
                ' Custom mode restores the values kept in chondate1 and chondate2.
                dtp1.Value = chondate1 : dtp2.Value = chondate2
            Case 1 'Mốc chốt ngày
                ' mailngay_chot must be text in HH:mm form, or ParseExact throws. For example,
                ' with a cut-off of 12:00 and a current time of 14:00, dtp2 becomes 12:00 today.
                ' That is already past, so it moves to 12:00 tomorrow, and dtp1 becomes 12:00
                ' today.
                Dim dt As String = mailngay_chot + frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = DateTime.ParseExact(dt, "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value < frmMAIN.ngaygio Then
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 2 'Theo mốc chốt ngày - 1
                Dim dt As String = mailngay_chot + frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = DateTime.ParseExact(dt, "HH:mm dd/MM/yyyy", Nothing)

                ' This mirrors case 1: a cut-off still in the future steps back a day, giving the
                ' last completed 24-hour cut-off period.
                If dtp2.Value > frmMAIN.ngaygio Then
                    dtp2.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 3 'Hôm nay 
                ' The end is one minute past the current time.
                dtp1.Value = frmMAIN.ngaygio.Date : dtp2.Value = frmMAIN.ngaygio + New TimeSpan(0, 1, 0)
            Case 4 '24 giờ qua
                dtp2.Value = frmMAIN.ngaygio : dtp1.Value = frmMAIN.ngaygio - New TimeSpan(24, 0, 0)
            Case 5 ' hôm qua
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0) : dtp2.Value = frmMAIN.ngaygio.Date
            Case 6 'Tuần này ( CN - Hôm nay )
                ' The start begins at yesterday's date and steps back to a Sunday. On a Wednesday
                ' that is three days back; on a Sunday it reaches the previous Sunday, seven days
                ' back.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0) : dtp2.Value = frmMAIN.ngaygio
                While dtp1.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
            Case 7 'Tuần này ( t2 - hôm nay)
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0) : dtp2.Value = frmMAIN.ngaygio
                While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
            Case 8 '7 ngày qua
                dtp2.Value = frmMAIN.ngaygio.Date : dtp1.Value = dtp2.Value - New TimeSpan(7, 0, 0, 0)
            Case 9 ' Tuần trước ( CN - T7 )
                ' The start goes a week back and then down to a Sunday, while the end goes up from
                ' one day later to the next Sunday. On a Wednesday this gives Sunday to Sunday of
                ' the previous week.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0) : dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
                While dtp1.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
                While dtp2.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                End While
            Case 10 'TUẦN TRƯỚC (T2-CN)
                ' Same stepping as case 9 but anchored on Monday, giving Monday to the following
                ' Monday.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0) : dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
                While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
                While dtp2.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                End While
            Case 11 'TUẦN LÀM VIỆC TRƯỚC (T2-T6)
                ' The end starts on the same day as the start and moves forward to Saturday, so
                ' the range is Monday to Saturday of last week.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0) : dtp2.Value = dtp1.Value
                While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
                While dtp2.Value.DayOfWeek <> DayOfWeek.Saturday
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                End While
            Case 12 '14 Ngày gần đây
                dtp2.Value = frmMAIN.ngaygio.Date : dtp1.Value = dtp2.Value - New TimeSpan(14, 0, 0, 0)
            Case 13 'tháng này
                dtp2.Value = frmMAIN.ngaygio : dtp1.Value = New DateTime(dtp2.Value.Year, dtp2.Value.Month, 1)
            Case 14 '30 ngày qua
                dtp2.Value = frmMAIN.ngaygio.Date : dtp1.Value = dtp2.Value - New TimeSpan(30, 0, 0, 0)
            Case 15 'tháng trước
                ' The end is the first of this month. One day earlier is the last day of last
                ' month, and its month and year give the start, the first of last month.
                dtp2.Value = New DateTime(frmMAIN.ngaygio.Year, frmMAIN.ngaygio.Month, 1)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0, 0)
                dtp1.Value = New DateTime(dtp1.Value.Year, dtp1.Value.Month, 1)
            Case 16
                ' This preset leaves the dates unchanged and only shows cbbnhanvien with its text
                ' cleared.
                cbbnhanvien.Visible = True : cbbnhanvien.Text = Nothing

        End Select
        btnxem_Click(sender, e)

        ' The index goes to chonthoigian_index for the next load and is also passed to
        ' setting.Update_dk with 31.
        chonthoigian_index = cbbchonthoigian.SelectedIndex
        setting.Update_dk(31, cbbchonthoigian.SelectedIndex)
    End Sub
    ''' <summary>
    ''' The search helper runs on each keystroke against the grid and the column picked in cbbcot.
    ''' </summary>
    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        Cac_ham_dung_chung.timkiem(cbbcot, dgv, txttimkiem)
    End Sub
End Class
