' Shows the system log, joined to room names, for a chosen time window and optional search text,
' and can export the result to Excel. Picking a preset in cbbchonthoigian computes the dtp1/dtp2
' bounds, reloads the grid through btnxem_Click and saves the choice to Setting. Editing the
' pickers by hand, or typing in the search box, also reloads the grid. Custom bounds are saved
' only while preset 0 is selected, so that preset restores them on the next open.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Imports System.Data
Public Class frmnhatkyhethong
    Private Sub frmNHATKY_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Assigning SelectedIndex raises SelectedIndexChanged only when the value differs. The
        ' explicit call below makes sure the range and grid are loaded either way, so the handler
        ' may run twice.
        cbbchonthoigian.SelectedIndex = setting.chonthoigian_index
        cbbchonthoigian_SelectedIndexChanged(sender, e)
        dich(Me)
    End Sub

    Private Sub btnxem_Click(sender As Object, e As EventArgs) Handles btnxem.Click
        ' The search text goes through smartseach and has single quotes doubled before it is put
        ' into both LIKE patterns. Both date bounds are inclusive and are passed in the same order
        ' as @datetime1 and @datetime2. The left join keeps entries with no matching room, and
        ' newest ids come first.
        dgv.DataSource = db.filltb("select id as [STT], tai_khoan as [Tài Khoản], tac_dong as [Tác Động], nhatky.thoi_gian as [Thời Gian], ten_phong as [Tên phòng], mathuephong as [Mã thuê phòng] from nhatky left join phong on nhatky.maphong = phong.ma_phong WHERE ( tac_dong like '%" + smartseach(txttimkiem.Text).Replace("'", "''") + "%' or mathuephong like '%" + smartseach(txttimkiem.Text).Replace("'", "''") + "%' ) and nhatky.thoi_gian >= @datetime1 and nhatky.thoi_gian <= @datetime2 order by id desc", dtp1.Value, dtp2.Value)
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets dtp1 and dtp2 from the selected preset, then reloads the grid and saves the preset.
    ''' Cases 1 and 2 build today's cutoff from Setting.mailngay_chot plus today's date.
    ''' </summary>
    Private Sub cbbchonthoigian_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonthoigian.SelectedIndexChanged
        cbbnhanvien.Visible = False
        cbbbatdauca.Visible = False
        Select Case cbbchonthoigian.SelectedIndex
            Case 0
                dtp1.Value = Setting.chondate1
                dtp2.Value = Setting.chondate2
            ' This is the current cutoff-to-cutoff day. With a 06:00 cutoff at 10:00 now, today's
            ' 06:00 has passed, so the range is today 06:00 to tomorrow 06:00.
            Case 1
                Dim x As String = Setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = Date.ParseExact(x, "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value < frmMAIN.ngaygio Then
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            ' This is the last completed cutoff day. With the same 06:00 and 10:00, the range is
            ' yesterday 06:00 to today 06:00.
            Case 2
                Dim x As String = Setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = Date.ParseExact(x, "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value > frmMAIN.ngaygio Then
                    dtp2.Value -= New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 3
                dtp1.Value = frmMAIN.ngaygio.Date
                ' One minute past now keeps entries written at the current minute inside the
                ' inclusive bound.
                dtp2.Value = frmMAIN.ngaygio + New TimeSpan(0, 1, 0)
            Case 4
                dtp2.Value = frmMAIN.ngaygio
                dtp1.Value = frmMAIN.ngaygio - New TimeSpan(24, 0, 0)
            Case 5
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio.Date
            Case 6
                ' Starting from yesterday, it steps back to a Sunday. On a Monday this gives
                ' yesterday; on a Sunday it gives the Sunday six days earlier.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio
                While (dtp1.Value.DayOfWeek <> DayOfWeek.Sunday)
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While
            Case 7
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio
                While (dtp1.Value.DayOfWeek <> DayOfWeek.Monday)
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While
            Case 8

                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(7, 0, 0, 0)
            Case 9
                ' Both ends search from last week. On a Wednesday, the start moves from the
                ' previous Wednesday back to Sunday, ten days ago. The end moves from the previous
                ' Thursday forward to Sunday, three days ago.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
                While (dtp1.Value.DayOfWeek <> DayOfWeek.Sunday)
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While
                While (dtp2.Value.DayOfWeek <> DayOfWeek.Sunday)
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End While
            Case 10
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
                While (dtp1.Value.DayOfWeek <> DayOfWeek.Monday)
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While
                While (dtp2.Value.DayOfWeek <> DayOfWeek.Monday)
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End While
            Case 11
                ' Gives last week's Monday at midnight through Saturday at midnight.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                While (dtp1.Value.DayOfWeek <> DayOfWeek.Monday)
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While
                dtp2.Value = dtp1.Value
                While (dtp2.Value.DayOfWeek <> DayOfWeek.Saturday)
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End While
            Case 12
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(14, 0, 0, 0)
            Case 13
                dtp2.Value = frmMAIN.ngaygio
                dtp1.Value = New DateTime(dtp2.Value.Year, dtp2.Value.Month, 1)
            Case 14
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(30, 0, 0, 0)
            Case 15
                ' Stepping back one day from the first of this month lands in the previous month,
                ' which is then reset to its day 1. This yields the whole previous calendar month.
                dtp2.Value = New DateTime(frmMAIN.ngaygio.Year, frmMAIN.ngaygio.Month, 1)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0, 0)
                dtp1.Value = New DateTime(dtp1.Value.Year, dtp1.Value.Month, 1)
            Case 16
                ' Only shows and clears the combo, so the bounds keep their previous values.
                cbbnhanvien.Visible = True
                cbbnhanvien.Text = Nothing
        End Select
        btnxem_Click(sender, e)
        Setting.chonthoigian_index = cbbchonthoigian.SelectedIndex
        ' Uses the same key 31 that the Leave handlers use for the custom bounds.
        Setting.Update_dk(31, cbbchonthoigian.SelectedIndex)
    End Sub

    Private Sub dtp1_Leave(sender As Object, e As EventArgs) Handles dtp1.Leave
        btnxem_Click(sender, e)
        ' Only the custom preset stores hand-edited bounds. Case 0 reads them back.
        If cbbchonthoigian.SelectedIndex = 0 Then
            Setting.chondate1 = dtp1.Value
            Setting.Update_value1(31, Setting.chondate1.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub


    Private Sub dtp2_Leave(sender As Object, e As EventArgs) Handles dtp2.Leave
        btnxem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            Setting.chondate2 = dtp2.Value
            Setting.Update_value2(31, Setting.chondate2.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        ' The grid's source is the DataTable from btnxem_Click, so the export matches the current
        ' filter.
        Dim table As DataTable = dgv.DataSource
        exportxls.export("nhatkyhethong.xls", table, New String() {"Nhật ký hệ thống", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), Setting.tennhanghi, Setting.diachinn, Setting.sdt}, New Integer() {0}, True, True, "")
    End Sub

    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        ' Every keystroke reruns the query.
        btnxem_Click(sender, e)
    End Sub

    Private Sub dgv_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
        ' Row headers show 1-based numbers, independent of the STT id column.
        dgv.Rows(e.RowIndex).HeaderCell.Value = CStr(e.RowIndex + 1) 'dang so
        Dim idx = e.ColumnIndex
        ' Integer and double columns get thousands separators with up to three decimals, and nulls
        ' show as 0.
        If dgv.Columns(idx).ValueType = Type.GetType("System.Int32") Or dgv.Columns(idx).ValueType = Type.GetType("System.Double") Then
            dgv.Columns(idx).DefaultCellStyle.Format = "#,##0.###"
            dgv.Columns(idx).DefaultCellStyle.NullValue = "0"
        End If
        If dgv.Columns(idx).ValueType = Type.GetType("System.DateTime") Then
            dgv.Columns(idx).DefaultCellStyle.Format = "HH:mm dd/MM/yy"
        End If

    End Sub

End Class
