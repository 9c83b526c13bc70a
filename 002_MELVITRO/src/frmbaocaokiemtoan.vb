Option Compare Text
''' <summary>
''' Night-audit charges: the room-charge lines (chitietthuephong) whose period starts in the range.
''' </summary>
Public Class frmbaocaokiemtoan
    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable = db.filltb("select phong.ten_phong as [Tên phòng], A.mathuephong as [Mã thuê phòng], khach.hoten as [Tên khách], hinhthucnghi.noidung as [Hình thức nghỉ], A.date1 as [Từ], A.date2 as [Đến], A.soluong as [Số lượng], A.dongia as [Đơn giá], A.thanhtien as [Tiền phòng], A.ghichu as [Ghi chú] from (((( select * from chitietthuephong where date1 >= @datetime1 and date1 <= @datetime2 ) as A left join phong on phong.ma_phong = A.maphong ) left join thue_phong on A.mathuephong = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join hinhthucnghi on A.hinhthuc = hinhthucnghi.hinhthuc order by A.date1 asc", dtp1.Value, dtp2.Value)
        dgv.DataSource = dt
        txtthanhtien.Value = tong(dt, "Tiền phòng")
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xuatexcel("baocaokiemtoan.xls", "Báo cáo kiểm toán", {8, 9})
    End Sub
End Class
