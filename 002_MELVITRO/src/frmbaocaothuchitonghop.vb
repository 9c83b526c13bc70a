Option Compare Text
''' <summary>
''' Income and expense summary. bcthangtheongay gives one row per day counted from datetime1 (so a
''' cutoff time such as 12:00 starts each day); bctonghopngay gives the whole period as item/amount
''' rows. gui_mai attaches both to the report mails.
''' </summary>
Public Class frmbaocaothuchitonghop
    ' The numeric columns of bcthangtheongay, after Ngày and Thứ. gui_mai sums columns 3 to 17.
    Private Shared ReadOnly cotso As String() = {"Số hóa đơn", "Tiền phòng", "Tiền dịch vụ", "VAT", "Tổng tiền", "Đặt trước", "Thu thực", "Nợ", "Thu ngoài", "Tổng thu", "Chi phí", "Nhập hàng", "Nợ nhà cung cấp", "Bán hàng", "Chênh lệch"}

    Private Sub frmbaocaothuchitonghop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbbloai.SelectedIndex = 0
        cbbnhanvien.DataSource = nguoidung.filltb()
        cbbnhanvien.ValueMember = nguoidung._taikhoan
        cbbnhanvien.DisplayMember = nguoidung._tennguoidung
        cbbchonthoigian.SelectedIndex = setting.chonthoigian_index
        dich(Me)
    End Sub

    Public Shared Function bcthangtheongay(ByVal datetime1 As Date, ByVal datetime2 As Date) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Ngày", GetType(System.String))
        dt.Columns.Add("Thứ", GetType(System.String))
        For Each cot As String In cotso
            dt.Columns.Add(cot, GetType(System.Double))
        Next
        Dim songay As Integer = CInt(Math.Ceiling((datetime2 - datetime1).TotalDays))
        For i As Integer = 0 To songay - 1
            Dim r As DataRow = dt.NewRow
            r(0) = datetime1.AddDays(i).ToString("dd/MM/yyyy")
            r(1) = datetime1.AddDays(i).ToString("dddd", New Globalization.CultureInfo("vi-VN"))
            For j As Integer = 2 To dt.Columns.Count - 1
                r(j) = 0
            Next
            dt.Rows.Add(r)
        Next
        If songay <= 0 Then Return dt

        Dim tb As DataTable = db.filltb("select date, tien_phong, tiendichvu, vat, tongtien, dattruoc, tien_thanh_toan, no from hoa_don_tra_phong where date >= @datetime1 and date < @datetime2", datetime1, datetime2)
        For Each row As DataRow In tb.Rows
            Dim r As DataRow = dt.Rows(songaytu(datetime1, row(0), songay))
            cong(r, "Số hóa đơn", 1)
            cong(r, "Tiền phòng", row(1))
            cong(r, "Tiền dịch vụ", row(2))
            cong(r, "VAT", row(3))
            cong(r, "Tổng tiền", row(4))
            cong(r, "Đặt trước", row(5))
            cong(r, "Thu thực", row(6))
            cong(r, "Nợ", row(7))
        Next
        tb = db.filltb("select date, thungoai, chiphi from chi_phi where date >= @datetime1 and date < @datetime2", datetime1, datetime2)
        For Each row As DataRow In tb.Rows
            Dim r As DataRow = dt.Rows(songaytu(datetime1, row(0), songay))
            cong(r, "Thu ngoài", row(1))
            cong(r, "Chi phí", row(2))
        Next
        ' Purchases are tllohang 1 (paid through chi_phi, so only listed here), sales tllohang 2.
        tb = db.filltb("select date, tllohang, so_tien, conno from lo_hang where ( tllohang = 1 or tllohang = 2 ) and date >= @datetime1 and date < @datetime2", datetime1, datetime2)
        For Each row As DataRow In tb.Rows
            Dim r As DataRow = dt.Rows(songaytu(datetime1, row(0), songay))
            If strtoint(row(1).ToString) = 1 Then
                cong(r, "Nhập hàng", row(2))
                cong(r, "Nợ nhà cung cấp", row(3))
            Else
                cong(r, "Bán hàng", row(2))
            End If
        Next
        For Each r As DataRow In dt.Rows
            r("Tổng thu") = r("Thu thực") + r("Thu ngoài")
            r("Chênh lệch") = r("Tổng thu") - r("Chi phí")
        Next
        Return dt
    End Function

    Public Shared Function bctonghopngay(ByVal datetime1 As Date, ByVal datetime2 As Date) As DataTable
        Dim dtngay As DataTable = bcthangtheongay(datetime1, datetime2)
        Dim dt As New DataTable
        dt.Columns.Add("Khoản mục", GetType(System.String))
        dt.Columns.Add("Số tiền", GetType(System.Double))
        For Each cot As String In cotso
            dt.Rows.Add(cot, strtodouble(dtngay.Compute("Sum([" & cot & "])", "").ToString))
        Next
        ' Money actually taken, split by payment type.
        Dim tb As DataTable = db.filltb("select mangoaite, sum(tien_thanh_toan) from hoa_don_tra_phong where date >= @datetime1 and date < @datetime2 group by mangoaite", datetime1, datetime2)
        For Each row As DataRow In tb.Rows
            dt.Rows.Add("Thu thực - " & If(row(0).ToString = "", "VND", row(0).ToString), strtodouble(row(1).ToString))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Row of the day a time falls in, counted in whole days from datetime1.
    ''' </summary>
    Private Shared Function songaytu(ByVal datetime1 As Date, ByVal thoigian As Object, ByVal songay As Integer) As Integer
        Dim i As Integer = CInt(Math.Floor((CDate(thoigian) - datetime1).TotalDays))
        If i < 0 Then i = 0
        If i > songay - 1 Then i = songay - 1
        Return i
    End Function

    Private Shared Sub cong(ByVal r As DataRow, ByVal cot As String, ByVal giatri As Object)
        r(cot) = r(cot) + strtodouble(giatri.ToString)
    End Sub

    Private Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_xem.Click
        Dim dtngay As DataTable = bcthangtheongay(dtp1.Value, dtp2.Value)
        If cbbloai.SelectedIndex = 1 Then
            dgv.DataSource = bctonghopngay(dtp1.Value, dtp2.Value)
        Else
            dgv.DataSource = dtngay
        End If
        txttongthu.Value = strtodouble(dtngay.Compute("Sum([Tổng thu])", "").ToString)
        txttongchi.Value = strtodouble(dtngay.Compute("Sum([Chi phí])", "").ToString)
        txtchenhlech.Value = txttongthu.Value - txttongchi.Value
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Private Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxuatexcel.Click
        Dim dt = DirectCast(dgv.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim tieude As String() = {"Báo cáo thu chi tổng hợp", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}
        If cbbloai.SelectedIndex = 1 Then
            exportxls.export("baocaothuchitonghop.xls", dt, tieude, New Integer() {}, True, True, "")
        Else
            exportxls.export("baocaodoanhthutheongay.xls", dt, tieude, {2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17}, True, True, "")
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

    Private Sub frmbaocaothuchitonghop_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyValue = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
