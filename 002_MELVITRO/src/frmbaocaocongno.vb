Option Compare Text
''' <summary>
''' Debts: rentals still owing (thue_phong.cong_no) or supplier batches not yet paid (lo_hang.conno,
''' tllohang 1), over the chosen period.
''' </summary>
Public Class frmbaocaocongno
    Private Sub frmbaocaocongno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbbloai.SelectedIndex = 0
        cbbnhanvien.DataSource = nguoidung.filltb()
        cbbnhanvien.ValueMember = nguoidung._taikhoan
        cbbnhanvien.DisplayMember = nguoidung._tennguoidung
        ' Setting the index raises SelectedIndexChanged, which sets the range and loads the grid.
        cbbchonthoigian.SelectedIndex = setting.chonthoigian_index
        dich(Me)
    End Sub

    Private Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_xem.Click
        Dim dt As DataTable
        If cbbloai.SelectedIndex = 1 Then
            dt = db.filltb("select lo_hang.id as [Mã lô hàng], lo_hang.date as [Thời gian], khach.hoten as [Nhà cung cấp], khach.dienthoai as [Điện thoại], lo_hang.nhan_vien as [Nhân viên], lo_hang.so_tien as [Tổng tiền], lo_hang.so_tien - lo_hang.conno as [Đã thanh toán], lo_hang.conno as [Còn nợ] from lo_hang left join khach on lo_hang.nhacungcap = khach.makhach where lo_hang.tllohang = 1 and lo_hang.conno <> 0 and lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 order by lo_hang.date desc", dtp1.Value, dtp2.Value)
        Else
            dt = db.filltb("select thue_phong.hd_thue as [Mã thuê phòng], phong.ten_phong as [Tên phòng], khach.hoten as [Tên khách], khach.dienthoai as [Điện thoại], thue_phong.nhan_phong as [Nhận phòng], A.thanhtoan as [Thanh toán], A.tongtien as [Tổng tiền], A.tongtien - thue_phong.cong_no as [Đã thanh toán], thue_phong.cong_no as [Còn nợ], thue_phong.ghi_chu as [Ghi chú] from ((( thue_phong left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach on thue_phong.makhach = khach.makhach ) left join ( select ma_hd, max(date) as thanhtoan, sum(tongtien) as tongtien from hoa_don_tra_phong group by ma_hd ) as A on A.ma_hd = thue_phong.hd_thue ) where thue_phong.cong_no <> 0 and thue_phong.nhan_phong >= @datetime1 and thue_phong.nhan_phong <= @datetime2 order by thue_phong.nhan_phong desc", dtp1.Value, dtp2.Value)
        End If
        dgv.DataSource = dt
        txttongtien.Value = strtodouble(dt.Compute("Sum([Tổng tiền])", "").ToString)
        txtdathanhtoan.Value = strtodouble(dt.Compute("Sum([Đã thanh toán])", "").ToString)
        txtconno.Value = strtodouble(dt.Compute("Sum([Còn nợ])", "").ToString)
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Private Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxuatexcel.Click
        Dim dt = DirectCast(dgv.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim tieude As String() = {"Báo cáo công nợ - " & cbbloai.Text, "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}
        ' The sums are the last three columns of either query.
        Dim n As Integer = dt.Columns.Count
        If cbbloai.SelectedIndex = 1 Then
            exportxls.export("baocaocongno.xls", dt, tieude, {n - 3, n - 2, n - 1, n}, True, True, "")
        Else
            exportxls.export("baocaocongno.xls", dt, tieude, {n - 4, n - 3, n - 2, n - 1}, True, True, "")
        End If
    End Sub

    Private Sub cbbloai_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbloai.DropDownClosed
        btn_xem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Period presets, as in frmbaocaothuchi: index 0 is the saved custom range, 16 picks a shift.
    ''' </summary>
    Private Sub cbbchonthoigian_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbchonthoigian.SelectedIndexChanged
        cbbnhanvien.Visible = False
        cbbbatdauca.Visible = False
        Select Case cbbchonthoigian.SelectedIndex
            Case 0
                dtp1.Value = setting.chondate1
                dtp2.Value = setting.chondate2
            Case 1
                dtp2.Value = DateTime.ParseExact(setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy"), "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value < frmMAIN.ngaygio Then dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 2
                dtp2.Value = DateTime.ParseExact(setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy"), "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value > frmMAIN.ngaygio Then dtp2.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 3
                dtp1.Value = frmMAIN.ngaygio.Date
                dtp2.Value = frmMAIN.ngaygio + New TimeSpan(0, 1, 0)
            Case 4
                dtp2.Value = frmMAIN.ngaygio
                dtp1.Value = frmMAIN.ngaygio - New TimeSpan(24, 0, 0)
            Case 5
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio.Date
            Case 6, 7
                Dim thu As DayOfWeek = If(cbbchonthoigian.SelectedIndex = 6, DayOfWeek.Sunday, DayOfWeek.Monday)
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio
                While dtp1.Value.DayOfWeek <> thu
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
            Case 8
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(7, 0, 0, 0)
            Case 9, 10, 11
                ' Last week: Sunday to Sunday, Monday to Monday, or Monday to Saturday 00:00.
                Dim thu1 As DayOfWeek = If(cbbchonthoigian.SelectedIndex = 9, DayOfWeek.Sunday, DayOfWeek.Monday)
                Dim thu2 As DayOfWeek = If(cbbchonthoigian.SelectedIndex = 11, DayOfWeek.Saturday, thu1)
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                dtp2.Value = dtp1.Value
                While dtp1.Value.DayOfWeek <> thu1
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
                While dtp2.Value.DayOfWeek <> thu2
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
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
                dtp2.Value = New DateTime(frmMAIN.ngaygio.Year, frmMAIN.ngaygio.Month, 1)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
                dtp1.Value = New DateTime(dtp1.Value.Year, dtp1.Value.Month, 1)
            Case 16
                cbbnhanvien.Visible = True
                cbbnhanvien.Text = Nothing
        End Select
        btn_xem_Click(sender, e)
        setting.chonthoigian_index = cbbchonthoigian.SelectedIndex
        setting.Update_dk(31, cbbchonthoigian.SelectedIndex)
    End Sub

    Private Sub dtp1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp1.Leave
        btn_xem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate1 = dtp1.Value
            setting.Update_value1(31, setting.chondate1.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    Private Sub dtp2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp2.Leave
        btn_xem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate2 = dtp2.Value
            setting.Update_value2(31, setting.chondate2.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    Private Sub cbbnhanvien_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbnhanvien.DropDownClosed
        If cbbnhanvien.SelectedIndex >= 0 Then
            cbbbatdauca.DataSource = giaoca.filltb(cbbnhanvien.SelectedValue)
            cbbbatdauca.DisplayMember = giaoca._thoigian
            cbbbatdauca.ValueMember = giaoca._thoigian
            cbbbatdauca.Visible = True
            cbbbatdauca.Text = Nothing
        Else
            cbbbatdauca.Visible = False
        End If
    End Sub

    Private Sub cbbbatdauca_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbbatdauca.DropDownClosed
        If cbbbatdauca.SelectedIndex >= 0 Then
            dtp1.Value = cbbbatdauca.SelectedValue
            dtp2.Value = giaoca.thoigianhetca(cbbnhanvien.SelectedValue, dtp1.Value)
        End If
        btn_xem_Click(sender, e)
    End Sub

    Private Sub txttimkiem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttimkiem.TextChanged
        timkiem(cbbcot, dgv, txttimkiem)
    End Sub

    Private Sub btnthoat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmbaocaocongno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyValue = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
