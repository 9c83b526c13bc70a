' Shows detail rows for the key typed into txtvalue in one grid, picking the query from cbb_chon
' and, in its first view, from cbbthuephong2. btn_xem_Click is the one loader: it clears the grid,
' binds a result and sets money formats by column index, so those indexes follow each query's
' column order. cbbthuephong2 reloads through btn_xem_Click, and cbb_chon reaches the loader only
' by resetting cbbthuephong2. A button click in the lot-payment view pays a lot and inserts a
' receipt, and a right-click in the rental view offers to reprint that rental's invoice. Option
' Compare Text makes the string tests case-insensitive.
Option Compare Text
Imports DevComponents.DotNetBar
Public Class frmchitiet

    ''' <summary>
    ''' Set to True once a lot has been paid from the grid; it is public and nothing in this form
    ''' resets it.
    ''' </summary>
    Public dong As Boolean = False

    Private Sub btn_xem_Click(sender As Object, e As EventArgs) Handles btn_xem.Click
        Try
            ' A button column left by the bill view would stay in front of the next view's columns.
            dgv.DataSource = Nothing : dgv.Columns.Clear()
            ' View 1 lists the lines of one lot, found by the number parsed from txtvalue.
            If cbb_chon.SelectedIndex = 1 Then
                dgv.DataSource = db.filltb("select id as [Mã lô hàng], the_loai as [Thể loại], ten_dich_vu as [Tên dịch vụ], so_luong as [Số lượng], don_vi as [Đơn vị], don_gia as [Đơn giá], thanh_tien as [Thành Tiền] from lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang where lo_hang.id = " & strtoint(txtvalue.Text))
                ' Column 5 is the unit price and 6 the line amount; "#,###" shows 1500000 as
                ' 1,500,000 (with the current culture's separator).
                dgv.Columns(5).DefaultCellStyle.Format = "#,###"
                dgv.Columns(6).DefaultCellStyle.Format = "#,###"
            ElseIf cbb_chon.SelectedIndex = 0 Then
                If cbbthuephong2.SelectedIndex = 0 Then
                    Dim dt As DataTable
                    ' Bills whose ma_hd equals the typed code, newest first; the left join keeps a
                    ' bill even with no matching rental row.
                    dt = db.filltb("select hoa_don_tra_phong.so_hoa_don as [Số Hóa Đơn], hoa_don_tra_phong.ma_hd as[Mã HĐ], thue_phong.ma_phong as [Mã Phòng], thue_phong.nhan_phong as [Nhận Phòng], hoa_don_tra_phong.date as [Trả Phòng / Thanh Toán], thue_phong.hinh_thuc as [Hình thức],  hoa_don_tra_phong.tien_phong as [Tiền Phòng], hoa_don_tra_phong.tiendichvu as [Dịch Vụ], thue_phong.chuyen_phong as [Chuyển Phòng], thue_phong.phu_thu as [Phụ Thu], thue_phong.giam_tru as [Giảm trừ], hoa_don_tra_phong.dattruoc as [Đặt Trước], hoa_don_tra_phong.tongtien as [Tổng Tiền], hoa_don_tra_phong.tien_thanh_toan as [Nhân viên thu], hoa_don_tra_phong.no as [Còn Nợ], thue_phong.ghi_chu as [Ghi Chú Thuê Phòng], hoa_don_tra_phong.nhan_vien as [Nhân Viên], hoa_don_tra_phong.tt as [Thanh Toán], hoa_don_tra_phong.ghi_chu as [Ghi Chú Thanh Toán] from hoa_don_tra_phong left Join thue_phong on  thue_phong.HD_thue = hoa_don_tra_phong.ma_hd WHERE hoa_don_tra_phong.ma_hd = @str  order by hoa_don_tra_phong.date desc", txtvalue.Text)
                    ' The label column goes in at index 6, right after the raw rental-type code at
                    ' 5, which pushes the room charge to 7 until the code column is removed.
                    dt.Columns.Add(dich("Hình thức thuê")).SetOrdinal(6)
                    If dt.Rows.Count > 0 Then

                        For i As Integer = 0 To dt.Rows.Count - 1

                            ' Codes 1 to 5 get a translated label; any other code leaves the new
                            ' cell empty. With no rows the loop is skipped, but the column is
                            ' still added and removed.
                            Dim u = dt.Rows(i)(5).ToString

                            If u = "1" Then
                                dt.Rows(i)(6) = dich("Nghỉ giờ")

                            End If

                            If u = "2" Then
                                dt.Rows(i)(6) = dich("Nghỉ qua đêm")
                            End If

                            If u = "3" Then
                                dt.Rows(i)(6) = dich("Nghỉ ngày đêm")
                            End If


                            If u = "4" Then
                                dt.Rows(i)(6) = dich("Nghỉ tuần")
                            End If

                            If u = "5" Then
                                dt.Rows(i)(6) = dich("Nghỉ tháng")
                            End If
                        Next

                    End If
                    ' Removing the raw code moves the label into index 5 and the room charge back
                    ' to 6. That gives the layout the formats below assume.
                    dt.Columns.RemoveAt(5)
                    dgv.DataSource = dt
                    ' Columns 6 to 14 are the amounts, from room charge through the unpaid
                    ' balance; the notes, staff and payment columns after them are left
                    ' unformatted.
                    dgv.Columns(6).DefaultCellStyle.Format = "#,###"
                    dgv.Columns(7).DefaultCellStyle.Format = "#,###"
                    dgv.Columns(8).DefaultCellStyle.Format = "#,###"
                    dgv.Columns(9).DefaultCellStyle.Format = "#,###"
                    dgv.Columns(10).DefaultCellStyle.Format = "#,###"
                    dgv.Columns(11).DefaultCellStyle.Format = "#,###"
                    dgv.Columns(12).DefaultCellStyle.Format = "#,###"
                    dgv.Columns(13).DefaultCellStyle.Format = "#,###"
                    dgv.Columns(14).DefaultCellStyle.Format = "#,###"

                ElseIf cbbthuephong2.SelectedIndex = 1 Then
                    ' Sub-view 1 lists every line item of the lots named by the typed code with
                    ' tllohang = 2; columns 5 and 6 are price and amount.
                    dgv.DataSource = db.filltb("select id as [Mã lô hàng], date as [Thời gian], ten_dich_vu as [Tên dịch vụ], so_luong as [Số lượng], don_vi as [Đơn vị], don_gia as [Đơn giá], thanh_tien as [Thành Tiền] from lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang where lo_hang.ten_lo_hang = @str and tllohang = 2 order by date desc", txtvalue.Text)
                    dgv.Columns(5).DefaultCellStyle.Format = "#,###"
                    dgv.Columns(6).DefaultCellStyle.Format = "#,###"
                    dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                Else
                    ' The data source and old columns are cleared and the button column added before
                    ' binding, so the button column stays at index 0 and every bound column shifts
                    ' right by one.
                    dgv.DataSource = Nothing : dgv.Columns.Clear()
                    Dim c As New DataGridViewButtonColumn
                    c.HeaderText = "Thanh toán"
                    dgv.Columns.Add(c)
                    dgv.DataSource = db.filltb("select id as [Mã lô hàng], date as [Thời gian], so_tien as [Số tiền] from lo_hang where lo_hang.ten_lo_hang = @str and tllohang = 2 order by date desc", txtvalue.Text)

                    ' Because of the leading button column, the amount is at index 3, not 2.
                    dgv.Columns(3).DefaultCellStyle.Format = "#,###"
                    dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                    ' Each row's button gets its caption; dgv_CellContentClick later reads the lot
                    ' id from cell 1 and the amount from cell 3 of the clicked row.
                    If dgv.RowCount > 0 Then
                        For i As Integer = 0 To dgv.RowCount - 1
                            dgv.Rows(i).Cells(0).Value = "Thanh toán"
                        Next
                    End If

                End If
            ElseIf cbb_chon.SelectedIndex = 2 Then
                ' View 2 hides the sub-choice even though selecting it made the box visible.
                cbbthuephong2.Visible = False
                ' With no booking code, it sums bills per rental linked by mathuephong2. With a
                ' code, it keeps only rentals whose mathuephong2 is the hd_thue of a rental under
                ' that booking. Room, service and paid amounts are summed across each rental's
                ' bills.
                If txtmadatphong.Text = "" Then
                    dgv.DataSource = db.filltb("Select ten_phong as [Tên phòng], hd_thue as [Mã thuê phòng], nhan_phong as [Nhận phòng], du_kien_tra as [Trả phòng], sum(tien_phong) as [Tiền phòng], sum(tiendichvu) as [Tiền dịch vụ], phu_thu as [Phụ thu], giam_tru as [Giảm trừ], sum(tien_thanh_toan) as [Đã thanh toán], cong_no as [Còn nợ] from ( phong inner join thue_phong on phong.ma_phong = thue_phong.ma_phong ) inner join hoa_don_tra_phong on thue_phong.hd_thue = hoa_don_tra_phong.ma_hd where mathuephong2 = @str group by ten_phong, hd_thue, nhan_phong, du_kien_tra, phu_thu, giam_tru, cong_no ", txtvalue.Text)
                Else
                    dgv.DataSource = db.filltb("Select ten_phong as [Tên phòng], hd_thue as [Mã thuê phòng], nhan_phong as [Nhận phòng], du_kien_tra as [Trả phòng], sum(tien_phong) as [Tiền phòng], sum(tiendichvu) as [Tiền dịch vụ], phu_thu as [Phụ thu], giam_tru as [Giảm trừ], sum(tien_thanh_toan) as [Đã thanh toán], cong_no as [Còn nợ] from (( phong inner join thue_phong on phong.ma_phong = thue_phong.ma_phong ) inner join hoa_don_tra_phong on thue_phong.hd_thue = hoa_don_tra_phong.ma_hd ) inner join ( select hd_thue as mathuephong from thue_phong where madatphong = " & strtoint(txtmadatphong.Text) & ") as A on thue_phong.mathuephong2 = A.mathuephong   group by ten_phong, hd_thue, nhan_phong, du_kien_tra, phu_thu, giam_tru, cong_no ", txtvalue.Text)
                End If
            End If
        Catch ex As Exception
            ' Any failure shows one generic message. The grid stays cleared, since its source and
            ' columns were emptied first.
            thongbao("lỗi")
        End Try
        ' Runs after every load, successful or not.
        dich(Me)
    End Sub

    Private Sub frmchitiet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Bounds = Screen.PrimaryScreen.Bounds
        ' The first view comes from the combo boxes' starting selections, before the language list
        ' is bound.
        btn_xem_Click(sender, e)
        cbngonngu.DataSource = mauhoadon.filltb()
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' None of these branches reloads the grid itself; view 1 waits for btn_xem.
    ''' </summary>
    Private Sub cbb_chon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbb_chon.SelectedIndexChanged
        If cbb_chon.SelectedIndex = 1 Then
            cbbthuephong2.Visible = False
            txtmadatphong.Visible = False
        ElseIf cbb_chon.SelectedIndex = 0 Then
            cbbthuephong2.Visible = True
            ' Setting index 0 reloads only if the index actually changes, for example from 2 to 0.
            ' If it is already 0, SelectedIndexChanged does not fire and the grid is unchanged.
            cbbthuephong2.SelectedIndex = 0
            txtmadatphong.Visible = False
        ElseIf cbb_chon.SelectedIndex = 2 Then
            cbbthuephong2.Visible = True
            cbbthuephong2.SelectedIndex = 0
            txtmadatphong.Visible = True
        End If
    End Sub

    Private Sub cbbthuephong2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbthuephong2.SelectedIndexChanged
        Try
            ' Any exception from the reload, including one from the translation call outside
            ' btn_xem_Click's own Try, is ignored here.
            btn_xem_Click(sender, e)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellContentClick

        ' Acts only in the lot-payment view, whose layout is button, lot id, time and amount.
        If cbb_chon.SelectedIndex = 0 And cbbthuephong2.SelectedIndex = 2 Then
            Dim thanhtoan = dgv.CurrentRow.Cells(3).Value
            If MsgBox(dich("Bạn muốn thanh toán số tiền " & themdau(CStr(thanhtoan)) & " cho bill này phải không ?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, dich("Đồng ý")) = MsgBoxResult.Yes Then
                ' The typed code loads the rental whose customer is credited with the payment.
                Dim tp As New thuephong(txtvalue.Text)
                Dim malohang = dgv.CurrentRow.Cells(1).Value
                lohang.thanhtoanbill(CInt(malohang), tp.makhach)
                ' The receipt gets a newly generated number and the lot id. The same amount fills
                ' each money argument passed as thanhtoan, and the final argument is 4.
                Dim hd = New hoadontraphong(hoadontraphong.sinhmahoadon(), "", "Thanh toán bán hàng", asset.taikhoan.taikhoan, "VNĐ", "", CInt(thanhtoan), 0, CInt(thanhtoan), 0, CInt(thanhtoan), 0, CInt(malohang), 0, CInt(thanhtoan), tp.makhach, 0, frmMAIN.ngaygio, False, 4)
                hd.Insert()
                ' Going back through cbb_chon resets the sub-choice from 2 to 0, which reloads the
                ' grid into the bill view.
                cbb_chon_SelectedIndexChanged(sender, e)
                dong = True

            End If
        End If

    End Sub

    ''' <summary>
    ''' Reprints the invoice for the rental in the selected row; in view 2, cell 1 holds the rental
    ''' code hd_thue.
    ''' </summary>
    Private Sub InHóaĐơnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InHóaĐơnToolStripMenuItem.Click
        Try

            Dim mahd = dgv.CurrentRow.Cells(1).Value
            Dim tp As New thuephong(CStr(mahd))
            ' Takes the first bill with tlhd = 1 for the rental; if there is none, Rows(0) throws
            ' and the empty Catch below ends the reprint silently.
            Dim sohoadon = db.filltb("select so_hoa_don from hoa_don_tra_phong where ma_hd = @str and tlhd = 1 ", CStr(tp.mathuephong)).Rows(0)(0)
            Dim hd As New hoadontraphong(CStr(sohoadon))
            Dim pp As New phong(tp.maphong)
            Dim lp As New loaiphong(pp.maloaiphong)

            Dim dt As DataTable
            ' Both queries append rented items with a non-zero amount and include only rows where
            ' inhoadon = 0. The eighth column is 0 for service lines and 1 for rented items.
            ' Without detail, service lines are summed per name, price, unit and category, with
            ' now() in both time columns.
            If setting.chitiethoadon = False Then
                dt = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi, now(), now(), 0, dich_vu.chung_loai as [CL] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = @str and tllohang = 2 group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia, chi_tiet_lo_hang.don_vi, dich_vu.chung_loai union all select thuedo.tendichvu, thuedo.dongia, soluong, thanhtien, donvi, ketthuc, batdau , 1, dich_vu.chung_loai as [CL] from thuedo left join dich_vu on thuedo.madichvu = dich_vu.ma_dich_vu where thanhtien <> 0 and mathuephong = @str and inhoadon = 0 ", CStr(tp.mathuephong))
            Else
                dt = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], so_luong as [Số lượng], thanh_tien as [Thành Tiền], chi_tiet_lo_hang.don_vi , date , now() , 0, dich_vu.chung_loai as [CL] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = @str and tllohang = 2 union all select thuedo.tendichvu, thuedo.dongia, soluong, thanhtien, donvi, ketthuc, batdau , 1, dich_vu.chung_loai as [CL] from thuedo left join dich_vu on thuedo.madichvu = dich_vu.ma_dich_vu where thanhtien <> 0 and mathuephong = @str and inhoadon = 0", CStr(tp.mathuephong))
            End If
            ' The reprint is logged under the current account with the room name, room and rental
            ' ids.
            nhatky.Insert(asset.taikhoan.taikhoan, "In lại hóa đơn  " & pp.tenphong, frmMAIN.ngaygio, pp.maphong, tp.mathuephong, -1)

            ' A rental with makhach = 0 is printed for a translated walk-in customer.
            Dim kh As New khach(dich("Khách lẻ"), "", "", "", "")
            If tp.makhach <> 0 Then
                kh = New khach(tp.makhach)
            End If

            ' The template name comes from the bill type: tlhd 1 gives "hoadon1.html". The
            ' language code comes from cbngonngu.
            taohoadon.InHoaDon_TraPhong("hoadon" & hd.tlhd.ToString & ".html", hd, pp, kh, tp, dt, True, 1, lp, CStr(cbngonngu.SelectedValue), CStr(lp.theloai), CStr(lp.maloaiphong))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The menu is offered only on right-clicks in view 2; any other click hides it.
    ''' </summary>
    Private Sub dgv_MouseClick(sender As Object, e As MouseEventArgs) Handles dgv.MouseClick
        If e.Button = MouseButtons.Right And cbb_chon.SelectedIndex = 2 Then
            Try
                Dim info As DataGridView.HitTestInfo = dgv.HitTest(e.X, e.Y)
                ' A click outside the rows gives index -1, so Rows throws and the Catch skips
                ' showing the menu.
                dgv.CurrentCell = dgv.Rows(info.RowIndex).Cells(info.ColumnIndex)
                If dgv.CurrentCell.RowIndex >= 0 Then
                    ContextMenuStrip1.Show(dgv, New Point(e.X, e.Y))
                End If
            Catch ex As Exception

            End Try

        Else
            ContextMenuStrip1.Hide()
        End If
    End Sub
End Class
