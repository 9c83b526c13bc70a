Option Compare Text
''' <summary>
''' Every room with its status now (phong.trang_thai, named by trangthaiphong) and the stay it holds.
''' </summary>
Public Class frmbaocaotinhtrangphong
    ''' <summary>
    ''' The status now: no period, the period controls stay hidden.
    ''' </summary>
    Protected Overrides Sub batdau()
        btn_xem_Click(Me, EventArgs.Empty)
    End Sub

    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable = db.filltb("select phong.ten_phong as [Tên phòng], loai_phong.ten_loai_phong as [Loại phòng], trangthaiphong.noidung as [Tình trạng], phong.thoi_gian as [Từ lúc], thue_phong.hd_thue as [Mã thuê phòng], khach.hoten as [Tên khách], thue_phong.nhan_phong as [Nhận phòng], thue_phong.du_kien_tra as [Dự kiến trả], phong.trang_thai as [Mã tình trạng] from (((( phong left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join trangthaiphong on phong.trang_thai = trangthaiphong.trangthai ) left join thue_phong on phong.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) order by phong.ma_phong asc")
        dgv.DataSource = dt
        ' State 0 is a free room; states 1 and 4 hold a guest (guest out keeps the stay).
        txtsophong.Value = dt.Rows.Count
        txttrong.Value = dt.Select("[Mã tình trạng] = 0").Length
        txtcokhach.Value = dt.Select("[Mã tình trạng] = 1 or [Mã tình trạng] = 4").Length
        dgv.Columns("Mã tình trạng").Visible = False
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xuatexcel("baocaotinhtrangphong.xls", "Tình trạng phòng", New Integer() {}, "Thời gian : " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"))
    End Sub
End Class
