' Shows a log of card writes from the thetu table, joined to phong, for a time range chosen either
' from a preset list or with two date pickers. Choosing a preset fills the pickers, reloads the
' grid through btnxem_Click and stores the chosen index in setting. Leaving a picker also reloads
' the grid, and for preset 0 it stores that picker's value. The grid's DataTable is what the
' export button writes out, and cell formatting numbers the rows and formats number and date
' columns.
Option Compare Text

Public Class frmnhatkyghithe

    Private Sub frmlichsu_thu_tien_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbchonthoigian.SelectedIndex = setting.chonthoigian_index

        ' Called directly so the pickers and grid are filled even when assigning the index raises
        ' no change event.
        cbbchonthoigian_SelectedIndexChanged(sender, e)

        Cac_ham_dung_chung.dich(Me)
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub cbbchonthoigian_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonthoigian.SelectedIndexChanged
        ' Both extra combos are hidden on every change. Only preset 16 shows cbbnhanvien again,
        ' and cbbbatdauca stays hidden.
        cbbnhanvien.Visible = False

        cbbbatdauca.Visible = False
        Select Case cbbchonthoigian.SelectedIndex
            Case 0
                dtp1.Value = setting.chondate1
                dtp2.Value = setting.chondate2
            Case 1
                ' setting.mailngay_chot must be in HH:mm form, or ParseExact throws. If the
                ' cut-off time today has already passed, the end moves to tomorrow. With cut-off
                ' 06:00 and now 10:00, the range is 06:00 today to 06:00 tomorrow.
                Dim ngay As String = setting.mailngay_chot + frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = Date.ParseExact(ngay, "HH:mm dd/MM/yyyy", Nothing)

                If dtp2.Value < frmMAIN.ngaygio Then
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End If

                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 2
                ' This is the previous cut-off period. If today's cut-off is still ahead, the end
                ' moves back a day. With cut-off 06:00 and now 10:00, the range is 06:00 yesterday
                ' to 06:00 today.
                Dim ngay As String = setting.mailngay_chot + frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
                dtp2.Value = Date.ParseExact(ngay, "HH:mm dd/MM/yyyy", Nothing)

                If dtp2.Value > frmMAIN.ngaygio Then
                    dtp2.Value -= New TimeSpan(1, 0, 0, 0)
                End If

                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)

            Case 3
                dtp1.Value = frmMAIN.ngaygio.Date
                ' The range runs from midnight today to one minute past now.
                dtp2.Value = frmMAIN.ngaygio + New TimeSpan(0, 1, 0)
            Case 4
                dtp2.Value = frmMAIN.ngaygio
                dtp1.Value = frmMAIN.ngaygio - New TimeSpan(24, 0, 0)

            Case 5
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio.Date
            Case 6
                ' The walk starts from yesterday, so a Monday gives yesterday's Sunday. A Sunday
                ' gives the Sunday a week earlier.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio

                While dtp1.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While

            Case 7
                ' The same walk stops on a Monday, so on a Monday the start is the previous week's
                ' Monday.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio
                While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While
            Case 8
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(7, 0, 0, 0)
            Case 9
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)

                ' The start walks from the day a week ago and the end from the day after it. The
                ' start moves back to a Sunday and the end moves forward to a Sunday at 00:00.
                While dtp1.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While

                While dtp2.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End While
            Case 10
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)

                While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While

                While dtp2.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End While
            Case 11
                ' The start is the Monday on or before the day a week ago. The end is the
                ' following Saturday at 00:00.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)

                While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value -= New TimeSpan(1, 0, 0, 0)
                End While
                dtp2.Value = dtp1.Value

                While dtp2.Value.DayOfWeek <> DayOfWeek.Saturday
                    dtp2.Value += New TimeSpan(1, 0, 0, 0)
                End While
            Case 12
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(14, 0, 0, 0)
            Case 13
                dtp2.Value = frmMAIN.ngaygio
                dtp1.Value = New Date(dtp2.Value.Year, dtp2.Value.Month, 1)
            Case 14
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(30, 0, 0, 0)
            Case 15
                dtp2.Value = New Date(frmMAIN.ngaygio.Year, frmMAIN.ngaygio.Month, 1)
                ' The end is 00:00 on the first of the current month. One day earlier falls in the
                ' previous month, which is then snapped to its first day, giving the whole
                ' previous month.
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0, 0)
                dtp1.Value = New Date(dtp1.Value.Year, dtp1.Value.Month, 1)
            Case 16
                ' This choice leaves both pickers unchanged and only shows and clears the
                ' cbbnhanvien combo.
                cbbnhanvien.Visible = True

                cbbnhanvien.Text = Nothing
        End Select

        btnxem_Click(sender, e)

        ' The grid is reloaded before the index is saved. Key 31 is the same one the picker
        ' handlers use for the stored dates.
        setting.chonthoigian_index = cbbchonthoigian.SelectedIndex
        setting.Update_dk(31, CStr(cbbchonthoigian.SelectedIndex))
    End Sub

    Private Sub dtp1_Leave(sender As Object, e As EventArgs) Handles dtp1.Leave
        btnxem_Click(sender, e)

        ' Only the free-range choice 0 keeps picker values. Case 0 reads them back, and the string
        ' format matches the one the presets parse.
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate1 = dtp1.Value
            setting.Update_value1(31, setting.chondate1.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    Private Sub dtp2_Leave(sender As Object, e As EventArgs) Handles dtp2.Leave
        btnxem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate2 = dtp2.Value
            setting.Update_value2(31, setting.chondate2.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    Private Sub btnxem_Click(sender As Object, e As EventArgs) Handles btnxem.Click
        ' This is the number of leading characters of phong.makhoa compared with
        ' thetu.makhoaphong. It is 8 normally, or 6 when loaikhoatu is 4, and Mid counts from 1.
        Dim tuple As Integer = 8
        If setting.loaikhoatu = 4 Then tuple = 6

        ' A row is listed when either its write time or its expiry lies within the picker range,
        ' bounds included. Rows are sorted by expiry, newest first.
        dgv.DataSource = db.filltb("select mathuephong as [Mã thuê phòng], ten_phong as [Tên phòng], ngaybatdau as [Thời gian ghi], hansudung as [Hạn sử dụng], xoa as [Tình trạng]  from thetu left join phong on thetu.makhoaphong = mid(phong.makhoa,1," + tuple.ToString + ") " _
                                   + " where ( ngaybatdau >= @datetime1 and ngaybatdau <= @datetime2 ) or " _
                                   + " ( hansudung >= @datetime1 and hansudung <= @datetime2 ) order by hansudung desc", dtp1.Value, dtp2.Value)

    End Sub

    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        ' This relies on the grid's source being the DataTable set by btnxem_Click.
        Dim tb As DataTable = CType(dgv.DataSource, DataTable)
        exportxls.export("nhatkyghithe.xls", tb, {"Nhật ký ghi thẻ", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {0}, True, True, "")
    End Sub

    Private Sub dgv_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
        ' Each row header is set to its 1-based position whenever one of its cells is formatted.
        dgv.Rows(e.RowIndex).HeaderCell.Value = CStr(e.RowIndex + 1)

        With dgv
            Dim i As Integer = e.ColumnIndex
            ' Integer and double columns get thousands separators and up to three decimals, and
            ' empty cells show 0.
            If .Columns(i).ValueType Is Type.GetType("System.Int32") Or .Columns(i).ValueType Is Type.GetType("System.Double") Then
                .Columns(i).DefaultCellStyle.Format = "#,##0.###"
                .Columns(i).DefaultCellStyle.NullValue = "0"
            End If

            If .Columns(i).ValueType Is Type.GetType("System.DateTime") Then
                .Columns(i).DefaultCellStyle.Format = "HH:mm dd/MM/yy"
            End If
        End With
    End Sub
End Class
