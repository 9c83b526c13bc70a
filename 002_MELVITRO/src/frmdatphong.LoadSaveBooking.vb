' Loads, edits and saves one booking: leaving the booking-code box fills the customer fields and
' the room, bed-type and service grids from the database, and the save button writes the customer,
' the booking and a deposit invoice before starting threaddatphong on a new thread. In the room
' grid, column 1 holds the room code, 3 and 4 the check-in and expected check-out, 5 the rental
' code (empty for rows not yet saved), 6 kq, 7 an edit mark and 8 the price. The run flag gates
' most handlers, and the field dt carries a date cell's old value from CellBeginEdit to
' CellEndEdit. Option Compare Text makes the string comparisons in this file, such as the contact
' checks on save, ignore case.
Option Compare Text
Imports MELVITRO.Cac_ham_dung_chung
Imports DevComponents
Partial Public Class frmdatphong
    Inherits DevComponents.DotNetBar.OfficeForm
#Region "hđ"
    Private Sub dgvphong_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvphong.CellContentClick
        tb.Text = ""
        tb.Hide()
        ' Only a click in column 2 of a data row deletes; header clicks have RowIndex -1.
        If e.ColumnIndex = 2 And e.RowIndex >= 0 Then
            ' A row whose kq cell is 1 is refused before anything is removed.
            If dgvphong.CurrentRow.Cells(6).Value = 1 Then
                tb.Text = dich("Phòng này không thể xóa")
                tb.Show()
                Exit Sub
            End If
            ' An empty rental code means the row exists only in the grid, so it is dropped without
            ' asking or touching the database.
            If dgvphong.CurrentRow.Cells(5).Value = "" Then
                dgvphong.Rows.RemoveAt(dgvphong.CurrentRow.Index)
                Exit Sub
            End If
            If MsgBox(dich("Hành động này không thể hoàn tác.Bạn chắc chắn muốn xóa đặt phòng này phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Xóa đặt phòng")) = MsgBoxResult.Yes Then
                ' The rental is deleted by its code in column 5, then the main form refreshes the
                ' booking state of the room in column 1, before the row disappears.
                thuephong.Delete(dgvphong.CurrentRow.Cells(5).Value)
                frmMAIN.update_item_datphong(dgvphong.CurrentRow.Cells(1).Value)
                dgvphong.Rows.RemoveAt(dgvphong.CurrentRow.Index)
                tb.Text = dich("Bạn đã xóa đặt phòng thành công")
                tb.Show()
            End If

        End If
    End Sub
