Option Compare Text
''' <summary>
''' Room events read back from nhatky by the text each action writes: loaibaocao 0 room moves
''' ("Đổi phòng ..."), 1 cleaning ("Dọn ..."), 2 repairs ("Sửa phòng ...", not the room edits' "Sửa phòng mã ...").
''' </summary>
Public Class frmbaocaochuyenphong
    Public loaibaocao As Integer = 0

    Protected Overrides Sub batdau()
        Select Case loaibaocao
            Case 1
                Me.Text = "Báo cáo dọn phòng"
            Case 2
                Me.Text = "Báo cáo sửa phòng"
        End Select
        MyBase.batdau()
    End Sub

    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim loc As String, boqua As String = ""
        Select Case loaibaocao
            Case 1
                loc = "%dọn%"
            Case 2
                loc = "%sửa phòng%"
                ' A room edit (frmPhong) logs "Sửa phòng mã <code>", which is no repair.
                boqua = "sửa phòng mã %"
            Case Else
                loc = "%đổi phòng%"
        End Select
        Dim dt As DataTable = db.filltb("select nhatky.thoi_gian as [Thời gian], nguoi_dung.ten_nguoi_dung as [Nhân viên], phong.ten_phong as [Tên phòng], nhatky.tac_dong as [Tác động], nhatky.mathuephong as [Mã thuê phòng] from ( nhatky left join phong on nhatky.maphong = phong.ma_phong ) left join nguoi_dung on nhatky.tai_khoan = nguoi_dung.tai_khoan where nhatky.thoi_gian >= @datetime1 and nhatky.thoi_gian <= @datetime2 and nhatky.tac_dong like '" & loc & "' and nhatky.tac_dong not like '" & boqua & "' order by nhatky.thoi_gian desc", dtp1.Value, dtp2.Value)
        dgv.DataSource = dt
        txtsolan.Value = dt.Rows.Count
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xuatexcel("baocaochuyenphong.xls", Me.Text, New Integer() {})
    End Sub
End Class
