Option Compare Text
Partial Public Class frmbaocao_doanhthu
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds up the visible rows of dgv into txt_tong_tien: the "Thu thực" column, or the
    ''' "Thành Tiền" column in the per-line report, which has no "Thu thực".
    ''' </summary>
    Private Sub tinhtong()
        Dim cot As String = "Thu thực"
        If Not dgv.Columns.Contains(cot) Then cot = "Thành Tiền"
        Dim tong As Double = 0
        If dgv.Columns.Contains(cot) Then
            For i As Integer = 0 To dgv.Rows.Count - 1
                If dgv.Rows(i).Visible Then
                    tong = tong + strtodouble(Convert.ToString(dgv.Rows(i).Cells(cot).Value))
                End If
            Next
        End If
        txt_tong_tien.Value = tong
    End Sub

    ''' <summary>
    ''' Exports the rows and columns shown in dgv, with the totals per currency of dgvtongtien,
    ''' and opens the file. Every number column gets a sum on the totals line.
    ''' </summary>
    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        Dim dt As New DataTable
        Dim cots As New List(Of Integer)
        For j As Integer = 0 To dgv.ColumnCount - 1
            If dgv.Columns(j).Visible Then
                cots.Add(j)
                ' A caption met twice (after "phòng" became "bàn") falls back to the column name.
                Dim ten As String = dgv.Columns(j).HeaderText
                If dt.Columns.Contains(ten) Then ten = dgv.Columns(j).Name
                dt.Columns.Add(ten, If(dgv.Columns(j).ValueType, GetType(String)))
            End If
        Next
        For i As Integer = 0 To dgv.Rows.Count - 1
            If dgv.Rows(i).Visible Then
                Dim dong As DataRow = dt.NewRow()
                For k As Integer = 0 To cots.Count - 1
                    Dim giatri As Object = dgv.Rows(i).Cells(cots(k)).Value
                    dong(k) = If(giatri Is Nothing, DBNull.Value, giatri)
                Next
                dt.Rows.Add(dong)
            End If
        Next
        ' The first entry is the number of leading columns under the "TỔNG CỘNG" caption, the
        ' others the number columns counted from 1.
        Dim tongcong As New List(Of Integer)
        For k As Integer = 0 To dt.Columns.Count - 1
            Dim kieu As Type = dt.Columns(k).DataType
            If kieu Is GetType(Double) Or kieu Is GetType(Integer) Or kieu Is GetType(Long) Or kieu Is GetType(Decimal) Or kieu Is GetType(Single) Then
                If tongcong.Count = 0 Then tongcong.Add(k)
                tongcong.Add(k + 1)
            End If
        Next
        ' The currency totals go label first, amount second.
        Dim dttongtien As New DataTable
        dttongtien.Columns.Add("Loại tiền")
        dttongtien.Columns.Add("Số tiền")
        For i As Integer = 0 To dgvtongtien.Rows.Count - 1
            dttongtien.Rows.Add(Convert.ToString(dgvtongtien.Rows(i).Cells(1).Value), Convert.ToString(dgvtongtien.Rows(i).Cells(0).Value))
        Next
        Dim tieude As String = "Báo cáo doanh thu"
        Select Case loaibaocao
            Case bcType.baocaonhanphong
                tieude = "Báo cáo nhận phòng"
            Case bcType.baocaotraphong
                tieude = "Báo cáo trả phòng"
            Case bcType.baocaogiaodich
                tieude = "Báo cáo giao dịch"
            Case bcType.baocaotraphongchitiet
                tieude = "Báo cáo trả phòng chi tiết"
        End Select
        Dim dong2 As String = "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy")
        If loaibaocao = bcType.baocaogiaodich Then
            dong2 = If(nv = "", "Tất cả nhân viên", "Nhân viên : " & nv)
        End If
        exportxls.export(CType(loaibaocao, bcType).ToString & ".xls", dt, dttongtien, {tieude, dong2, setting.tennhanghi, setting.diachinn, setting.sdt}, tongcong.ToArray, True, True, dtp2.Value.ToString("_yyyy_MM_dd_"))
    End Sub

    ''' <summary>
    ''' Sets the period of the chosen preset, reloads, and keeps the choice for the next opening.
    ''' </summary>
    Private Sub cbbchonthoigian_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonthoigian.SelectedIndexChanged
        cbbnhanvien.Visible = False
        cbbbatdauca.Visible = False
        If cbbchonthoigian.SelectedIndex = 16 Then
            ' Shift mode keeps the current range until a shift is picked in cbbbatdauca.
            cbbnhanvien.Visible = True
            cbbnhanvien.Text = Nothing
        Else
            frmbaocaomau.chonthoigian(cbbchonthoigian.SelectedIndex, dtp1, dtp2)
        End If
        btn_xem_Click(sender, e)
        setting.chonthoigian_index = cbbchonthoigian.SelectedIndex
        setting.Update_dk(31, cbbchonthoigian.SelectedIndex)
    End Sub

    ''' <summary>Lists the shifts of the chosen staff member in cbbbatdauca.</summary>
    Private Sub cbbnhanvien_DropDownClosed(sender As Object, e As EventArgs) Handles cbbnhanvien.DropDownClosed
        If cbbnhanvien.SelectedIndex >= 0 Then
            cbbbatdauca.DataSource = giaoca.filltb(CStr(cbbnhanvien.SelectedValue))
            cbbbatdauca.DisplayMember = giaoca._thoigian
            cbbbatdauca.ValueMember = giaoca._thoigian
            cbbbatdauca.Visible = True
            cbbbatdauca.Text = Nothing
        Else
            cbbbatdauca.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Leaving a date box reloads the report. Only the custom choice (index 0) keeps the date.
    ''' </summary>
    Private Sub dtp1_Leave(sender As Object, e As EventArgs) Handles dtp1.Leave
        btn_xem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate1 = dtp1.Value
            setting.Update_value1(31, setting.chondate1.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    Private Sub dtp2_Leave(sender As Object, e As EventArgs) Handles dtp2.Leave
        btn_xem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate2 = dtp2.Value
            setting.Update_value2(31, setting.chondate2.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    ''' <summary>
    ''' Fills dgvdichvu with the services of the invoice in the current row of dgv, grouped by
    ''' name, price and unit when ckbnhom is ticked and one line per order when not, and
    ''' dgvchothue with the rentals of its stay. Room invoices (tlhd 0, 1, 2) take the services
    ''' of their stay, sales invoices (tlhd 4, 5) those of their batch; the stays report takes
    ''' the stay in column 1. Nothing is read while the services panel is hidden.
    ''' </summary>
    Private Sub ckbnhom_CheckedChanged(sender As Object, e As EventArgs) Handles ckbnhom.CheckedChanged
        If Not ckbdichvu.Checked Then Exit Sub
        dgvdichvu.DataSource = Nothing
        dgvchothue.Rows.Clear()
        If dgv.CurrentRow Is Nothing Then Exit Sub
        Dim mathuephong As String = ""
        Dim malohang As Integer = 0
        Try
            If loaibaocao = bcType.baocaonhanphong Then
                mathuephong = Convert.ToString(dgv.CurrentRow.Cells(1).Value).Trim
            Else
                Dim sohoadon As String = Convert.ToString(dgv.CurrentRow.Cells(0).Value).Trim
                If sohoadon = "" Then Exit Sub
                Dim hdtp As New hoadontraphong(sohoadon)
                If hdtp.tlhd = 0 Or hdtp.tlhd = 1 Or hdtp.tlhd = 2 Then
                    mathuephong = hdtp.mathuephong
                ElseIf hdtp.tlhd = 4 Or hdtp.tlhd = 5 Then
                    malohang = hdtp.malohang
                End If
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        If mathuephong <> "" Then
            If ckbnhom.Checked Then
                dgvdichvu.DataSource = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi as [Đơn vị] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = @str and tllohang = 2 group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia, chi_tiet_lo_hang.don_vi", mathuephong)
            Else
                dgvdichvu.DataSource = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], so_luong as [Số lượng], thanh_tien as [Thành Tiền], chi_tiet_lo_hang.don_vi as [Đơn vị], date as [Thời gian] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = @str and tllohang = 2", mathuephong)
            End If
            Dim tb As DataTable = db.filltb("select madichvu, tendichvu, soluong, dongia, donvi, thanhtien, batdau, ketthuc, tinhtrang, mathue, makho from thuedo where mathuephong = @str", mathuephong)
            For i As Integer = 0 To tb.Rows.Count - 1
                ' tinhtrang 1 is a returned item.
                Dim tinhtrang As String = If(strtoint(tb.Rows(i)(8).ToString) = 1, "Đã trả", "Đang thuê")
                dgvchothue.Rows.Add(tb.Rows(i)(0), tb.Rows(i)(1), tb.Rows(i)(2), tb.Rows(i)(3), tb.Rows(i)(4), tb.Rows(i)(5), tb.Rows(i)(6), tb.Rows(i)(7), tinhtrang, tinhtrang, tb.Rows(i)(8), tb.Rows(i)(9), False, tb.Rows(i)(10))
            Next
        ElseIf malohang <> 0 Then
            If ckbnhom.Checked Then
                dgvdichvu.DataSource = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi as [Đơn vị] from chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and chi_tiet_lo_hang.ma_lo_hang = @str group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia, chi_tiet_lo_hang.don_vi", malohang.ToString)
            Else
                dgvdichvu.DataSource = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], so_luong as [Số lượng], thanh_tien as [Thành Tiền], chi_tiet_lo_hang.don_vi as [Đơn vị] from chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and chi_tiet_lo_hang.ma_lo_hang = @str", malohang.ToString)
            End If
        End If
    End Sub

    ''' <summary>Shows or hides the services panel, then fills it for the current row.</summary>
    Private Sub ckbdichvu_CheckedChanged(sender As Object, e As EventArgs) Handles ckbdichvu.CheckedChanged
        GroupPanel5.Visible = ckbdichvu.Checked
        ckbnhom_CheckedChanged(sender, e)
    End Sub

End Class