#End Region

    ' <summary>
    ' load dữ liệu khi nhập mã đặt phòng
    ' </summary>
    Private Sub loaddatphong()
        tb.Text = ""
        tb.Hide()
        ' CInt throws on an empty or non-numeric code, and that error reaches the message label
        ' through txtmadatphong_Leave; converting back to text also normalises the code, so "007"
        ' becomes "7" in the queries.
        Dim madatphong As String = CInt(Me.txtmadatphong.Text).ToString
        Dim dt As DataTable = db.filltb("select * from dat_phong inner join khach on dat_phong.makh = khach.makhach where ma_dat_phong = " & madatphong)
        ' With no matching booking, every customer and guest-count field is cleared so nothing
        ' from a previous booking remains.
        If dt.Rows.Count > 0 Then
            Me.cbtenkh.SelectedValue = dt.Rows(0)("makhach")
            Me.txtghichu.Text = dt.Rows(0)("ghi_chu").ToString
            Me.cbtendoan.Text = dt.Rows(0)("tendoan").ToString
            Me.cbnguon.Text = dt.Rows(0)("nguon").ToString
            Me.txtmabooking.Text = dt.Rows(0)("mabooking").ToString
            Me.txtmausac.Text = dt.Rows(0)("mausac").ToString
            Me.txttencty.Text = dt.Rows(0)("tencty").ToString
            Me.txtttkhach.Text = dt.Rows(0)("ttkhach").ToString
            Me.txtnguoilon.Value = strtoint(dt.Rows(0)("nguoilon").ToString)
            Me.txttreem.Value = strtoint(dt.Rows(0)("treem").ToString)
            Me.txtnoibo.Value = strtoint(dt.Rows(0)("noibo").ToString)
            Me.txtextra.Value = strtoint(dt.Rows(0)("extra").ToString)
            ' An empty stored colour clears the colour picker; any other text is turned into a
            ' colour by setcolor.
            If Me.txtmausac.Text = "" Then
                clmausac.SelectedColor = Nothing
                Me.txtmausac.Text = ""
            Else
                clmausac.SelectedColor = setcolor(Me.txtmausac.Text)
            End If
        Else
            Me.cbtenkh.SelectedIndex = -1
            Me.cbtendoan.SelectedIndex = -1
            Me.cbnguon.SelectedIndex = -1
            Me.txtmabooking.Text = ""
            clmausac.SelectedColor = Nothing
            Me.txtmausac.Text = ""

            Me.txttencty.Text = ""
            Me.txtttkhach.Text = ""
            Me.txtnguoilon.Value = 0
            Me.txttreem.Value = 0
            Me.txtnoibo.Value = 0
            Me.txtextra.Value = 0
        End If
        Me.LabelX4.Hide()
        Me.txtdadat.Hide()
        ' The deposit box always starts at 0 for the loaded booking; what was already paid is
        ' shown separately, and only when gettiendatphong returns more than 0.
        Me.txtdatcoc.Value = 0
        Dim td As Integer = hoadontraphong.gettiendatphong(Me.txtmadatphong.Text)
        If td > 0 Then
            Me.txtdadat.Show()
            Me.txtdadat.Value = td
            Me.LabelX4.Show()
        End If
        dt = db.filltb("select ma_phong, nhan_phong, du_kien_tra, hd_thue,kq , giatrihopdong, chuoigia, hinh_thuc from thue_phong where madatphong = " & madatphong)
        dgvphong.Rows.Clear()
        If dt.Rows.Count > 0 Then
            ' Only the first rental decides the contract-price mode: hinh_thuc 7 turns it on, and
            ' then a non-empty chuoigia selects the per-day price (via returngiangay) while an
            ' empty one selects the contract total from giatrihopdong.
            If dt.Rows(0)(7) = 7 Then
                Me.ckbgiatheohd.Checked = True
                If dt.Rows(0)(6).ToString() <> "" Then
                    Me.cbbchonhd.SelectedIndex = 0
                    Me.txtgiatrihd.Value = returngiangay(dt.Rows(0)(6).ToString)
                    Me.dgvphong.Columns(8).HeaderText = dich("Giá 1 ngày")
                Else
                    Me.cbbchonhd.SelectedIndex = 1
                    Me.txtgiatrihd.Value = dt.Rows(0)(5)
                    Me.dgvphong.Columns(8).HeaderText = "Tổng HĐ"
                End If

            Else
                Me.ckbgiatheohd.Checked = False
                Me.dgvphong.Columns(8).Visible = False
            End If

            ' Each rental row gets its room name from a separate query; the edit mark in column 7
            ' starts at 0, and column 8 gets the per-day price, the contract total or
            ' giatrihopdong by the same rule as the first row.
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim dp As DataTable = db.filltb("select ten_phong from phong where ma_phong = " & dt.Rows(i)(0))
                ' A rental whose room no longer exists is not listed, so the rest of the booking
                ' still loads.
                If dp.Rows.Count = 0 Then Continue For
                Dim tenphong = dp.Rows(0)(0)
                If dt.Rows(i)(7) = 7 Then
                    If dt.Rows(i)(6).ToString <> "" Then

                        Me.dgvphong.Rows.Add(My.Resources.Delete1, dt.Rows(i)(0).ToString, tenphong, dt.Rows(i)(1).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(3).ToString, dt.Rows(i)(4).ToString, 0, returngiangay(dt.Rows(i)(6)))
                    Else
                        Me.dgvphong.Rows.Add(My.Resources.Delete1, dt.Rows(i)(0).ToString, tenphong, dt.Rows(i)(1).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(3).ToString, dt.Rows(i)(4).ToString, 0, dt.Rows(i)(5))
                    End If

                Else
                    Me.dgvphong.Rows.Add(My.Resources.Delete1, dt.Rows(i)(0).ToString, tenphong, dt.Rows(i)(1).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(3).ToString, dt.Rows(i)(4).ToString, 0, dt.Rows(i)(5))
                End If

            Next
            ' Setting the pickers from the first rental can fire their ValueChanged handlers,
            ' which refill the free-room list when run is True.
            Me.dtp1.Value = dt.Rows(0)(1)
            Me.dtp2.Value = dt.Rows(0)(2)
        End If


        Dim dt1 As DataTable = db.filltb("select loaiphong as [Loại phòng] , kieu as [Kiểu], soluong as [Số lượng] from kieugiuong where madatphong = " & madatphong)
        dgvkieugiuong.Rows.Clear()
        If dt1.Rows.Count > 0 Then
            For i As Integer = 0 To dt1.Rows.Count - 1
                Me.dgvkieugiuong.Rows.Add("", dt1.Rows(i)(0), dt1.Rows(i)(1), dt1.Rows(i)(2))
            Next
        End If
        'dichvu
        dt1 = db.filltb("select ngay as [Ngày], dichvu as [Dịch vụ], soluong as [Số lượng] from service where madatphong = " & madatphong)

        dgvservive.Rows.Clear()
        If dt1.Rows.Count > 0 Then
            For i As Integer = 0 To dt1.Rows.Count - 1
                Me.dgvservive.Rows.Add("", dt1.Rows(i)(0), dt1.Rows(i)(1), dt1.Rows(i)(2))
            Next
        End If

    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        ' The customer name is always required; a booking not yet in the database also needs at
        ' least one room row, while an existing one may be saved without rows.
        If Me.cbtenkh.Text.Trim = "" Or (datphong.kiemtra(Me.txtmadatphong.Text) = False And dgvphong.Rows.Count = 0) Then
            tb.Text = dich("Vui lòng nhập đầy đủ thông tin")
            tb.Show()
            Exit Sub
        End If
        tb.Text = ""
        tb.Hide()
        thaydoi = True
        Dim sgt As Object = cbtenkh.SelectedValue
        ' No selected item means a new name was typed, so a customer is inserted and its new code
        ' is used for the booking; otherwise the stored phone, address and job are written back
        ' only when one of them differs.
        If Me.cbtenkh.SelectedIndex = -1 Then
            khach = New khach(Me.cbtenkh.Text, "", Me.txtdienthoai.Text, Me.txtdiachi.Text, Me.txtnghenghiep.Text)
            khach.Insert()
            sgt = khach.makhach
        Else
            khach = New khach(cbtenkh.SelectedValue)

            If khach.dienthoai <> Me.txtdienthoai.Text Or khach.diachi <> Me.txtdiachi.Text Or khach.nghenghiep <> Me.txtnghenghiep.Text Then
                khach.dienthoai = Me.txtdienthoai.Text
                khach.diachi = Me.txtdiachi.Text
                khach.nghenghiep = Me.txtnghenghiep.Text
                khach.Update()
            End If
        End If
        Dim dp As datphong
        ' kiemtra decides between insert and update; both build the booking from the same form
        ' values, with frmMAIN.ngaygio as the booking time.
        If datphong.kiemtra(Me.txtmadatphong.Text) = False Then
            dp = New datphong(Me.txtmadatphong.Text, sgt, frmMAIN.ngaygio, Me.txtghichu.Text, Me.cbtendoan.Text, Me.dtp1.Value, Me.dtp2.Value,
                              Me.cbnguon.Text, Me.txtmabooking.Text, Me.txtmausac.Text, Me.txttencty.Text, Me.txtttkhach.Text,
                              Me.txtnguoilon.Value, Me.txttreem.Value, Me.txtnoibo.Value, Me.txtextra.Value)
            dp.Insert()
        Else
            dp = New datphong(Me.txtmadatphong.Text, sgt, frmMAIN.ngaygio, Me.txtghichu.Text, Me.cbtendoan.Text, Me.dtp1.Value, Me.dtp2.Value, Me.cbnguon.Text, Me.txtmabooking.Text, Me.txtmausac.Text, Me.txttencty.Text, Me.txtttkhach.Text, Me.txtnguoilon.Value, Me.txttreem.Value, Me.txtnoibo.Value, Me.txtextra.Value)
            dp.Update()

        End If
        ' lưu hd đặt phòng
        If Me.txtdatcoc.Value <> 0 Then
            hoadon = New hoadontraphong(hoadontraphong.sinhmahoadon, "", "Đặt phòng", asset.taikhoan.taikhoan, Me.cbbngoaite.Text, "", (Me.txtdatcoc.Value * Me.cbbngoaite.SelectedValue), 0, 0, 0,
                              0, 0, 0, 0, Me.txtdatcoc.Value, sgt, Me.txtmadatphong.Text, frmMAIN.ngaygio, False, 6)
            hoadon.Insert()

        Else
            hoadon = New hoadontraphong("", "", "Đặt phòng", asset.taikhoan.taikhoan, Me.cbbngoaite.Text, "", 0, 0, 0, 0,
                              0, 0, 0, 0, 0, sgt, Me.txtmadatphong.Text, frmMAIN.ngaygio, False, 6)

        End If
        ' hoadon is assigned in both branches before this thread starts, so it is set for this
        ' save.
        Dim thread As New System.Threading.Thread(AddressOf threaddatphong)
        thread.Priority = Threading.ThreadPriority.Highest
        thread.Start()
    End Sub
    Private Sub txtdatcoc_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdatcoc.Leave
        ' The integer-input handling runs only for the currency at index 0; for other currencies
        ' the deposit is left as typed.
        If Me.cbbngoaite.SelectedIndex = 0 Then intergerinput_Leave(Me.txtdatcoc)
    End Sub

    Private Sub dgvthemphong_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvthemphong.CellContentClick
        ' Column 2 of the free-room grid acts as the add button for its row.
        If e.ColumnIndex = 2 And e.RowIndex >= 0 Then
            btnadd_Click(e.RowIndex)
        End If
    End Sub
    Private Sub nhanphong(ByVal i As Integer)
        tb.Text = ""
        tb.Hide()

        Dim maphong = Me.dgvphong.Rows(i).Cells(1).Value

        Dim thuephong As New thuephong(Me.dgvphong.Rows(i).Cells(5).Value)
        Dim phong As New phong(maphong)
        ' The rental and room are written only after hw_on reports the room's hardware (bomach,
        ' cong) is reachable; on failure nothing is saved and a retry message is shown.
        If hw_on(phong.bomach, phong.cong) = True Then
            thuephong.nhanphong = frmMAIN.ngaygio
            thuephong.ghichu = "Nhận đặt phòng"
            thuephong.Update()
            ' Status 1 and the rental link are set on the room before the log entry, which records
            ' this new status and rental code.
            phong.trangthai = 1
            phong.mathuephong = thuephong.mathuephong
            phong.Update()
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách thuê " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, phong.trangthai)
            frmMAIN.update_item(CInt(maphong))
        Else
            tb.Text = dich("Thuê phòng thất bại vì không thể kết nối đến phần cứng. Thử lại")
            tb.Show()
        End If

    End Sub
    Private Sub txtmadatphong_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmadatphong.Leave
        ' While run is False, leaving the box does nothing.
        If run = False Then Exit Sub
        Try
            ' Load errors are shown, and the form may keep partly filled fields.
            loaddatphong()
        Catch ex As Exception
            tb.Text = ex.Message
            tb.Show()
        End Try

    End Sub
    Private Sub txtmadatphong_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmadatphong.KeyPress
        ' Only backspace (8) and the digits '0'–'9' (48–57) reach the box, so typing 'a' (97) is
        ' swallowed.
        If Asc(e.KeyChar) = 8 Then
        Else
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
        End If
    End Sub

    Private Sub btnkiemtra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Lists rooms of type theloai with no rental overlapping the chosen stay: a rental counts
        ' as busy when it starts before check-out (dtp2) and ends after check-in (dtp1). For a
        ' stay on the 10th–12th, a rental on the 11th–13th blocks the room, but one ending on the
        ' 10th does not.
        Dim dt As DataTable = db.filltb("select phong.ma_phong, ten_phong, trang_thai from ( phong left join ( SELECT phong.ma_phong from  phong inner join thue_phong on  phong.ma_phong = thue_phong.ma_phong where   thue_phong.nhan_phong < @datetime1  and thue_phong.du_kien_tra >@datetime2   group by phong.ma_phong ) as A on phong.ma_phong = A.ma_phong ) inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where loai_phong.theloai = " & theloai & " and A.ma_phong is null", dtp2.Value, dtp1.Value)
        dgvthemphong.Rows.Clear()
        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                ' The room name fills both columns 1 and 2, so column 2, the add-button column,
                ' shows the name.
                Me.dgvthemphong.Rows.Add(dt.Rows(i)(0), dt.Rows(i)(1), dt.Rows(i)(1), dt.Rows(i)(2))
            Next
        End If

    End Sub

    Private Sub dtp2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp2.ValueChanged
        If run = False Then Exit Sub
        ' When check-out is moved before check-in, check-in moves to one day before it: check-in
        ' 10th with check-out set to the 8th gives a check-in on the 7th. That change fires
        ' dtp1_ValueChanged, which finds the order valid and refreshes the list again.
        If dtp2.Value < dtp1.Value Then
            dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0, 0)
        End If
        btnkiemtra_Click(sender, e)
    End Sub

    Private Sub dtp1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp1.ValueChanged
        If run = False Then Exit Sub
        ' The mirror rule: a check-in after check-out pushes check-out to one day later.
        If dtp2.Value < dtp1.Value Then
            dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0, 0)
        End If
        btnkiemtra_Click(sender, e)
    End Sub
    ' Them phong vào bảng
