Option Compare Text
''' <summary>
''' Bookings (dat_phong) whose stay starts in the period, with their room count (datloaiphong) and
''' the money paid against them (hoa_don_tra_phong.madatphong).
''' </summary>
Public Class frmbaocaodatphong
    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable = db.filltb("select dat_phong.ma_dat_phong as [Mã đặt phòng], dat_phong.tendoan as [Tên đoàn], khach.hoten as [Tên khách], khach.dienthoai as [Điện thoại], dat_phong.tencty as [Công ty], dat_phong.nguon as [Nguồn], dat_phong.mabooking as [Mã booking], dat_phong.time as [Thời gian đặt], dat_phong.batdau as [Đến], dat_phong.ketthuc as [Đi], dat_phong.nguoilon as [Người lớn], dat_phong.treem as [Trẻ em], A.sophong as [Số phòng], B.datcoc as [Đặt cọc], dat_phong.ghi_chu as [Ghi chú] from ((( dat_phong left join khach on dat_phong.makh = khach.makhach ) left join ( select madatphong, sum(soluong) as sophong from datloaiphong group by madatphong ) as A on A.madatphong = dat_phong.ma_dat_phong ) left join ( select madatphong, sum(tien_thanh_toan) as datcoc from hoa_don_tra_phong where madatphong <> 0 group by madatphong ) as B on B.madatphong = dat_phong.ma_dat_phong ) where dat_phong.batdau >= @datetime1 and dat_phong.batdau <= @datetime2 order by dat_phong.batdau asc", dtp1.Value, dtp2.Value)
        dgv.DataSource = dt
        txtsophong.Value = tong(dt, "Số phòng")
        txtdatcoc.Value = tong(dt, "Đặt cọc")
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Columns 13 and 14 (1-based) are Số phòng and Đặt cọc.
        xuatexcel("baocaodatphong.xls", "Báo cáo đặt phòng", {12, 13, 14})
    End Sub
End Class
