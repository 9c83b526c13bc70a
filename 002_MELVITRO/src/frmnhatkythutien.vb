Option Compare Text
''' <summary>
''' The cash-collection log (nhat_ky_thu_tien): each time money was taken from an employee.
''' </summary>
Public Class frmnhatkythutien
    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable = db.filltb("select nhat_ky_thu_tien.date as [Thời gian], nhat_ky_thu_tien.nhan_vien as [Tài khoản], nguoi_dung.ten_nguoi_dung as [Nhân viên], nhat_ky_thu_tien.so_no_cu as [Số nợ cũ], nhat_ky_thu_tien.nv_thu as [Doanh thu], nhat_ky_thu_tien.tien_thu as [Tiền thu], nhat_ky_thu_tien.con_no as [Còn nợ], nhat_ky_thu_tien.nguoi_thu_tien as [Người thu tiền] from nhat_ky_thu_tien left join nguoi_dung on nhat_ky_thu_tien.nhan_vien = nguoi_dung.tai_khoan where nhat_ky_thu_tien.date >= @datetime1 and nhat_ky_thu_tien.date <= @datetime2 order by nhat_ky_thu_tien.date desc", dtp1.Value, dtp2.Value)
        dgv.DataSource = dt
        txttienthu.Value = tong(dt, "Tiền thu")
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xuatexcel("nhatkythutien.xls", "Nhật ký thu tiền", {3, 6})
    End Sub
End Class
