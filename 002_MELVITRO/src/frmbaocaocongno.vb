Option Compare Text
''' <summary>
''' Debts: rentals still owing (thue_phong.cong_no) or supplier batches not yet paid (lo_hang.conno,
''' tllohang 1), over the chosen period.
''' </summary>
Public Class frmbaocaocongno
    Protected Overrides Sub batdau()
        cbbloai.SelectedIndex = 0
        ' Setting the index raises SelectedIndexChanged, which sets the range and loads the grid.
        MyBase.batdau()
    End Sub

    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable
        If cbbloai.SelectedIndex = 1 Then
            dt = db.filltb("select lo_hang.id as [Mã lô hàng], lo_hang.date as [Thời gian], khach.hoten as [Nhà cung cấp], khach.dienthoai as [Điện thoại], lo_hang.nhan_vien as [Nhân viên], lo_hang.so_tien as [Tổng tiền], lo_hang.so_tien - lo_hang.conno as [Đã thanh toán], lo_hang.conno as [Còn nợ] from lo_hang left join khach on lo_hang.nhacungcap = khach.makhach where lo_hang.tllohang = 1 and lo_hang.conno <> 0 and lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 order by lo_hang.date desc", dtp1.Value, dtp2.Value)
        Else
            dt = db.filltb("select thue_phong.hd_thue as [Mã thuê phòng], phong.ten_phong as [Tên phòng], khach.hoten as [Tên khách], khach.dienthoai as [Điện thoại], thue_phong.nhan_phong as [Nhận phòng], A.thanhtoan as [Thanh toán], A.tongtien as [Tổng tiền], A.tongtien - thue_phong.cong_no as [Đã thanh toán], thue_phong.cong_no as [Còn nợ], thue_phong.ghi_chu as [Ghi chú] from ((( thue_phong left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach on thue_phong.makhach = khach.makhach ) left join ( select ma_hd, max(date) as thanhtoan, sum(tongtien) as tongtien from hoa_don_tra_phong group by ma_hd ) as A on A.ma_hd = thue_phong.hd_thue ) where thue_phong.cong_no <> 0 and thue_phong.nhan_phong >= @datetime1 and thue_phong.nhan_phong <= @datetime2 order by thue_phong.nhan_phong desc", dtp1.Value, dtp2.Value)
        End If
        dgv.DataSource = dt
        txttongtien.Value = tong(dt, "Tổng tiền")
        txtdathanhtoan.Value = tong(dt, "Đã thanh toán")
        txtconno.Value = tong(dt, "Còn nợ")
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt = DirectCast(dgv.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        ' The sums are the last three columns of either query.
        Dim n As Integer = dt.Columns.Count
        If cbbloai.SelectedIndex = 1 Then
            xuatexcel("baocaocongno.xls", "Báo cáo công nợ - " & cbbloai.Text, {n - 3, n - 2, n - 1, n})
        Else
            xuatexcel("baocaocongno.xls", "Báo cáo công nợ - " & cbbloai.Text, {n - 4, n - 3, n - 2, n - 1})
        End If
    End Sub

    Private Sub cbbloai_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbloai.DropDownClosed
        btn_xem_Click(sender, e)
    End Sub
End Class
