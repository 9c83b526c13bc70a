Option Compare Text
''' <summary>
''' Income and expense summary. bcthangtheongay gives one row per day counted from datetime1 (so a
''' cutoff time such as 12:00 starts each day); bctonghopngay gives the whole period as item/amount
''' rows. gui_mai attaches both to the report mails.
''' </summary>
Public Class frmbaocaothuchitonghop
    ' The numeric columns of bcthangtheongay, after Ngày and Thứ. gui_mai sums columns 3 to 17.
    Private Shared ReadOnly cotso As String() = {"Số hóa đơn", "Tiền phòng", "Tiền dịch vụ", "VAT", "Tổng tiền", "Đặt trước", "Thu thực", "Nợ", "Thu ngoài", "Tổng thu", "Chi phí", "Nhập hàng", "Nợ nhà cung cấp", "Bán hàng", "Chênh lệch"}

    Protected Overrides Sub batdau()
        cbbloai.SelectedIndex = 0
        MyBase.batdau()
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
            dt.Rows.Add(cot, tong(dtngay, "" & cot & ""))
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

    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dtngay As DataTable = bcthangtheongay(dtp1.Value, dtp2.Value)
        If cbbloai.SelectedIndex = 1 Then
            dgv.DataSource = bctonghopngay(dtp1.Value, dtp2.Value)
        Else
            dgv.DataSource = dtngay
        End If
        txttongthu.Value = tong(dtngay, "Tổng thu")
        txttongchi.Value = tong(dtngay, "Chi phí")
        txtchenhlech.Value = txttongthu.Value - txttongchi.Value
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cbbloai.SelectedIndex = 1 Then
            xuatexcel("baocaothuchitonghop.xls", "Báo cáo thu chi tổng hợp", New Integer() {})
        Else
            xuatexcel("baocaodoanhthutheongay.xls", "Báo cáo thu chi tổng hợp", {2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17})
        End If
    End Sub

    Private Sub cbbloai_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbloai.DropDownClosed
        btn_xem_Click(sender, e)
    End Sub
End Class
