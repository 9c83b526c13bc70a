' Builds fund, profit, cost, area, room and service analyses from the database for a chosen date
' range, shows them in a grid and charts the grid columns the user has highlighted. A time preset
' fills the two date pickers and calls btnxem_Click, which picks one query by analysis, by day or
' month grouping and by db.DBtype, then fills in the derived columns. The DarkOrange back color of
' grid columns is the shared state: btnxem_Click and the context menu set it, and
' hienthibieudoToolStripMenuItem_Click turns each marked column into a chart series. Option
' Compare Text makes the string comparisons here, such as the empty-cell test, case-insensitive.
Option Compare Text
Public Class frmphantichdoanhthu
    ''' <summary>
    ''' Stays False until Load ends; the analysis, chart-type and grouping handlers exit while it is
    ''' False, so Load can set their first selections without starting queries or redraws. The
    ''' time-preset handler does not check it.
    ''' </summary>
    Dim run = False
    Private Sub frmphantichdoanhthu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The numbers in column "so" are cast directly to a DevExpress chart ViewType when series
        ' are built, so every row must hold a value that cast accepts; btnxuatexcel also maps each
        ' of them to an export code.
        Dim tableloai As New DataTable
        tableloai.Columns.Add("so", GetType(Integer))
        tableloai.Columns.Add("ten", GetType(String))
        tableloai.Rows.Add(0, "Dạng cột")
        tableloai.Rows.Add(1, "Dạng cột chồng nhau")
        tableloai.Rows.Add(2, "Dạng cột %")
        tableloai.Rows.Add(44, "Dạng cột 3D")
        tableloai.Rows.Add(45, "Dạng cột chồng nhau 3D")
        tableloai.Rows.Add(46, "Dạng cột % 3D")
        tableloai.Rows.Add(5, "Dạng tròn")
        tableloai.Rows.Add(50, "Dạng tròn 3D")
        ' Binding can raise cbbloaibieudo's SelectedIndexChanged; run is still False here, so
        ' nothing is drawn yet.
        cbbloaibieudo.DataSource = tableloai
        cbbloaibieudo.ValueMember = "so"
        cbbloaibieudo.DisplayMember = "ten"
        cbbkieugop.SelectedIndex = 0
        cbbphantich.SelectedIndex = 0
        dgv.Width = Me.Width / 2
        ' When this changes the index, its handler fills the pickers with the last seven days up
        ' to today's midnight and calls btnxem_Click directly, so the form opens with data even
        ' though run is still False.
        cbbchonthoigian.SelectedIndex = 8
        run = True
        dich(Me)
    End Sub

    ''' <summary>
    ''' Only the date part of dtp1 is used, so any hour set on it by a time preset is dropped
    ''' here. dtp2 is used as set, except in month mode. The end bound is exclusive in every query.
    ''' </summary>
    Private Sub btnxem_Click(sender As Object, e As EventArgs) Handles btnxem.Click
        Dim datetime1, datetime2 As Date
        datetime1 = dtp1.Value.Date
        datetime2 = dtp2.Value.Date
        ' Month grouping is used only while cbbkieugop is enabled; analyses 3 to 5 disable it, so
        ' they always use the day bounds even if index 1 is still selected.
        If cbbkieugop.SelectedIndex = 1 And cbbkieugop.Enabled = True Then
            ' Widens to whole months: dtp1 15/03 and dtp2 10/05 give 01/03 up to 01/06, so March
            ' to May are covered completely.
            datetime1 = New Date(datetime1.Year, datetime1.Month, 1)
            datetime2 = datetime2.AddMonths(1)
            datetime2 = New Date(datetime2.Year, datetime2.Month, 1)
        Else
            ' The queries use "< @datetime2" and the presets already end at midnight or at the
            ' current time, so dtp2 is used as set.
            datetime2 = dtp2.Value
        End If
        ' The loops after each query read grid cells by column index, so a query's column order
        ' must match the indexes used below it.
        Select Case cbbphantich.SelectedIndex
            Case 0
                If cbbkieugop.SelectedIndex = 0 Then
                    ' The calendar table lich provides one row per day, so days with no receipts
                    ' and no costs still show up. Receipts and net costs (chiphi minus thungoai)
                    ' are summed per day and left-joined onto those days.
                    dgv.DataSource = db.filltb("select ngaylich as [Ngày], (HDTP.tienthu - CP.tienchi) as [Quỹ], HDTP.tienthu as [Thu], CP.tienchi as [Chi] " &
                                               " from ( (select datevalue(ngay) as ngaylich from lich where ngay >= @datetime1 and ngay < @datetime2 ) as LICH " &
                                               "left join " &
                                               " ( select datevalue(date) as ngaytt, iif(sum(tien_thanh_toan) is null,0,sum(tien_thanh_toan)) as tienthu from hoa_don_tra_phong where date >= @datetime1 and date < @datetime2 group by datevalue(date) ) as HDTP on LICH.ngaylich = HDTP.ngaytt ) left join ( " &
                                               "SELECT datevalue(date) as ngaycp, iif(sum(chiphi - thungoai) is null, 0 , sum(chiphi - thungoai)) as tienchi from chi_phi where date >= @datetime1 and date < @datetime2 group by datevalue(date) " &
                                               ") as CP on LICH.ngaylich = CP.ngaycp", datetime1, datetime2)
                ElseIf db.DBtype = 0 Then
                    ' Access-style branch: rows are grouped and joined on 'mmm/yyyy' text on all
                    ' three sides, and only the displayed column is reformatted to 'mm/yyyy'.
                    dgv.DataSource = db.filltb("select format([ngaylich], 'mm/yyyy') as [Tháng], (HDTP.tienthu - CP.tienchi) as [Quỹ], HDTP.tienthu as [Thu] , CP.tienchi as [Chi] " &
                                               "from ( (select format([ngay], 'mmm/yyyy') as ngaylich from lich where ngay >= @datetime1 and ngay < @datetime2 group by format([ngay], 'mmm/yyyy') ) as LICH " &
                                               "left join " &
                                               " ( select format([date], 'mmm/yyyy') as ngaytt, iif(sum(tien_thanh_toan) is null, 0, sum(tien_thanh_toan)) as tienthu from hoa_don_tra_phong where date >= @datetime1 and date < @datetime2 group by format([date], 'mmm/yyyy') ) as HDTP on LICH.ngaylich = HDTP.ngaytt ) left join ( " &
                                               "SELECT format([date], 'mmm/yyyy') as ngaycp, iif(sum(chiphi - thungoai) is null, 0 , sum(chiphi - thungoai)) as tienchi from chi_phi where date >= @datetime1 and date < @datetime2 group by format([date], 'mmm/yyyy') " &
                                               ") as CP on LICH.ngaylich = CP.ngaycp", datetime1, datetime2)
                Else
                    ' Same as the branch above, but built with DATE_FORMAT '%m/%Y' for the other
                    ' database type.
                    dgv.DataSource = db.filltb("select ngaylich as [Tháng], (HDTP.tienthu - CP.tienchi) as [Quỹ], HDTP.tienthu as [Thu] , CP.tienchi as [Chi] from ( " &
                                               "(select DATE_FORMAT(ngay,'%m/%Y') as ngaylich from lich where ngay >= @datetime1 and ngay < @datetime2 group by DATE_FORMAT(ngay,'%m/%Y') ) as LICH left join  " &
                                               "( select DATE_FORMAT(date,'%m/%Y') as ngaytt, iif(sum(tien_thanh_toan) is null, 0, sum(tien_thanh_toan)) as tienthu from hoa_don_tra_phong where date >= @datetime1 and date < @datetime2 group by DATE_FORMAT(date,'%m/%Y') ) as HDTP on LICH.ngaylich = HDTP.ngaytt ) left join ( " &
                                               "SELECT DATE_FORMAT(date,'%m/%Y') as ngaycp, iif(sum(chiphi - thungoai) is null, 0 , sum(chiphi - thungoai)) as tienchi from chi_phi where date >= @datetime1 and date < @datetime2 group by DATE_FORMAT(date,'%m/%Y') " &
                                               ") as CP on LICH.ngaylich = CP.ngaycp", datetime1, datetime2)
                End If
                ' Marking the column as Double makes dgv_CellFormatting apply the thousands format
                ' and show null as "0".
                dgv.Columns(2).ValueType = Type.GetType("System.Double")
                For i = 0 To dgv.Rows.Count - 1
                    ' Quỹ from SQL is null on any day that is missing from one of the two joins,
                    ' so it is recomputed here from the text of Thu and Chi.
                    dgv.Rows(i).Cells(1).Value = strtodouble(dgv.Rows(i).Cells(2).Value.ToString) - strtodouble(dgv.Rows(i).Cells(3).Value.ToString)
                Next
            Case 1
                If cbbkieugop.SelectedIndex = 0 Then
                    ' Joins five sources onto the calendar days: room charges by date1, sales and
                    ' cost price of goods batches of types 2 and 6, surcharges minus reductions of
                    ' rentals with kq = 2 by expected checkout, and allocated costs (loaithuchi =
                    ' 0). Lợi nhuận starts as 0 and is filled in below.
                    dgv.DataSource = db.filltb(" select ngaylich as [Ngày], 0 as [Lợi nhuận], CTTP.tienphong as [Tiền phòng], DV.tienDV as [Tiền DV], TP.tienkhac as [Tiền PT-GT], DV.giavonDV as [Giá vốn], PBTC.tienkhauhao as [Chi phí đã phân bổ] " &
                                               " from (( ( (select datevalue(ngay) as ngaylich from lich where ngay >= @datetime1 and ngay < @datetime2 ) as LICH " &
                                               " left join " &
                                               " ( select datevalue(date1) as ngaytp, sum(thanhtien) as tienphong from chitietthuephong  " &
                                               " where date1 >= @datetime1 and date1 < @datetime2 group by datevalue(date1) ) as CTTP on LICH.ngaylich = CTTP.ngaytp )  " &
                                               " Left join ( select datevalue(date) as ngaydv, sum(CTLH.thanh_tien) as tiendv, sum(so_luong * giavon) as giavondv from (SELECT id, date from lo_hang where ( tllohang = 2 or tllohang = 6 ) " &
                                               " and date >= @datetime1 and date < @datetime2) as LH inner join chi_tiet_lo_hang as CTLH on CTLH.ma_lo_hang = LH.id " &
                                               "   group by datevalue(date)  " &
                                               "  ) as DV on LICH.ngaylich = DV.ngaydv ) " &
                                               " Left join ( select sum(chuyen_phong + phu_thu - giam_tru) as tienkhac, datevalue(du_kien_tra) as ngaytra from thue_phong where kq = 2 and du_kien_tra >= @datetime1 and du_kien_tra < @datetime2 group by datevalue(du_kien_tra) ) as TP on TP.ngaytra = LICH.ngaylich )  " &
                                               " Left join ( select datevalue(thoigian) as ngaypbcp, sum(binhquan) as tienkhauhao from phanbothuchi where thoigian >= @datetime1 and thoigian < @datetime2 and loaithuchi = 0 group by datevalue(thoigian)  ) as PBTC on PBTC.ngaypbcp = LICH.ngaylich", datetime1, datetime2)
                ElseIf db.DBtype = 0 Then
                    dgv.DataSource = db.filltb("select format([ngaylich], 'mm/yyyy')  as [Tháng], 0 as [Lợi nhuận], CTTP.tienphong as [Tiền phòng], DV.tienDV as [Tiền DV], TP.tienkhac as [Tiền PT-GT], DV.giavonDV as [Giá vốn], PBTC.tienkhauhao as [Chi phí đã phân bổ] " &
                                               " from (( ( (select format([ngay], 'mmm/yyyy')  as ngaylich from lich where ngay >= @datetime1 and ngay < @datetime2 group by format([ngay], 'mmm/yyyy')  ) as LICH " &
                                               " left join" &
                                               " ( select format([date1], 'mmm/yyyy')  as ngaytp, sum(thanhtien) as tienphong from chitietthuephong  " &
                                               " where date1 >= @datetime1 and date1 < @datetime2 group by format([date1], 'mmm/yyyy')  ) as CTTP on LICH.ngaylich = CTTP.ngaytp ) " &
                                               " left join ( select format([date], 'mmm/yyyy')  as ngaydv, sum(CTLH.thanh_tien) as tiendv, sum(so_luong * giavon) as giavondv from (SELECT id, date from lo_hang where ( tllohang = 2 or tllohang = 6 ) " &
                                               " and date >= @datetime1 and date < @datetime2) as LH inner join chi_tiet_lo_hang as CTLH on CTLH.ma_lo_hang = LH.id " &
                                               "   group by format([date], 'mmm/yyyy')    ) as DV on LICH.ngaylich = DV.ngaydv ) " &
                                               " left join ( select sum(chuyen_phong + phu_thu - giam_tru) as tienkhac, format([du_kien_tra], 'mmm/yyyy')  as ngaytra from thue_phong where kq = 2 and du_kien_tra >= @datetime1 and du_kien_tra < @datetime2 group by format([du_kien_tra], 'mmm/yyyy')  ) as TP on TP.ngaytra = LICH.ngaylich )  " &
                                               " left join ( select format([thoigian], 'mmm/yyyy')  as ngaypbcp, sum(binhquan) as tienkhauhao from phanbothuchi where thoigian >= @datetime1 and thoigian < @datetime2 and loaithuchi = 0 group by format([thoigian], 'mmm/yyyy')   ) as PBTC on PBTC.ngaypbcp = LICH.ngaylich ", datetime1, datetime2)

                Else
                    dgv.DataSource = db.filltb("select ngaylich  as [Tháng], 0 as [Lợi nhuận], CTTP.tienphong as [Tiền phòng], DV.tienDV as [Tiền DV], TP.tienkhac as [Tiền PT-GT], DV.giavonDV as [Giá vốn], PBTC.tienkhauhao as [Chi phí đã phân bổ] " &
                                               " from (( ( (select DATE_FORMAT(ngay,'%m/%Y')  as ngaylich from lich where ngay >= @datetime1 and ngay < @datetime2 group by DATE_FORMAT(ngay,'%m/%Y')  ) as LICH " &
                                               " left join" &
                                               " ( select DATE_FORMAT(date1,'%m/%Y')  as ngaytp, sum(thanhtien) as tienphong from chitietthuephong  " &
                                               " where date1 >= @datetime1 and date1 < @datetime2 group by DATE_FORMAT(date1,'%m/%Y')  ) as CTTP on LICH.ngaylich = CTTP.ngaytp ) " &
                                               " left join ( select DATE_FORMAT(date,'%m/%Y')  as ngaydv, sum(CTLH.thanh_tien) as tiendv, sum(so_luong * giavon) as giavondv from (SELECT id, date from lo_hang where ( tllohang = 2 or tllohang = 6 ) " &
                                               " and date >= @datetime1 and date < @datetime2) as LH inner join chi_tiet_lo_hang as CTLH on CTLH.ma_lo_hang = LH.id " &
                                               "   group by DATE_FORMAT(date,'%m/%Y')    ) as DV on LICH.ngaylich = DV.ngaydv ) " &
                                               " left join ( select sum(chuyen_phong + phu_thu - giam_tru) as tienkhac, DATE_FORMAT(du_kien_tra,'%m/%Y')  as ngaytra from thue_phong where kq = 2 and du_kien_tra >= @datetime1 and du_kien_tra < @datetime2 group by DATE_FORMAT(du_kien_tra,'%m/%Y')  ) as TP on TP.ngaytra = LICH.ngaylich )  " &
                                               " left join ( select DATE_FORMAT(thoigian,'%m/%Y')  as ngaypbcp, sum(binhquan) as tienkhauhao from phanbothuchi where thoigian >= @datetime1 and thoigian < @datetime2 and loaithuchi = 0 group by DATE_FORMAT(thoigian,'%m/%Y')   ) as PBTC on PBTC.ngaypbcp = LICH.ngaylich ", datetime1, datetime2)
                End If
                ' Column 0 holds the day or month label, so the loop starts at column 1 and never
                ' touches the label.
                For i = 0 To dgv.Rows.Count - 1
                    For j = 1 To dgv.Columns.Count - 1
                        ' Null cells show as empty text; setting them to 0 first keeps the sum on
                        ' the next line from meeting DBNull.
                        If dgv.Rows(i).Cells(j).Value.ToString = "" Then dgv.Rows(i).Cells(j).Value = 0
                    Next
                    ' Profit = room + services + surcharges − cost price − allocated cost; for
                    ' example 500 + 200 + 50 − 120 − 80 = 550.
                    dgv.Rows(i).Cells(1).Value = dgv.Rows(i).Cells(2).Value + dgv.Rows(i).Cells(3).Value + dgv.Rows(i).Cells(4).Value - dgv.Rows(i).Cells(5).Value - dgv.Rows(i).Cells(6).Value
                Next
                ' Only these three columns are marked Double, so dgv_CellFormatting applies the
                ' number format to them.
                dgv.Columns(3).ValueType = Type.GetType("System.Double")
                dgv.Columns(1).ValueType = Type.GetType("System.Double")
                dgv.Columns(4).ValueType = Type.GetType("System.Double")
            Case 2
                ' Each cost category becomes one extra column of the pivot built below.
                Dim loaicp = db.filltb("select maloaichiphi, loaichiphi from loaichiphi")
                Dim strloaichiphi = ""
                If loaicp.Rows.Count > 0 Then
                    For i = 0 To loaicp.Rows.Count - 1
                        ' Adds one conditional sum per category, for example ",
                        ' sum(iif(maloaichiphi=1, binhquan, 0)) as [Điện]". The category name
                        ' becomes a bracketed column name, so any "]" in it is removed to keep the
                        ' bracket quoting intact. If there are no categories, only the date and
                        ' total columns remain.
                        strloaichiphi = strloaichiphi & " , sum(iif(maloaichiphi=" & loaicp.Rows(i)(0) & ", binhquan, 0)) " & " as " & "[" & Replace(loaicp.Rows(i)(1).ToString, "]", "") & "] "
                    Next
                End If
                If cbbkieugop.SelectedIndex = 0 Then
                    ' There is no calendar join in this analysis, so rows appear only for days or
                    ' months that have cost allocations in range.
                    dgv.DataSource = db.filltb("select " & " datevalue(thoigian) as [Ngày], sum(binhquan) as [Tổng chi phí] " & strloaichiphi & " from ( select thoigian, binhquan, mathuchi from phanbothuchi where loaithuchi = 0 and thoigian >= @datetime1 and thoigian < @datetime2 ) as PBTC inner join chi_phi on PBTC.mathuchi = chi_phi.id group by datevalue(thoigian)", datetime1, datetime2)
                ElseIf db.DBtype = 0 Then
                    dgv.DataSource = db.filltb("select " & " format([thoigian], 'mm/yyyy') as [Tháng], sum(binhquan) as [Tổng chi phí] " & strloaichiphi & " from ( select * from phanbothuchi where loaithuchi = 0 and thoigian >= @datetime1 and thoigian < @datetime2 ) as PBTC inner join chi_phi on PBTC.mathuchi = chi_phi.id group by format([thoigian], 'mm/yyyy')", datetime1, datetime2)
                Else
                    dgv.DataSource = db.filltb("select " & " DATE_FORMAT(thoigian,'%m/%Y') as [Tháng], sum(binhquan) as [Tổng chi phí] " & strloaichiphi & " from ( select * from phanbothuchi where loaithuchi = 0 and thoigian >= @datetime1 and thoigian < @datetime2 ) as PBTC inner join chi_phi on PBTC.mathuchi = chi_phi.id group by DATE_FORMAT(thoigian,'%m/%Y')", datetime1, datetime2)
                End If
            Case 3
                ' Every region is kept through left joins to its rooms and their room and service
                ' totals, and the results are summed per region name.
                dgv.DataSource = db.filltb("select tenkhuvuc as [Tên khu vực], sum(TP.tienphong + DV.tienDV) as [Tổng tiền] , sum(TP.tienphong) as [Tiền phòng], sum(DV.tienDV) as [Tiền DV] " &
                                           "from khuvuc left join (( phong left join " &
                                           " ( select maphong, sum(thanhtien) as tienphong from chitietthuephong  " &
                                           " where date1 >= @datetime1 and date1 < @datetime2 group by maphong ) as TP on phong.ma_phong = TP.maphong ) " &
                                           "left join ( SELECT maphong, sum(so_tien) as tiendv from lo_hang where ( tllohang = 2 or tllohang = 6 )  and date >= @datetime1 and date < @datetime2 group by maphong ) as DV on phong.ma_phong = DV.maphong ) " &
                                           "on khuvuc.makhuvuc = phong.makhuvuc group by tenkhuvuc", datetime1, datetime2)
                ' The SQL total adds the two per-room values before summing, so a room missing
                ' either value adds nothing to it; the total is rebuilt from the two column sums
                ' instead.
                For i = 0 To dgv.Rows.Count - 1
                    dgv.Rows(i).Cells(1).Value = strtodouble(dgv.Rows(i).Cells(2).Value.ToString) + strtodouble(dgv.Rows(i).Cells(3).Value.ToString)
                Next
            Case 4
                ' One row per room, including rooms with no activity in range, with the same room
                ' and service sums as the region analysis.
                dgv.DataSource = db.filltb("select ten_phong as [Tên phòng], (TP.tienphong + DV.tienDV) as [Tổng tiền] , TP.tienphong as [Tiền phòng], DV.tienDV as [Tiền DV] " &
                                        "from ( phong left join " &
                                        " ( select maphong, sum(thanhtien) as tienphong from chitietthuephong  " &
                                         " where date1 >= @datetime1 and date1 < @datetime2 group by maphong ) as TP on phong.ma_phong = TP.maphong ) " &
                                         "left join ( SELECT maphong, sum(so_tien) as tiendv from lo_hang where ( tllohang = 2 or tllohang = 6 )  and date >= @datetime1 and date < @datetime2 group by maphong ) as DV on phong.ma_phong = DV.maphong", datetime1, datetime2)
                For i = 0 To dgv.Rows.Count - 1
                    dgv.Rows(i).Cells(1).Value = strtodouble(dgv.Rows(i).Cells(2).Value.ToString) + strtodouble(dgv.Rows(i).Cells(3).Value.ToString)
                Next
            Case 5
                ' Sales per service are grouped by code and by the name stored on the sale line;
                ' that name is shown when present, otherwise the catalogue name. A service with no
                ' sales in range gets null in every money column.
                dgv.DataSource = db.filltb("select iif(CTLH.ten_dich_vu is null, dich_vu.ten_dich_vu,CTLH.ten_dich_vu)  as [Tên dịch vụ], (thanhtien - giavonlh) as [Lợi nhuận], soluong as [Số Lượng], thanhtien as [Tiền bán hàng], giavonlh as [Giá vốn] " &
                                           "from dich_vu left join ( " &
                                           "select ma_dich_vu, ten_dich_vu, sum(thanh_tien) as thanhtien, sum(so_luong * giavon) as giavonlh, sum(so_luong) as soluong from chi_tiet_lo_hang " &
                                           "inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where ( tllohang = 2 or tllohang = 6 ) and date >= @datetime1 and date < @datetime2 group by ma_dich_vu, ten_dich_vu " &
                                           ") as CTLH on dich_vu.ma_dich_vu = CTLH.ma_dich_vu", datetime1, datetime2)
                dgv.Columns(2).ValueType = Type.GetType("System.Double")
                dgv.Columns(3).ValueType = Type.GetType("System.Double")
        End Select
        ' After each query only column 1 is marked DarkOrange, so the chart starts with that
        ' single series.
        dgv.DefaultCellStyle.BackColor = Color.White
        dgv.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.DarkOrange
        hienthibieudoToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Runs for every cell that is painted: it numbers the row header and sets the format of the
    ''' whole column from the column's ValueType.
    ''' </summary>
    Private Sub dgv_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
        dgv.Rows(e.RowIndex).HeaderCell.Value = CStr(e.RowIndex + 1)
        Dim index As Integer = e.ColumnIndex
        If dgv.Columns(index).ValueType = Type.GetType("System.Int32") Or dgv.Columns(index).ValueType = Type.GetType("System.Double") Then
            dgv.Columns(index).DefaultCellStyle.Format = "#,##0.###"
            dgv.Columns(index).DefaultCellStyle.NullValue = "0"
        End If
        If dgv.Columns(index).ValueType = Type.GetType("System.DateTime") Then
            dgv.Columns(index).DefaultCellStyle.Format = "dd/MM/yy"
        End If
    End Sub
    ''' <summary>
    ''' Each preset sets dtp1 and dtp2 and then always requeries; frmMAIN.ngaygio is used as "now".
    ''' </summary>
    Private Sub cbbchonthoigian_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonthoigian.SelectedIndexChanged
        Dim date_chot As String
        Dim date_chot_da_qua As String
        ' Both selectors are hidden first; only preset 16 shows cbbnhanvien again.
        cbbnhanvien.Visible = False
        cbbbatdauca.Visible = False
        Select Case cbbchonthoigian.SelectedIndex
            Case 0
                dtp1.Value = setting.chondate1
                dtp2.Value = setting.chondate2
            Case 1
                ' setting.mailngay_chot is joined with today's date and parsed as "HH:mm
                ' dd/MM/yyyy"; ParseExact throws if the setting is not in that form.
                date_chot = setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = Date.ParseExact(date_chot, "HH:mm dd/MM/yyyy", Nothing)
                ' Moves forward to the next cut-off: with cut-off 12:00 and now 10/05 15:30, dtp2
                ' becomes 11/05 12:00 and dtp1 10/05 12:00.
                If dtp2.Value < frmMAIN.ngaygio Then
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 2
                date_chot_da_qua = setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = Date.ParseExact(date_chot_da_qua, "HH:mm dd/MM/yyyy", Nothing)
                ' Steps back to the last cut-off that has passed: with cut-off 12:00 and now 10/05
                ' 09:00, dtp2 becomes 09/05 12:00 and dtp1 08/05 12:00.
                If dtp2.Value > frmMAIN.ngaygio Then
                    dtp2.Value -= New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 3
                dtp1.Value = frmMAIN.ngaygio.Date
                ' Today from midnight; the extra minute puts records stamped in the current minute
                ' under the exclusive end.
                dtp2.Value = frmMAIN.ngaygio + New TimeSpan(0, 1, 0)
            Case 4
                dtp2.Value = frmMAIN.ngaygio
                ' The last 24 hours up to now.
                dtp1.Value = frmMAIN.ngaygio - New TimeSpan(24, 0, 0)
            Case 5
                ' Yesterday only: midnight to midnight.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio.Date
            Case 6
                ' The walk starts at yesterday, so it finds the latest Sunday before today: on
                ' Sunday 12/05 it stops at 05/05, and on Monday 13/05 at 12/05.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio
                Do Until dtp1.Value.DayOfWeek = DayOfWeek.Sunday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
            Case 7
                ' Same walk to the latest Monday before today: on Monday 13/05 the start is 06/05,
                ' so the current Monday counts only toward the previous week.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio
                Do Until dtp1.Value.DayOfWeek = DayOfWeek.Monday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
            Case 8
                ' Default on load: the seven full days before today, with the exclusive end at
                ' today's midnight.
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(7, 0, 0, 0)
            Case 9
                ' Both ends are found from the same day one week back: the start walks back to a
                ' Sunday and the end walks forward from the day after to the next Sunday.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
                ' Example for Wednesday 15/05: the base day is 08/05, the start walks back to
                ' 05/05 and the end forward from 09/05 to 12/05, giving the previous
                ' Sunday-to-Saturday week.
                Do Until dtp1.Value.DayOfWeek = DayOfWeek.Sunday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
                Do Until dtp2.Value.DayOfWeek = DayOfWeek.Sunday
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                Loop
            Case 10
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                ' Example for Wednesday 15/05: the start reaches Monday 06/05 and the end, walking
                ' from 09/05, reaches Monday 13/05, giving the previous Monday-to-Sunday week.
                dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
                Do Until dtp1.Value.DayOfWeek = DayOfWeek.Monday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
                Do Until dtp2.Value.DayOfWeek = DayOfWeek.Monday
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                Loop
            Case 11
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                Do Until dtp1.Value.DayOfWeek = DayOfWeek.Monday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                Loop
                dtp2.Value = dtp1.Value
                ' The end walks from that Monday to its Saturday (06/05 to 11/05); because the end
                ' is exclusive, the range covers Monday to Friday.
                Do Until dtp2.Value.DayOfWeek = DayOfWeek.Saturday
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                Loop

            Case 12
                dtp2.Value = frmMAIN.ngaygio.Date
                ' The fourteen full days before today.
                dtp1.Value = dtp2.Value - New TimeSpan(14, 0, 0, 0)
            Case 13
                dtp2.Value = frmMAIN.ngaygio
                ' From the first of this month up to now.
                dtp1.Value = New Date(dtp2.Value.Year, dtp2.Value.Month, 1)
            Case 14
                dtp2.Value = frmMAIN.ngaygio.Date
                ' The thirty full days before today.
                dtp1.Value = dtp2.Value - New TimeSpan(30, 0, 0, 0)
            Case 15
                ' Previous month: on 10/05, dtp2 is 01/05, the day before is 30/04, and dtp1
                ' becomes 01/04.
                dtp2.Value = New Date(frmMAIN.ngaygio.Year, frmMAIN.ngaygio.Month, 1)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0, 0)
                dtp1.Value = New Date(dtp1.Value.Year, dtp1.Value.Month, 1)
            Case 16
                ' Shows the staff selector and clears it; the dates are left as they were.
                cbbnhanvien.Visible = True
                cbbnhanvien.Text = Nothing
        End Select
        ' Every preset ends here, so changing the preset always reruns the current analysis.
        btnxem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Chooses a default chart type for the analysis and sets whether grouping by month is allowed,
    ''' then requeries.
    ''' </summary>
    Private Sub cbbphantich_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbphantich.SelectedIndexChanged
        If Not run Then Exit Sub
        Select Case cbbphantich.SelectedIndex
            Case 0
                ' Setting SelectedValue can raise cbbloaibieudo's handler, which redraws from the
                ' old grid before btnxem_Click at the end reloads it.
                cbbloaibieudo.SelectedValue = 0
                cbbkieugop.Enabled = True
            Case 1
                cbbloaibieudo.SelectedValue = 0
                cbbkieugop.Enabled = True
            Case 2
                cbbloaibieudo.SelectedValue = 0
                cbbkieugop.Enabled = True
            Case 3
                cbbloaibieudo.SelectedValue = 0
                cbbkieugop.Enabled = False
            Case 4
                cbbloaibieudo.SelectedValue = 0
                cbbkieugop.Enabled = False
            Case Else
                ' Index 5 and any other index switch to the 3D pie type (50).
                cbbloaibieudo.SelectedValue = 50
                cbbkieugop.Enabled = False
        End Select
        ' Same test as in btnxem_Click: the pickers show month/year only when month grouping
        ' applies to analyses 0 to 2.
        If Me.cbbkieugop.SelectedIndex = 1 And cbbphantich.SelectedIndex < 3 Then
            dtp1.CustomFormat = "MM/yyyy"
            dtp2.CustomFormat = "MM/yyyy"
        Else
            dtp1.CustomFormat = "dd/MM/yyyy"
            dtp2.CustomFormat = "dd/MM/yyyy"
        End If
        btnxem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Exports the grid's DataTable using the template file of the current analysis, with a header
    ''' of title, period and three values from setting.
    ''' </summary>
    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        Dim giatricho_dao_ham As Integer = 0
        ' Each of the eight chart types in the Load table maps to a fixed code passed as the
        ' second export argument; a value with no case leaves 0.
        Select Case cbbloaibieudo.SelectedValue
            Case 0
                giatricho_dao_ham = 51
            Case 1
                giatricho_dao_ham = 52
            Case 2
                giatricho_dao_ham = 53
            Case 44
                giatricho_dao_ham = 54
            Case 45
                giatricho_dao_ham = 55
            Case 46
                giatricho_dao_ham = 56
            Case 5
                giatricho_dao_ham = 5
            Case 50
                giatricho_dao_ham = -4102
        End Select
        Dim temp = CType(dgv.DataSource, DataTable)
        Dim thongtinkhoach As String() = {dich("Báo cáo ") & cbbphantich.SelectedItem.Text, dich("Từ") & " " & dtp1.Value.Date.ToString("dd/MM/yyyy") & " => " & dtp2.Value.Date.ToString("dd/MM/yyyy"), setting.tennhanghi, setting.diachinn, setting.sdt}
        ' In month mode the period line shows months, matching the date pickers.
        If Me.cbbkieugop.SelectedIndex = 1 And cbbphantich.SelectedIndex < 3 Then
            thongtinkhoach = {dich("Báo cáo ") & cbbphantich.SelectedItem.Text, dich("Từ") & " " & dtp1.Value.Date.ToString("MM/yyyy") & " => " & dtp2.Value.Date.ToString("MM/yyyy"), setting.tennhanghi, setting.diachinn, setting.sdt}
        End If
        Select Case cbbphantich.SelectedIndex
            Case 0
                exportxls.export_bckiemtoan("baocaophantichquy.xlsx", giatricho_dao_ham, temp, thongtinkhoach, {0}, True, "")
            Case 1
                exportxls.export_bckiemtoan("baocaophantichloinhuan.xlsx", giatricho_dao_ham, temp, thongtinkhoach, {0}, True, "")
            Case 2
                exportxls.export_bckiemtoan("baocaophantichchiphi.xlsx", giatricho_dao_ham, temp, thongtinkhoach, {0}, True, "")
            Case 3
                exportxls.export_bckiemtoan("baocaophantichdoanhthukhuvuc.xlsx", giatricho_dao_ham, temp, thongtinkhoach, {0}, True, "")
            Case 4
                exportxls.export_bckiemtoan("baocaophantichdoanhthuphong.xlsx", giatricho_dao_ham, temp, thongtinkhoach, {0}, True, "")
            Case 5
                exportxls.export_bckiemtoan("baocaophantichhanghoa.xlsx", giatricho_dao_ham, temp, thongtinkhoach, {0}, True, "")
        End Select
    End Sub

    Private Sub frmphantichdoanhthu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form as soon as it closes, so a closed instance of this form cannot be
        ' shown again.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The grid is resized by dragging its right edge. MouseMove sets the VSplit cursor within 3 px
    ''' of that edge, this handler starts the drag, and MouseUp ends it. The flag lives in setting,
    ''' not in this form.
    ''' </summary>
    Private Sub dgv_MouseDown(sender As Object, e As MouseEventArgs) Handles dgv.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left And dgv.Cursor = Cursors.VSplit Then
            setting.ismove = True
        End If
    End Sub

    Private Sub dgv_MouseMove(sender As Object, e As MouseEventArgs) Handles dgv.MouseMove
        If setting.ismove Then
            ' During a drag the grid width follows the pointer's x position, which is measured
            ' from the grid's left edge.
            dgv.Size = New Size(e.X, dgv.Size.Height)
        ElseIf e.X > dgv.Size.Width - 3 And e.X < dgv.Size.Width + 3 Then
            dgv.Cursor = Cursors.VSplit
        Else
            dgv.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles dgv.MouseUp
        ' Ends the drag on any button release.
        setting.ismove = False
    End Sub
    ''' <summary>
    ''' Late-bound holder for the last right-click hit test; only the right-click handler below uses
    ''' it.
    ''' </summary>
    Dim cel
    Private Sub dgv_MouseClick(sender As Object, e As MouseEventArgs) Handles dgv.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Try
                cel = dgv.HitTest(e.X, e.Y)
                ' A click inside the current selection keeps it, so a multi-column selection
                ' survives and can be toggled as a group.
                If dgv.Rows(cel.RowIndex).Cells(cel.ColumnIndex).Selected <> True Then
                    dgv.ClearSelection()
                    dgv.Rows(cel.RowIndex).Cells(cel.ColumnIndex).Selected = True
                End If
                ' Column 0 holds the row labels and is never charted, so the toggle item is hidden
                ' for it.
                If cel.ColumnIndex > 0 Then
                    chonToolStripMenuItem.Visible = True
                    ' The item's text and Checked state reflect whether the clicked column is
                    ' already marked; chonToolStripMenuItem_Click relies on Checked to decide
                    ' which way to toggle.
                    If dgv.Columns(cel.ColumnIndex).DefaultCellStyle.BackColor = Color.DarkOrange Then
                        chonToolStripMenuItem.Text = "Bỏ chọn"
                        chonToolStripMenuItem.Checked = True
                    Else
                        chonToolStripMenuItem.Text = "Chọn"
                        chonToolStripMenuItem.Checked = False
                    End If
                Else
                    chonToolStripMenuItem.Visible = False
                End If
                ' A click on a header or empty area gives row index −1, so the row lookup above
                ' throws, the Catch swallows it and no menu appears.
                ContextMenuStrip1.Show(dgv, New Point(e.X, e.Y))
            Catch ex As Exception
            End Try
        Else
            ContextMenuStrip1.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Applies one toggle to the whole span from the leftmost to the rightmost selected column,
    ''' including unselected columns in between, then redraws the chart.
    ''' </summary>
    Private Sub chonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles chonToolStripMenuItem.Click
        Dim leftcolum, rightcolum As Integer
        ' Finds the smallest and largest selected column index; for cells in columns 0, 2 and 4
        ' this gives 0 and 4.
        For j = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
            If j = 0 Then
                leftcolum = dgv.SelectedCells(j).ColumnIndex
                rightcolum = dgv.SelectedCells(j).ColumnIndex
            Else
                If leftcolum > dgv.SelectedCells(j).ColumnIndex Then leftcolum = dgv.SelectedCells(j).ColumnIndex
                If rightcolum < dgv.SelectedCells(j).ColumnIndex Then rightcolum = dgv.SelectedCells(j).ColumnIndex
            End If
        Next
        ' Keeps the label column out of the span; with no selection both bounds stay 0, so after
        ' this the loop 1 To 0 runs no times.
        If leftcolum < 1 Then leftcolum = 1
        ' Checked means the clicked column was already marked, so the whole span is cleared;
        ' otherwise the whole span is marked.
        If chonToolStripMenuItem.Checked Then
            For i = leftcolum To rightcolum
                dgv.Columns(i).DefaultCellStyle.BackColor = Color.White
            Next
        Else
            For i = leftcolum To rightcolum
                dgv.Columns(i).DefaultCellStyle.BackColor = Color.DarkOrange
            Next
        End If
        hienthibieudoToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Marks every column except the label column and redraws the chart.
    ''' </summary>
    Private Sub chontatcaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles chontatcaToolStripMenuItem.Click
        For i = 1 To dgv.Columns.Count - 1
            dgv.Columns(i).DefaultCellStyle.BackColor = Color.DarkOrange
        Next
        hienthibieudoToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Rebuilds the chart from scratch on each call: one series per DarkOrange column, one point
    ''' per grid row, using the current chart type and grouping.
    ''' </summary>
    Private Sub hienthibieudoToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ccchart.Series.Clear()
        For j = 1 To dgv.Columns.Count - 1
            If dgv.Columns(j).DefaultCellStyle.BackColor = Color.DarkOrange Then
                ' The series takes the column header as its name, and the chart type is the
                ' selected number from the Load table cast to a ViewType.
                Dim ser = New DevExpress.XtraCharts.Series(dgv.Columns(j).HeaderText, CType(cbbloaibieudo.SelectedValue, DevExpress.XtraCharts.ViewType))
                For i = 0 To dgv.Rows.Count - 1
                    Dim ngay
                    ' Month labels get a "T" prefix, so the argument is text and not a date.
                    If cbbkieugop.SelectedIndex = 1 And cbbphantich.SelectedIndex < 3 Then
                        ngay = "T" & dgv.Rows(i).Cells(0).Value.ToString
                    Else
                        ngay = dgv.Rows(i).Cells(0).Value
                    End If
                    ' Values are read through their text with strtodouble, so blank and formatted
                    ' cells go through the same conversion.
                    ser.Points.Add(New DevExpress.XtraCharts.SeriesPoint(ngay, strtodouble(dgv.Rows(i).Cells(j).Value.ToString)))
                Next
                ser.CrosshairLabelPattern = "{S} : {V:#,##0.###}"
                ' Pie types 5 and 50 show each slice's percentage of the series.
                If cbbloaibieudo.SelectedValue = 50 Or cbbloaibieudo.SelectedValue = 5 Then
                    If Me.cbbkieugop.SelectedIndex = 0 Then
                        ser.Label.TextPattern = "{A:dd/MM/yyyy}: {VP:p0}"
                    Else
                        ser.Label.TextPattern = "{A:Tháng MM/yyyy}: {VP:p0}"
                    End If
                    ' Only the 2D pie (5) gets a series title.
                    If cbbloaibieudo.SelectedValue <> 50 Then
                        Dim pieView = CType(ser.View, DevExpress.XtraCharts.PieSeriesView)
                        pieView.Titles.Add(New DevExpress.XtraCharts.SeriesTitle())
                        pieView.Titles(0).Text = "Phần trăm " & dgv.Columns(j).HeaderText
                    End If
                Else
                End If
                ccchart.Series.Add(ser)
            End If
        Next
        Try
            ' Pie charts have no XY diagram, so TryCast gives Nothing and the axis setup is
            ' skipped.
            Dim dia As DevExpress.XtraCharts.XYDiagram = TryCast(ccchart.Diagram, DevExpress.XtraCharts.XYDiagram)
            If Not dia Is Nothing Then
                dia.AxisY.Title.Text = "VNĐ"
                If Me.cbbkieugop.SelectedIndex = 0 Then
                    dia.AxisX.Title.Text = "Ngày"
                    dia.AxisX.Label.TextPattern = "{V:dd/MM}"
                Else
                    dia.AxisX.Title.Text = "Tháng"
                    dia.AxisX.Label.TextPattern = "{V}"
                End If
                dia.DefaultPane.Weight = 2
                ' Types 2 and 46 are the percentage column types, so the Y axis shows percent; all
                ' other types show currency.
                If cbbloaibieudo.SelectedValue = 2 Or cbbloaibieudo.SelectedValue = 46 Then
                    dia.AxisY.Label.TextPattern = "{V:p0}"
                Else
                    dia.AxisY.Label.TextPattern = "{V:C0}"
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the chart type only redraws the chart from the grid; it does not query again.
    ''' </summary>
    Private Sub cbbloaibieudo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbloaibieudo.SelectedIndexChanged
        If Not run Then Exit Sub
        hienthibieudoToolStripMenuItem_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Switching between day and month grouping changes the picker format and requeries, because
    ''' the grouping is part of the SQL.
    ''' </summary>
    Private Sub cbbkieugop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbkieugop.SelectedIndexChanged
        If Not run Then Exit Sub
        If Me.cbbkieugop.SelectedIndex = 1 And cbbphantich.SelectedIndex < 3 Then
            dtp1.CustomFormat = "MM/yyyy"
            dtp2.CustomFormat = "MM/yyyy"
        Else
            dtp1.CustomFormat = "dd/MM/yyyy"
            dtp2.CustomFormat = "dd/MM/yyyy"
        End If
        btnxem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Fills the blank space below the last row with empty row outlines drawn from a single bitmap,
    ''' so the grid looks ruled all the way down.
    ''' </summary>
    Private Sub dgv_Paint(sender As Object, e As PaintEventArgs) Handles dgv.Paint
        Dim rowEndIndex As Integer

        'lấy số dòng thực tế của datagridview
        If dgv.AllowUserToAddRows Then
            ' With the add-row enabled, NewRowIndex is the last row index and the new row is
            ' counted too.
            rowEndIndex = dgv.NewRowIndex
        Else
            rowEndIndex = dgv.Rows.Count - 1
        End If

        'lấy kích thước cột tiêu đề hàng nếu hiển thị
        Dim rowHeaderWidth As Integer
        If dgv.RowHeadersVisible Then
            rowHeaderWidth = dgv.RowHeadersWidth
        Else
            rowHeaderWidth = 1
        End If

        ' Lấy chiều cao của row template, cột tiêu đề và tính chiều cao của các dòng dữ liệu thực
        Dim rowTemplateHeight As Integer = dgv.RowTemplate.Height
        Dim columnHeaderHeight As Integer = dgv.ColumnHeadersHeight
        ' Assumes every row has the template height. Example: header 25, rows 22, row end index 4
        ' gives 25 + 22 × 5 = 135.
        Dim rowsTotalHeight As Integer = columnHeaderHeight + rowTemplateHeight * (rowEndIndex + 1)

        'So sánh chiều cao khoảng trống với chiều cao của hàng và vẽ nhóm các ô rỗng
        If dgv.Height - rowsTotalHeight > rowTemplateHeight Then

            ' One blank row is drawn once into this bitmap and then stamped down the free space.
            Dim rowTemplateBitmap As New Bitmap(dgv.Width, rowTemplateHeight)

            'Tạo đối tượng graphic từ bitmap 
            Dim g As Graphics = Graphics.FromImage(rowTemplateBitmap)

            'Vẽ khung của ô rỗng sử dụng pen Lavender
            Dim borderRect As New Rectangle(0, 0, dgv.Width, rowTemplateHeight)
            g.DrawRectangle(Pens.Lavender, borderRect)

            Dim fleRect As New Rectangle(1, 1, dgv.Width, rowTemplateHeight)
            g.FillRectangle(SystemBrushes.Window, fleRect)

            'Đổ màu nền cho cột tiêu đề
            Dim rowHeaderRect As New Rectangle(2, 2, rowHeaderWidth, rowTemplateHeight)
            ' The row header part is filled with the grid's default cell back color.
            Using headerBrush As New SolidBrush(dgv.DefaultCellStyle.BackColor)
                g.FillRectangle(headerBrush, rowHeaderRect)
            End Using

            'Vẽ đường biên của ô rỗng nhóm 
            Dim columnX As Integer = rowHeaderWidth
            ' A line is drawn at the right edge of each visible column, adding widths from the end
            ' of the row header.
            For Each c As DataGridViewColumn In dgv.Columns
                If c.Visible Then
                    columnX += c.Width
                    g.DrawLine(Pens.Lavender, New Point(columnX, 0), New Point(columnX, rowTemplateHeight))
                End If
            Next

            'tính số dòng rỗng
            Dim rowsCount As Integer = (dgv.Height - rowsTotalHeight) \ rowTemplateHeight


            'lần lượt vẽ nhóm dòng rỗng từ lưới lên toàn bộ dữ liệu
            For i As Integer = 0 To rowsCount
                ' The loop runs rowsCount + 1 times to cover the last partial row. Example: height
                ' 400 and used height 135 leave 265, 265 \ 22 = 12, so 13 copies are drawn; the
                ' last one starts at 399 and is clipped.
                e.Graphics.DrawImage(rowTemplateBitmap, 0, rowsTotalHeight + i * rowTemplateHeight)
            Next
            ' The graphics and bitmap are made anew on every paint and released here.
            g.Dispose()
            rowTemplateBitmap.Dispose()

        End If
    End Sub
End Class
