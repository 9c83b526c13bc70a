Option Compare Text
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports DevComponents.Editors
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Partial Public Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub SuperTabStrip1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabStrip1.SelectedTabChanged
        If run Then
            cbloaikho_SelectedIndexChanged(sender, e)
            If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
                Me.SuperTabControl1.SelectedTab = tabchothue
            Else
                Me.SuperTabControl1.SelectedTab = tabdichvu
            End If
        End If
    End Sub

    Private Sub btnintamtinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnintamtinh.Click
        tong_tien()
        Dim dtdv As DataTable
        Dim dtir As New DataTable
        dtir.Columns.Add("mathuephong", Type.GetType("System.String"))
        dtir.Columns.Add("date1", Type.GetType("System.DateTime"))
        dtir.Columns.Add("date2", Type.GetType("System.DateTime"))
        dtir.Columns.Add("kieu", Type.GetType("System.Int32"))
        dtir.Columns.Add("soluong", Type.GetType("System.Double"))
        dtir.Columns.Add("thanhtien", Type.GetType("System.Int32"))
        dtir.Columns.Add("dongia", Type.GetType("System.Int32"))

        If dgvtienphong.Rows.Count > 0 Then
            For i = 0 To dgvtienphong.Rows.Count - 1

                If lp.theloai Mod 10 = 0 Then
                    Dim heso As Integer = 0
                    If dgvtienphong.Rows(i).Cells(8).Value = 0 And dgvtienphong.Rows(i).Cells(9).Value <> 0 Then
                        heso = dgvtienphong.Rows(i).Cells(4).Value / dgvtienphong.Rows(i).Cells(9).Value
                    End If
                    dtir.Rows.Add(thuephog.mathuephong, dgvtienphong.Rows(i).Cells(1).Value, dgvtienphong.Rows(i).Cells(2).Value, dgvtienphong.Rows(i).Cells(8).Value, dgvtienphong.Rows(i).Cells(9).Value, dgvtienphong.Rows(i).Cells(4).Value, heso)
                Else
                    dtir.Rows.Add(thuephog.mathuephong, dgvtienphong.Rows(i).Cells(1).Value, dgvtienphong.Rows(i).Cells(2).Value, dgvtienphong.Rows(i).Cells(8).Value, dgvtienphong.Rows(i).Cells(9).Value, dgvtienphong.Rows(i).Cells(4).Value, dgvtienphong.Rows(i).Cells(10).Value)
                End If
            Next
        End If
        dtdv = New DataTable
        dtdv.Columns.Add("Tên DV")
        dtdv.Columns.Add("Đơn giá")
        dtdv.Columns.Add("Số lượng")
        dtdv.Columns.Add("Thành tiền")
        dtdv.Columns.Add("donvi")
        dtdv.Columns.Add("thoigian", Type.GetType("System.DateTime"))
        dtdv.Columns.Add("batdau", Type.GetType("System.DateTime"))
        dtdv.Columns.Add("loai", Type.GetType("System.Int32"))
        dtdv.Columns.Add("Cl", Type.GetType("System.String"))
        If setting.chitiethoadon Then
            Dim dtb As DataTable = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], so_luong as [Số lượng], thanh_tien as [Thành Tiền], chi_tiet_lo_hang.don_vi , date , now() , 0, dich_vu.chung_loai as [CL] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & thuephog.mathuephong & "' and tllohang = 2")
            If dtb.Rows.Count > 0 Then
                For i = 0 To dtb.Rows.Count - 1
                    dtdv.Rows.Add(dtb.Rows(i)(0), dtb.Rows(i)(1), dtb.Rows(i)(2), dtb.Rows(i)(3), dtb.Rows(i)(4), dtb.Rows(i)(5), dtb.Rows(i)(6), dtb.Rows(i)(7), dtb.Rows(i)(8))
                Next
            End If
        End If

        If dgv_ban_hang.Rows.Count > 0 Then
            For i = 0 To dgv_ban_hang.Rows.Count - 1

                If setting.chitiethoadon Then
                    If dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value <> 0 Then
                        dtdv.Rows.Add(dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(4).Value, dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value, dgv_ban_hang.Rows(i).Cells(4).Value * (dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value), dgv_ban_hang.Rows(i).Cells(3).Value, frmMAIN.ngaygio, frmMAIN.ngaygio, 0, dgv_ban_hang.Rows(i).Cells(12).Value)
                    End If
                Else
                    If dgv_ban_hang.Rows(i).Cells(2).Value <> 0 Then
                        dtdv.Rows.Add(dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(4).Value, dgv_ban_hang.Rows(i).Cells(2).Value, dgv_ban_hang.Rows(i).Cells(5).Value, dgv_ban_hang.Rows(i).Cells(3).Value, frmMAIN.ngaygio, frmMAIN.ngaygio, 0, dgv_ban_hang.Rows(i).Cells(12).Value)
                    End If
                End If
            Next
        End If

        If setting.chucnang(setting.type_chucnang.thuedo) Then

            If dgvchothue.Rows.Count > 0 Then
                For i = 0 To dgvchothue.Rows.Count - 1

                    If Not db.filltb("select inhoadon from dich_vu where ma_dich_vu = " & dgvchothue.Rows(i).Cells(0).Value).Rows(0)(0) And dgvchothue.Rows(i).Cells(5).Value <> 0 Then
                        dtdv.Rows.Add(dgvchothue.Rows(i).Cells(1).Value, dgvchothue.Rows(i).Cells(3).Value, dgvchothue.Rows(i).Cells(2).Value, dgvchothue.Rows(i).Cells(5).Value, dgvchothue.Rows(i).Cells(4).Value, dgvchothue.Rows(i).Cells(7).Value, dgvchothue.Rows(i).Cells(6).Value, 1, dgvchothue.Rows(i).Cells(15).Value)
                    End If
                Next
            End If
        End If


        Dim ttk As New khach(dich("Khách lẻ"), "", "", "", "")
        If dgvkhach.Rows.Count > 1 Then
            For i = 0 To dgvkhach.Rows.Count - 2
                If dgvkhach.Rows(i).Cells(5).Value Then
                    If khach.kiemtra(dgvkhach.Rows(i).Cells(1).Value.ToString.strtoint) Then
                        ttk = New khach(dgvkhach.Rows(i).Cells(1).Value.ToString.strtoint)
                    Else
                        ttk = New khach(dgvkhach.Rows(i).Cells(1).Value.ToString, dgvkhach.Rows(i).Cells(2).Value.ToString, dgvkhach.Rows(i).Cells(3).Value.ToString, dgvkhach.Rows(i).Cells(4).Value.ToString, "")
                    End If
                End If
            Next
        End If
        If setting.luuintamtinh Then
            Dim dt = frmMAIN.ngaygio
            If dgv_ban_hang.Rows.Count > 0 Then
                For i = 0 To dgv_ban_hang.Rows.Count - 1
                    Dim hdntt = New hdintamtinh(phong.mathuephong, dt, dgv_ban_hang.Rows(i).Cells(0).Value, dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(2).Value, dgv_ban_hang.Rows(i).Cells(3).Value, dgv_ban_hang.Rows(i).Cells(4).Value)
                    hdntt.Insert()
                Next
            End If
            If dgvchothue.Rows.Count > 0 Then
                For i = 0 To dgvchothue.Rows.Count - 1
                    Dim hdntt = New hdintamtinh(phong.mathuephong, dt, dgvchothue.Rows(i).Cells(0).Value, dgvchothue.Rows(i).Cells(1).Value, dgvchothue.Rows(i).Cells(2).Value, dgvchothue.Rows(i).Cells(4).Value, dgvchothue.Rows(i).Cells(3).Value)
                    hdntt.Insert()
                Next
            End If
        End If
        Dim tp As New thuephong(thuephog.mathuephong, thuephog.taisan, thuephog.ghichu, txtphuthu.Value, txtgiamtru.Value, thuephog.maphong, thuephog.hinhthuc, thuephog.congno, thuephog.chuyenphong, thuephog.hoahong, thuephog.daily, thuephog.connodaily, thuephog.nhanphong, thuephog.traphong, thuephog.giatrihopdong, thuephog.songuoi, thuephog.chuoigia, thuephog.tl, thuephog.kq, thuephog.mathuephong2, thuephog.nguoilon, thuephog.treem, thuephog.ansang, thuephog.madatphong, thuephog.timekiemtoan, thuephog.chotkiemtoan, thuephog.makhach, thuephog.magg)
        tp.nv = thuephog.nv
        nhatky.Insert(asset.taikhoan.taikhoan, "In tạm tính  " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, thuephog.mathuephong, -1)
        taohoadon.InHoaDontamtinh_TraPhong("hoadon1.html", New hoadontraphong(dich("in tạm tính"), thuephog.mathuephong, "", "", cbbngoaite.Text, "", txtthanhtoan.Value, txttienphong.Value, txtdichvu.Value, txtdattruoc.Value, txttongtien.Value, txtcongno.Value, 0, txtvat.Value, 0, 0, 0, frmMAIN.ngaygio, False, 4), phong, ttk, tp, dtdv, ckxemtruoc.Checked, txtsoban.Value, lp, {cbngonngu.SelectedValue, lp.theloai, lp.maloaiphong}, dtir)
    End Sub
    Private Sub btnled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnled.Click
        Dim f As New frmSelectCom
        f.led = True
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub SuperTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        Try
            If SuperTabControl1.SelectedTab Is tabchothue Then
                Do Until SuperTabStrip1.SelectedTab.Text = dich("Cho thuê")
                    SuperTabStrip1.SelectNextTab()
                Loop
            Else
                SuperTabStrip1.SelectedTabIndex = 0
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgvchothue_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvchothue.CellContentClick
        If e.ColumnIndex = 8 And e.RowIndex >= 0 Then
            If dgvchothue.CurrentRow.Cells(8).Value.ToString = dich("Hủy") Then
                dgvchothue.Rows.RemoveAt(e.RowIndex)
            ElseIf dgvchothue.CurrentRow.Cells(8).Value.ToString = dich("Trả đồ") Then
                dgvchothue.CurrentRow.Cells(8).Value = dich("Hủy trả")
                dgvchothue.CurrentRow.Cells(12).Value = True
                dgvchothue.CurrentRow.Cells(10).Value = 1
            ElseIf dgvchothue.CurrentRow.Cells(8).Value.ToString = dich("Hủy trả") Then
                dgvchothue.CurrentRow.Cells(8).Value = dich("Trả đồ")
                dgvchothue.CurrentRow.Cells(12).Value = False
                dgvchothue.CurrentRow.Cells(10).Value = 0
            End If
            tong_tien()
        End If
    End Sub

End Class
