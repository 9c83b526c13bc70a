Option Compare Text
''' <summary>
''' Loyalty-point entries (tichdiem) in the period: heso 1 earns, heso -1 spends.
''' </summary>
Public Class frmbaocaotichdiem
    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable = db.filltb("select tichdiem.thoigian as [Thời gian], tichdiem.makhach as [Mã khách], khach.hoten as [Tên khách], khach.dienthoai as [Điện thoại], tichdiem.noidung as [Nội dung], tichdiem.sohoadon as [Số hóa đơn], tichdiem.sotien * tichdiem.heso as [Điểm] from tichdiem left join khach on tichdiem.makhach = khach.makhach where tichdiem.thoigian >= @datetime1 and tichdiem.thoigian <= @datetime2 order by tichdiem.thoigian desc", dtp1.Value, dtp2.Value)
        dgv.DataSource = dt
        txttich.Value = tong(dt, "Điểm", "[Điểm] > 0")
        txtsudung.Value = -tong(dt, "Điểm", "[Điểm] < 0")
        txtcon.Value = txttich.Value - txtsudung.Value
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xuatexcel("baocaotichdiem.xls", "Báo cáo tích điểm", {6, 7})
    End Sub
End Class