#Region " Bảng phòng"
    Private Sub dgvphong_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvphong.CellEndEdit
        If run = False Then Exit Sub
        Try
            If e.ColumnIndex = 3 Or e.ColumnIndex = 4 Then ' kiem tra ngay ; neu sai se tra lai gia tri cu

                Dim gia = False
                ' The edit mark in column 7 is set as soon as a date edit ends, even when the new
                ' date is then rejected.
                Me.dgvphong.CurrentRow.Cells(7).Value = 1
                ' The new date is rejected when kq is 1, when check-in is not before check-out, or
                ' when btnadd_check finds the room busy; saved rows pass their rental code as an
                ' extra argument.
                If Me.dgvphong.CurrentRow.Cells(6).Value.ToString = "1" Then gia = True
                If Me.dgvphong.CurrentRow.Cells(3).Value >= Me.dgvphong.CurrentRow.Cells(4).Value Then
                    gia = True
                End If
                If Me.dgvphong.CurrentRow.Cells(5).Value.ToString = "" Then
                    If btnadd_check(Me.dgvphong.CurrentRow.Cells(1).Value, Me.dgvphong.CurrentRow.Cells(3).Value, Me.dgvphong.CurrentRow.Cells(4).Value) = False Then
                        gia = True
                    End If
                Else
                    If btnadd_check(Me.dgvphong.CurrentRow.Cells(1).Value, Me.dgvphong.CurrentRow.Cells(5).Value.ToString, Me.dgvphong.CurrentRow.Cells(3).Value, Me.dgvphong.CurrentRow.Cells(4).Value) = False Then
                        gia = True
                    End If
                End If
                If gia Then
                    MsgBox(dich("Phòng bận trong thời gian bạn chọn"))
                    ' The rejected cell gets back the value CellBeginEdit stored in dt.
                    Me.dgvphong.CurrentCell.Value = dt
                End If
            Else
                Me.dgvphong.CurrentRow.Cells(7).Value = 1
            End If
        Catch ex As Exception
            ' Any error while checking a date edit also restores the old value; errors in other
            ' columns are ignored.
            If e.ColumnIndex = 3 Or e.ColumnIndex = 4 Then
                MsgBox(ex.Message)
                Me.dgvphong.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dt
            End If
        End Try
    End Sub
    Private Sub dgvphong_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvphong.CellBeginEdit
        If run = False Then Exit Sub
        ' Only the two date columns keep their old value, since only those edits can be undone.
        If e.ColumnIndex = 3 Or e.ColumnIndex = 4 Then
            dt = dgvphong.CurrentRow.Cells(e.ColumnIndex).Value
        End If
    End Sub

#End Region

    Private Sub ckbgiatheohd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbgiatheohd.CheckedChanged
        ' Turning contract pricing on shows the contract controls and the price column, whose
        ' header follows cbbchonhd: index 0 is the one-day price, any other the contract total.
        If Me.ckbgiatheohd.Checked = True Then
            Me.cbbchonhd.Visible = True
            Me.txtgiatrihd.Visible = True
            Me.dgvphong.Columns(8).Visible = True
            If Me.cbbchonhd.SelectedIndex = 0 Then
                Me.dgvphong.Columns(8).HeaderText = dich("Giá 01 ngày")
            Else
                Me.dgvphong.Columns(8).HeaderText = dich("Tổng HĐ")
            End If
            btnsethd.Visible = True
        Else
            Me.cbbchonhd.Visible = False
            Me.txtgiatrihd.Visible = False
            Me.dgvphong.Columns(8).Visible = False
            ' Turning it off also resets the contract value to 0.
            Me.txtgiatrihd.Value = 0
            btnsethd.Visible = False
        End If
    End Sub

End Class
