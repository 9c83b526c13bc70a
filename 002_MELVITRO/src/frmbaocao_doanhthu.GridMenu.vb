' Event handlers for a report form that lists invoices in the grid dgv and lets the user reprint,
' delete, re-filter or undo those records. Most of them read the selected row: cell 0 holds the
' invoice number, cell 1 the rental code (empty for retail sales) and cell 2 a value passed to
' sales printing. After changing data they call btn_xem_Click to reload the grid, and after
' changing visible rows they call tinhtong to recompute totals. The loc, loaibaocao and run fields
' are shared across handlers and decide which menu items appear, how rows are coloured and whether
' searching runs at all.
Option Compare Text
Imports DevComponents.DotNetBar.Controls
Partial Public Class frmbaocao_doanhthu
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills the time range from the chosen shift. dtp1 gets the shift start, and dtp2 gets the end
    ''' that giaoca.thoigianhetca derives for the selected employee. The grid reloads even when no
    ''' shift is selected.
    ''' </summary>
    Private Sub cbbbatdauca_DropDownClosed(sender As Object, e As EventArgs) Handles cbbbatdauca.DropDownClosed
        If cbbbatdauca.SelectedIndex >= 0 Then
            dtp1.Value = CDate(cbbbatdauca.SelectedValue)
            dtp2.Value = giaoca.thoigianhetca(CStr(cbbnhanvien.SelectedValue), dtp1.Value)
        End If
        btn_xem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs when either of the two combo boxes changes selection and
    ''' simply reloads the report.
    ''' </summary>
    Private Sub cbhinhthucnghi_DropDownClosed(sender As Object, e As EventArgs) Handles cbtheloaikinhdoanh.SelectedIndexChanged, cbsonguoi.SelectedIndexChanged
        btn_xem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reprints the invoice of the current row. The template and data depend on the invoice's tlhd
    ''' value, and a value outside 0, 1, 2, 4, 5 and 6 prints nothing.
    ''' </summary>
    Private Sub btnin_Click(sender As Object, e As EventArgs) Handles btnin.Click
        If dgv.CurrentRow IsNot Nothing AndAlso dgv.CurrentRow.Index >= 0 Then
            ' The group path is taken only when a linked booking row exists. dgv_SelectionChanged
            ' keeps this checkbox disabled and unchecked for rows without a nonzero madatphong.
            If ckbhoadondoan.Checked Then
                ' Single quotes are doubled so the code can sit inside the SQL string literal.
                Dim dtdoan As DataTable = filltb("select madatphong from thue_phong where hd_thue = '" & dgv.CurrentRow.Cells(1).Value.ToString().Replace("'", "''") & "'")
                If dtdoan.Rows.Count > 0 Then
                    InHoaDon_tradoan("hoadondoan.html", strtoint(dtdoan.Rows(0)(0).ToString), 0, ckxemtruoc.Checked, txtsoban.Value, CStr(cbngonngu.SelectedValue))
                    Return
                End If
            End If
            Dim hdtp As New hoadontraphong(dgv.CurrentRow.Cells(0).Value.ToString)
            ' Cases 0, 1 and 2 are room-checkout invoices. The template name is built from the
            ' number, so tlhd 2 uses "hoadon2.html".
            If hdtp.tlhd = 0 Or hdtp.tlhd = 1 Or hdtp.tlhd = 2 Then
                Dim tp As New thuephong(CStr(dgv.CurrentRow.Cells(1).Value))
                Dim ph As New phong(tp.maphong)
                Dim lp As New loaiphong(ph.maloaiphong)
                Dim dt As DataTable
                ' Both queries union hotel sale lines (flag 0 in the eighth column) with rental
                ' items from thuedo (flag 1), keeping only lines not yet invoiced. The summary
                ' form groups sale lines by service, price, unit and category and sums quantity
                ' and amount, filling both date columns with now(). The detailed form keeps each
                ' line with its own date.
                If setting.chitiethoadon = False Then
                    dt = filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi, now(), now(), 0, dich_vu.chung_loai as [CL] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & tp.mathuephong.Replace("'", "''") & "' and tllohang = 2 group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia, chi_tiet_lo_hang.don_vi, dich_vu.chung_loai union all select thuedo.tendichvu, thuedo.dongia, soluong, thanhtien, donvi, ketthuc, batdau , 1, dich_vu.chung_loai as [CL] from thuedo left join dich_vu on thuedo.madichvu = dich_vu.ma_dich_vu where thanhtien <> 0 and mathuephong = '" & tp.mathuephong.Replace("'", "''") & "' and inhoadon = 0 ")
                Else
                    dt = filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], so_luong as [Số lượng], thanh_tien as [Thành Tiền], chi_tiet_lo_hang.don_vi , date , now() , 0, dich_vu.chung_loai as [CL] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & tp.mathuephong.Replace("'", "''") & "' and tllohang = 2 union all select thuedo.tendichvu, thuedo.dongia, soluong, thanhtien, donvi, ketthuc, batdau , 1, dich_vu.chung_loai as [CL] from thuedo left join dich_vu on thuedo.madichvu = dich_vu.ma_dich_vu where thanhtien <> 0 and mathuephong = '" & tp.mathuephong.Replace("'", "''") & "' and inhoadon = 0")
                End If
                nhatky.Insert(asset.taikhoan.taikhoan, "In lại hóa đơn  " & ph.tenphong, frmMAIN.ngaygio, ph.maphong, tp.mathuephong, -1)
                ' The customer defaults to a walk-in customer with a translated name, and is
                ' replaced only when the rental carries a nonzero customer code.
                Dim kh As New khach(Cac_ham_dung_chung.dich("Khách lẻ"), "", "", "", "")
                If tp.makhach <> 0 Then
                    kh = New khach(tp.makhach)
                End If
                InHoaDon_TraPhong("hoadon" & hdtp.tlhd.ToString & ".html", hdtp, ph, kh, tp, dt, ckxemtruoc.Checked, txtsoban.Value, lp, CStr(cbngonngu.SelectedValue), CStr(lp.theloai), CStr(lp.maloaiphong))
            ElseIf hdtp.tlhd = 4 Or hdtp.tlhd = 5 Then
                Dim lohang As New lohang(hdtp.malohang)
                Dim dt As DataTable = filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], so_luong as [Số lượng], thanh_tien as [Thành Tiền], chi_tiet_lo_hang.don_vi, dich_vu.chung_loai as [CL] from chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and chi_tiet_lo_hang.ma_lo_hang = " & lohang.malohang)
                nhatky.Insert(asset.taikhoan.taikhoan, "In lại hóa đơn bán hàng " & lohang.malohang, frmMAIN.ngaygio, 0, "", -1)
                InHoaDon_BanHang("hoadon" & hdtp.tlhd.ToString & ".html", lohang, hdtp, dt, ckxemtruoc.Checked, txtsoban.Value, dgv.CurrentRow.Cells(2).Value.ToString, CStr(cbngonngu.SelectedValue))
            ElseIf hdtp.tlhd = 6 Then
                Dim datphong As New datphong(hdtp.madatphong)
                Dim khach As New khach(datphong.makh)
                nhatky.Insert(asset.taikhoan.taikhoan, "In lại hóa đơn đặt phòng " & datphong.madatphong, frmMAIN.ngaygio, 0, "", -1)
                InHoaDon_DatDoan("hoadon6.html", datphong, hdtp.tienthanhtoan, khach, ckxemtruoc.Checked, txtsoban.Value, CStr(cbngonngu.SelectedValue))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps the group-invoice checkbox in step with the selected row. When the row's rental
    ''' belongs to a booking, the box is enabled and labelled with that booking code. Otherwise it
    ''' is disabled and cleared, so btnin_Click cannot take the group path. Any exception, such as
    ''' having no current row, is swallowed and leaves the checkbox as it was.
    ''' </summary>
    Private Sub dgv_SelectionChanged(sender As Object, e As EventArgs) Handles dgv.SelectionChanged
        Try
            ckbnhom_CheckedChanged(sender, e)
            Dim dt As DataTable = filltb("select madatphong from thue_phong where hd_thue = '" & dgv.CurrentRow.Cells(1).Value.ToString().Replace("'", "''") & "' and madatphong <> 0")
            If dt.Rows.Count > 0 Then
                ckbhoadondoan.Enabled = True
                ckbhoadondoan.Text = "In hóa đơn đoàn " & dt.Rows(0)(0).ToString
            Else
                ckbhoadondoan.Enabled = False
                ckbhoadondoan.Checked = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmbaocao_doanhthu_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' A right-click on a data cell selects that cell and opens the context menu. The first block
    ''' sets the visibility of data-changing items by permission and report type. The second block
    ''' sets the filter items from loc. Clicks on headers or empty space give a negative index, so
    ''' dgv.Rows throws and the matching Try swallows it before the menu is shown.
    ''' </summary>
    Private Sub dgv_MouseClick(sender As Object, e As MouseEventArgs) Handles dgv.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Try
                Dim hti As System.Windows.Forms.DataGridView.HitTestInfo = dgv.HitTest(e.X, e.Y)
                dgv.CurrentCell = dgv.Rows(hti.RowIndex).Cells(hti.ColumnIndex)
                If hti.RowIndex >= 0 And hti.ColumnIndex >= 0 Then
                    Menuxoathuephong.Visible = phanquyen2(24)
                    ' An empty rental code means the row is a retail sale, so the same menu item
                    ' deletes a sale instead of a rental.
                    If dgv.CurrentRow.Cells(1).Value.ToString.Trim = "" Then
                        Menuxoathuephong.Text = "Xóa bán lẻ"
                    Else
                        Menuxoathuephong.Text = "Xóa thuê phòng"
                    End If
                    If loaibaocao = 0 Or loaibaocao = 2 Then
                        menusuahhinhthucthanhtoan.Visible = phanquyen2(48)
                    Else
                        menusuahhinhthucthanhtoan.Visible = False
                    End If
                    ' menukhoiphuccheckout is only hidden and menuxoahoadonToolStripMenuItem only
                    ' shown here, so their visibility carries over from earlier clicks.
                    If phanquyen2(58) = False Or loaibaocao = 1 Or loaibaocao = 3 Then
                        menukhoiphuccheckout.Visible = False
                    End If
                    If loaibaocao = 4 Then
                        Menuxoathuephong.Visible = False
                        menukhoiphuccheckout.Visible = False
                        menusuahhinhthucthanhtoan.Visible = False
                    End If
                    If asset.taikhoan.phanquyen = "ktvoxu" Then
                        menuxoahoadonToolStripMenuItem.Visible = True
                    End If
                    menustrip.Show(dgv, New Point(e.X, e.Y))
                End If
            Catch ex As Exception
            End Try
            Try
                Dim hti As System.Windows.Forms.DataGridView.HitTestInfo = dgv.HitTest(e.X, e.Y)
                dgv.CurrentCell = dgv.Rows(hti.RowIndex).Cells(hti.ColumnIndex)
                menushowall.Visible = loc
                menuhienthiloc.Visible = loc
                If loc = True Then
                    menulocdulieu.Text = "Lọc tiếp"
                Else
                    menulocdulieu.Text = "Lọc dữ liệu"
                End If
                If hti.RowIndex >= 0 And hti.ColumnIndex >= 0 Then
                    menustrip.Show(dgv, New Point(e.X, e.Y))
                End If
            Catch ex As Exception
            End Try
        Else
            menustrip.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Deletes either a whole rental or a retail sale batch, depending on whether cell 1 holds a
    ''' rental code. Totals are recomputed in every case.
    ''' </summary>
    Private Sub Menuxoathuephong_Click(sender As Object, e As EventArgs) Handles Menuxoathuephong.Click
        Dim mathuephong As String = dgv.CurrentRow.Cells(1).Value.ToString.Trim
        If mathuephong <> "" Then
            Dim thuephong As New thuephong(mathuephong)
            ' Only rentals whose kq equals 2 may be deleted. After a Yes/No confirmation (style
            ' 4), every table keyed by the rental code is cleared, then the action is logged and
            ' the grid reloaded.
            If thuephong.kq = 2 Then
                If MsgBox(dich(thongbaochuoi("Xóa dữ liệu khách thuê mã $1 " & vbCrLf & " CẢNH BÁO : Việc xóa có thể gây lỗi hoặc sai lệch dữ liệu. Bạn có chắc chắn muốn làm việc này ko ?", dgv.CurrentCell.Value.ToString)), 4, dich(thongbaochuoi("Xóa lượt thuê mã $1", dgv.CurrentCell.Value.ToString))) = MsgBoxResult.No Then Exit Sub
                hoadontraphong.Delete(mathuephong)
                nhom_khach.Delete(mathuephong)
                thuephong.Delete(mathuephong)
                chitietthuephong.Delete(mathuephong)
                docuakhach.Delete(mathuephong)
                chitietlohang.Delete(mathuephong)
                lohang.Delete(mathuephong)
                thuedo.Delete(mathuephong)
                thetu.Delete(mathuephong)
                nhatky.Insert(asset.taikhoan.taikhoan, "Xóa dữ liệu thuê mã " & mathuephong, frmMAIN.ngaygio, thuephong.maphong, thuephong.mathuephong, -1)
                thongbao("Xóa dữ liệu thành công")
                btn_xem_Click(sender, e)
            Else
                thongbao("Không thể xóa thuê phòng này")
            End If
        Else
            ' A retail row has no rental, so its invoice is loaded by number and removed through
            ' its sale batch. It can be deleted only when that batch code is nonzero.
            Dim hdtp As New hoadontraphong(dgv.CurrentRow.Cells(0).Value.ToString.Trim)
            If hdtp.malohang <> 0 Then
                hoadontraphong.Delete_lohang(hdtp.malohang)
                lohang.Delete(hdtp.malohang)
                chitietlohang.Delete(hdtp.malohang)

                thongbao("Xóa dữ liệu thành công")
                btn_xem_Click(sender, e)
            Else
                thongbao("Không thể xóa hóa đơn này")
            End If
        End If
        tinhtong()
    End Sub
    ''' <summary>
    ''' Opens the payment-editing dialog unless the invoice's tt flag is set. The grid reloads only
    ''' when the dialog reports ok.
    ''' </summary>
    Private Sub menusuahhinhthucthanhtoan_Click(sender As Object, e As EventArgs) Handles menusuahhinhthucthanhtoan.Click
        Dim sohoadon As String = dgv.CurrentRow.Cells(0).Value.ToString.Trim
        Dim hdtp As New hoadontraphong(sohoadon)
        If hdtp.tt = True Then
            thongbao("Hóa đơn này không thể sửa thanh toán")
        Else
            Dim frm As New frmsuathanhtoan
            frm.hdtp = hdtp
            frm.ShowDialog()
            If CBool(frm.ok) Then
                btn_xem_Click(sender, e)
            End If
            frm.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Runs for every painted cell. It numbers the row header from 1 and applies column formats by
    ''' column type, so 1234.5 in a numeric column shows as 1,234.5 under a culture that uses commas
    ''' for grouping.
    ''' </summary>
    Private Sub dgv_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
        dgv.Rows(e.RowIndex).HeaderCell.Value = CStr(e.RowIndex + 1)
        With dgv
            Dim col As Integer = e.ColumnIndex
            If .Columns(col).ValueType Is System.Type.GetType("System.Int32") Or .Columns(col).ValueType Is System.Type.GetType("System.Double") Then
                .Columns(col).DefaultCellStyle.Format = "#,##0.###"
                .Columns(col).DefaultCellStyle.NullValue = "0"
            End If
            If .Columns(col).ValueType Is System.Type.GetType("System.DateTime") Then
                .Columns(col).DefaultCellStyle.Format = "HH:mm dd/MM/yy"
            End If
            If loaibaocao = 0 Then
                Dim i As Integer = e.RowIndex
                ' Under Option Compare Text this comparison ignores case. Rows paid as FOC are
                ' drawn in red, but only in report type 0.
                If .Rows(i).Cells("Loại tiền").Value = "FOC" Then
                    .Rows(i).DefaultCellStyle.ForeColor = Color.Red
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Hides every row whose value in the current cell's column differs from the current cell. Rows
    ''' already hidden stay hidden, which is why the caption reads "Lọc tiếp" while filtered: each
    ''' use narrows the previous result. For example, with column values A, B, A and A current, the
    ''' B row is hidden.
    ''' </summary>
    Private Sub menulocdulieu_Click(sender As Object, e As EventArgs) Handles menulocdulieu.Click
        loc = True
        With dgv
            Dim noidung As String = .CurrentCell.Value.ToString
            Dim cot As Integer = .CurrentCell.ColumnIndex
            ' Clearing the current cell first lets the row that held it be hidden without the grid
            ' objecting.
            .CurrentCell = Nothing
            For i = .RowCount - 1 To 0 Step -1
                If .Rows(i).Cells(cot).Value.ToString <> noidung Then
                    .Rows(i).Visible = False
                End If
            Next
        End With
        tinhtong()
    End Sub
    ''' <summary>
    ''' Removes any filter by showing every row again and clearing loc.
    ''' </summary>
    Private Sub menushowall_Click(sender As Object, e As EventArgs) Handles menushowall.Click
        loc = False
        With dgv
            .CurrentCell = Nothing
            For i = 0 To .RowCount - 1
                .Rows(i).Visible = True
            Next
        End With
        tinhtong()
    End Sub
    ''' <summary>
    ''' Unlike menulocdulieu_Click, this sets visibility for all rows, including hidden ones. It
    ''' replaces the earlier filter with a single match on the current cell instead of narrowing it.
    ''' </summary>
    Private Sub menuhienthiloc_Click(sender As Object, e As EventArgs) Handles menuhienthiloc.Click
        loc = True
        With dgv
            Dim noidung As String = .CurrentCell.Value.ToString
            Dim cot As Integer = .CurrentCell.ColumnIndex
            .CurrentCell = Nothing
            For i = .RowCount - 1 To 0 Step -1
                If .Rows(i).Cells(cot).Value.ToString = noidung Then
                    .Rows(i).Visible = True
                Else
                    .Rows(i).Visible = False
                End If
            Next
        End With
        tinhtong()
    End Sub
    ''' <summary>
    ''' Undoes a checkout only when all of these hold: the invoice's tlhd is 1, the room still
    ''' points at this rental, less than 12 hours have passed since checkout, and the room hardware
    ''' responds. If checkout was at 20:00, a restore at 07:40 the next day (11.67 hours) is
    ''' allowed, but one at 08:00 is refused.
    ''' </summary>
    Private Sub khoiphucCheckOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menukhoiphuccheckout.Click
        Dim sohoadon As String = dgv.CurrentRow.Cells(0).Value.ToString.Trim
        Dim hdtp As New hoadontraphong(sohoadon)
        If hdtp.tlhd <> 1 Then
            MsgBox("Không thể khôi phục lượt trả phòng này")
            Exit Sub
        End If
        Dim mathuephong As String = dgv.CurrentRow.Cells(1).Value.ToString.Trim
        Dim thuephong As New thuephong(mathuephong)
        Dim phong As New phong(thuephong.maphong)
        If phong.mathuephong <> thuephong.mathuephong Then
            MsgBox("Không thể khôi phục lượt trả phòng này")
            Exit Sub
        End If
        Dim timeck As TimeSpan = frmMAIN.ngaygio - thuephong.traphong
        If timeck.TotalHours >= 12 Then
            MsgBox("Không thể khôi phục lượt trả phòng này")
            Exit Sub
        End If
        If hw_on(CStr(phong.bomach), CStr(phong.cong)) = False Then
            MsgBox("Không thể kết nối phần cứng")
            Exit Sub
        End If
        ' Reopens the room and the rental, resets the audit marker, then deletes the invoice and
        ' the rental's detail lines so they can be rebuilt.
        phong.trangthai = 1
        phong.Update()
        thuephong.kq = 1
        thuephong.chotkiemtoan = 0
        thuephong.Update()
        thuephong.Update_kiemtoan()
        hoadontraphong.Delete_sohoadon(sohoadon)
        chitietthuephong.Delete(mathuephong)
        nhatky.Insert(asset.taikhoan.taikhoan, "Khôi phục check out " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 1)
        ' When the booking has per-night prices for this room type, one detail line is recreated
        ' per night, running from 12:00 that day to 12:00 the next. The audit time is then set to
        ' the last night processed.
        Dim dtg As DataTable = filltb("select ngay, sotien from ota_banggia where madatphong = " & thuephong.madatphong & " and maloaiphong = " & phong.maloaiphong & " order by ngay asc")
        If dtg.Rows.Count > 0 Then
            Dim d As Date
            For i = 0 To dtg.Rows.Count - 1
                d = CDate(dtg.Rows(i)(0))
                d = d.Date + New TimeSpan(12, 0, 0)
                chitietthuephong.Insert(d, d + New TimeSpan(1, 0, 0, 0), 0, 1, CInt(dtg.Rows(i)(1)), thuephong.mathuephong, thuephong.hinhthuc, phong.maphong, "")
            Next
            thuephong.timekiemtoan = d
            thuephong.chotkiemtoan = thuephong.hinhthuc
            thuephong.Update_kiemtoan()
        End If
        MsgBox("Khôi phục check out thành công")
        frmMAIN.update_item(CStr(phong.maphong))
        btn_xem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Does nothing until the run flag is set. Otherwise it filters the grid by the text in the
    ''' chosen column and refreshes the totals to match the visible rows.
    ''' </summary>
    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        If Not run Then Exit Sub
        timkiem(cbbcot, dgv, txttimkiem)
        tinhtong()
    End Sub

    Private Sub dgv_Sorted(sender As Object, e As EventArgs) Handles dgv.Sorted
        tinhtong()
    End Sub

    ''' <summary>
    ''' Changing the search column reapplies the current search text.
    ''' </summary>
    Private Sub cbbcot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbcot.SelectedIndexChanged
        txttimkiem_TextChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Deletes only the invoice record after confirmation and removes its row from the grid
    ''' directly, without reloading the report.
    ''' </summary>
    Private Sub menuxoahoadonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuxoahoadonToolStripMenuItem.Click
        Dim sohoadon As String = dgv.CurrentRow.Cells(0).Value.ToString.Trim
        If MsgBox(dich(thongbaochuoi("Xóa dữ liệu hóa đơn $1 " & vbCrLf & " CẢNH BÁO : Việc xóa có thể gây lỗi hoặc sai lệch dữ liệu. Bạn có chắc chắn muốn làm việc này ko ?", dgv.CurrentCell.Value.ToString)), 4, dich(thongbaochuoi("Xóa lượt thuê mã $1", dgv.CurrentCell.Value.ToString))) = MsgBoxResult.No Then Exit Sub
        hoadontraphong.Delete_sohoadon(sohoadon)
        dgv.Rows.RemoveAt(dgv.CurrentRow.Index)
        tinhtong()
    End Sub
    ''' <summary>
    ''' Disposes the form once closed, so the instance cannot be shown again.
    ''' </summary>
    Private Sub frmbaocao_doanhthu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Formats the totals grid and, in report type 0, draws FOC totals in red just as
    ''' dgv_CellFormatting does for the main grid.
    ''' </summary>
    Private Sub dgvtongtien_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvtongtien.CellFormatting
        dgvtongtien.Columns(0).DefaultCellStyle.Format = "#,##0.###"
        If loaibaocao = 0 Then
            Dim i As Integer = e.RowIndex
            If dgvtongtien.Rows(i).Cells(1).Value = "FOC" Then
                dgvtongtien.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If
        End If
    End Sub

End Class
