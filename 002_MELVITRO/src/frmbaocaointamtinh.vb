Option Compare Text
''' <summary>
''' Provisional bills printed in the period: the lines kept in hdintamtinh for each print.
''' </summary>
Public Class frmbaocaointamtinh
    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable = db.filltb("select hdintamtinh.thoigian as [Thời gian in], hdintamtinh.mathuephong as [Mã thuê phòng], phong.ten_phong as [Tên phòng], khach.hoten as [Tên khách], hdintamtinh.tendichvu as [Tên dịch vụ], hdintamtinh.soluong as [Số lượng], hdintamtinh.donvi as [Đơn vị], hdintamtinh.dongia as [Đơn giá], hdintamtinh.thanhtien as [Thành tiền] from (( hdintamtinh left join thue_phong on hdintamtinh.mathuephong = thue_phong.hd_thue ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach on thue_phong.makhach = khach.makhach where hdintamtinh.thoigian >= @datetime1 and hdintamtinh.thoigian <= @datetime2 order by hdintamtinh.thoigian desc", dtp1.Value, dtp2.Value)
        dgv.DataSource = dt
        txtthanhtien.Value = tong(dt, "Thành tiền")
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xuatexcel("baocaointamtinh.xls", "Báo cáo in tạm tính", {8, 9})
    End Sub
End Class
