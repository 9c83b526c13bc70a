Option Compare Text
''' <summary>
''' Revenue by shift. A shift runs from one handover (giao_ca) to the next: the receiver of the
''' first is the giver of the second. The last shift runs until now.
''' </summary>
Public Class frmbaocaotheoca
    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
        txtthuthuc.Value = tong(dt, "Thu thực")
        txtthungoai.Value = tong(dt, "Thu ngoài")
        txtchiphi.Value = tong(dt, "Chi phí")
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xuatexcel("baocaotheoca.xls", "Báo cáo theo ca", {3, 4, 5, 6, 7, 8, 9})
    End Sub
End Class
