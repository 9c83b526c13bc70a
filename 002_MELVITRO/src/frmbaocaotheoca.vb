Option Compare Text
''' <summary>
''' Revenue by shift. A shift runs from one handover (giao_ca) to the next: the receiver of the
''' first is the giver of the second. The last shift runs until now.
''' </summary>
Public Class frmbaocaotheoca
    Private Sub frmbaocaotheoca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbbnhanvien.DataSource = nguoidung.filltb()
        cbbnhanvien.ValueMember = nguoidung._taikhoan
        cbbnhanvien.DisplayMember = nguoidung._tennguoidung
        cbbchonthoigian.SelectedIndex = setting.chonthoigian_index
        dich(Me)
    End Sub

    Private Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_xem.Click
        Dim dt As New DataTable
        dt.Columns.Add("Nhân viên", GetType(System.String))
        dt.Columns.Add("Bắt đầu ca", GetType(System.DateTime))
        dt.Columns.Add("Kết thúc ca", GetType(System.DateTime))
        dt.Columns.Add("Số hóa đơn", GetType(System.Double))
        dt.Columns.Add("Thu thực", GetType(System.Double))
        dt.Columns.Add("Thu ngoài", GetType(System.Double))
        dt.Columns.Add("Chi phí", GetType(System.Double))
        dt.Columns.Add("Còn", GetType(System.Double))
        dt.Columns.Add("Tiền giao ca", GetType(System.Double))
        dt.Columns.Add("Nhân viên nhận", GetType(System.String))
        ' The handover before the period starts the first shift that ends inside it.
        Dim ca As DataTable = db.filltb("select date, nv_giao, nv_nhan, so_tien from giao_ca where date > @datetime1 and date <= @datetime2 order by date asc", dtp1.Value, dtp2.Value)
        Dim truoc As DataTable = db.filltb("select date, nv_nhan from giao_ca where date <= @datetime order by date desc", dtp1.Value)
        Dim batdau As DateTime = If(truoc.Rows.Count > 0, CDate(truoc.Rows(0)(0)), dtp1.Value)
        For i As Integer = 0 To ca.Rows.Count
            Dim ketthuc As DateTime
            Dim nhanvien, nvnhan As String
            Dim tiengiao As Double = 0
            If i < ca.Rows.Count Then
                ketthuc = CDate(ca.Rows(i)(0))
                nhanvien = ca.Rows(i)(1).ToString
                nvnhan = ca.Rows(i)(2).ToString
                tiengiao = strtodouble(ca.Rows(i)(3).ToString)
            Else
                ' The open shift, held by the last receiver, if it started before the period end.
                If batdau >= dtp2.Value Then Exit For
                ketthuc = If(frmMAIN.ngaygio < dtp2.Value, frmMAIN.ngaygio, dtp2.Value)
                If ca.Rows.Count > 0 Then
                    nhanvien = ca.Rows(ca.Rows.Count - 1)(2).ToString
                ElseIf truoc.Rows.Count > 0 Then
                    nhanvien = truoc.Rows(0)(1).ToString
                Else
                    nhanvien = ""
                End If
                nvnhan = ""
            End If
            Dim hd As DataTable = db.filltb("select count(*), sum(tien_thanh_toan) from hoa_don_tra_phong where date > @datetime1 and date <= @datetime2", batdau, ketthuc)
            Dim tc As DataTable = db.filltb("select sum(thungoai), sum(chiphi) from chi_phi where date > @datetime1 and date <= @datetime2", batdau, ketthuc)
            Dim thu As Double = strtodouble(hd.Rows(0)(1).ToString)
            Dim thungoai As Double = strtodouble(tc.Rows(0)(0).ToString)
            Dim chi As Double = strtodouble(tc.Rows(0)(1).ToString)
            dt.Rows.Add(nhanvien, batdau, ketthuc, strtodouble(hd.Rows(0)(0).ToString), thu, thungoai, chi, thu + thungoai - chi, tiengiao, nvnhan)
            batdau = ketthuc
        Next
        dgv.DataSource = dt
        txtthuthuc.Value = strtodouble(dt.Compute("Sum([Thu thực])", "").ToString)
        txtthungoai.Value = strtodouble(dt.Compute("Sum([Thu ngoài])", "").ToString)
        txtchiphi.Value = strtodouble(dt.Compute("Sum([Chi phí])", "").ToString)
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Private Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxuatexcel.Click
        Dim dt = DirectCast(dgv.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        exportxls.export("baocaotheoca.xls", dt, {"Báo cáo theo ca", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 5, 6, 7, 8, 9}, True, True, "")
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

    Private Sub frmbaocaotheoca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyValue = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
