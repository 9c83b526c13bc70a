' Runs the form for working on a group booking: the customer, group, room, action and currency
' combos are filled on load, and picking a group loads its booking into dp and its rooms into
' dgvphong. The action picked in cbchon sets the date fields and builds the query that fills
' dgvthemphong with rooms that can be added. Clicking a room there moves it into dgvphong as a
' pending row. The shared run flag is set only at the end of Load, so handlers fired while the
' combos are bound do nothing until setup is done.
Option Compare Text
Imports DevComponents.DotNetBar.Controls
Partial Public Class frmkhachdoan
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub frmkhachdoan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'cbtenkh
        cbtenkh.DataSource = khach.fillconbobox("")
        cbtenkh.ValueMember = "makhach"
        cbtenkh.DisplayMember = "hoten"
        cbtenkh.SelectedIndex = -1

        'cbtendoan
        cbtendoan.DataSource = phong.filltendoan_dango_sapnhan()
        cbtendoan.ValueMember = "madatphong"
        cbtendoan.DisplayMember = "tendoan"
        'check quyen
        If Not phanquyen2(Chuc_nang.Cho_phep_dat_phong) Then
            cbtendoan.DropDownStyle = ComboBoxStyle.DropDownList
            If cbtendoan.Items.Count = 0 Then
                thongbao("Hiện tại không có đoàn nào")
                Exit Sub
            End If
        End If

        'cbmaphong
        cbmaphong.DataSource = phong.fillcombobox
        cbmaphong.ValueMember = phong._maphong
        cbmaphong.DisplayMember = phong._tenphong

        'cbchon
        Dim t As New DataTable 'fill data cho combobox 
        t.Columns.Add("value", Type.GetType("System.Int32"))
        t.Columns.Add("display", Type.GetType("System.String"))
        If phanquyen2(43) Then
            t.Rows.Add(0, "Nhận thêm phòng")
        End If
        If phanquyen2(41) Then
            t.Rows.Add(1, "Đặt thêm phòng")
        End If
        If phanquyen2(Chuc_nang.Cho_phep_chon_thay_doan) Then
            t.Rows.Add(2, "Gộp phòng")
        End If
        If t.Rows.Count = 0 Then
            GroupPanel2.Enabled = False
        End If
        cbchon.DataSource = t
        cbchon.ValueMember = "value"
        cbchon.DisplayMember = "display"

        'fill du lieu cho ngoai te
        Dim dt = db.filltb("select * from hinhthucthanhtoan")
        ' A row for the home currency is put first with a rate of 1, so index 0 is the default; if
        ' the table held no other rows the currency combo is hidden and the deposit box widened to
        ' fill its place.
        Dim dr = dt.NewRow
        dr(0) = setting.loaitien
        dr(1) = 1
        dt.Rows.InsertAt(dr, 0)
        cbbngoaite.DataSource = dt
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.SelectedIndex = 0
        'xu ly thanh toan
        'mac dinh 0
        If dt.Rows.Count = 1 Then
            cbbngoaite.Visible = False
            txtdatcoc.Size = New Size(138, 24)
        Else
            txtdatcoc.DisplayFormat = "#,###"
            txtdatcoc.WatermarkText = ""
        End If

        'fill mac dinh cho ngay gio
        dtp1.Value = frmMAIN.ngaygio.Date + New TimeSpan(setting.giodatphong, 0, 0)
        dtp2.Value = dtp1.Value + New TimeSpan(setting.songaydatphong, 0, 0, 0)

        'fill du lieu khach dat phong
        dp = New datphong(datphong.taoma, 0, frmMAIN.ngaygio, "", "", dtp1.Value, dtp2.Value, cbnguon.Text, "", "", txttencty.Text, txtttkhach.Text, txtnguoilon.Value, txttreem.Value, txtnoibo.Value, txtextra.Value)
        'lam sạch
        txtghichu.Text = ""
        txtdatcoc.Value = 0
        txtdadat.Value = 0
        cbtenkh.SelectedIndex = -1
        txtdienthoai.Text = ""
        txtdiachi.Text = ""
        txtnghenghiep.Text = ""
        dgvphong.Rows.Clear()
        cbtendoan.SelectedIndex = -1
        If cbchon.Items.Count > 0 Then
            cbchon.SelectedIndex = 0
        End If
        ' Set last so that the SelectedIndex changes above do not reach the run-gated handlers
        ' early.
        run = True
        dich(Me)
    End Sub

    Private Sub cbtendoan_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbtendoan.SelectedValueChanged
        If Not run Then
            Exit Sub
        End If
        LabelX4.Hide()
        txtdadat.Hide()
        btnchuyencoc.Visible = False
        txtdatcoc.Value = 0
        Dim tien As Integer
        ' With no group selected the form is cleared; otherwise the booking and its rooms are
        ' loaded.
        If cbtendoan.SelectedIndex = -1 Then
            txtghichu.Text = ""
            txtdatcoc.Value = 0
            txtdadat.Value = 0
            cbtenkh.SelectedIndex = -1
            dgvphong.Rows.Clear()
        Else
            ' Money already paid on this booking is shown, together with the transfer button, only
            ' when it is above zero.
            tien = hoadontraphong.gettiendatphong(cbtendoan.SelectedValue)
            If tien > 0 Then
                txtdadat.Show()
                btnchuyencoc.Visible = True
                txtdadat.Value = tien
                LabelX4.Show()
            End If
            dp = New datphong(cbtendoan.SelectedValue)
            cbtenkh.SelectedValue = dp.makh
            txtghichu.Text = dp.ghichu
            cbnguon.Text = dp.nguon
            txtdatcoc.Value = 0
            txtdadat.Value = tien
            txtmabooking.Text = dp.mabooking
            'mau sac
            txtmausac.Text = dp.mausac
            txttencty.Text = dp.tencty
            txtttkhach.Text = dp.ttkhach
            txtnguoilon.Value = dp.nguoilon
            txttreem.Value = dp.treem
            txtnoibo.Value = dp.noibo
            txtextra.Value = dp.extra

            Dim tp As Color
            ' An empty colour text gives the default Color value; otherwise the stored text is
            ' turned back into a colour.
            If txtmausac.Text = "" Then
                clmausac.SelectedColor = tp
                txtmausac.Text = ""
            Else
                clmausac.SelectedColor = setcolor(txtmausac.Text)
            End If
            ' Loaded dates are clamped so the start is not in the past and the end is not before
            ' the start.
            dtp1.Value = dp.batdau
            If dtp1.Value < frmMAIN.ngaygio Then
                dtp1.Value = frmMAIN.ngaygio
            End If
            dtp2.Value = dp.ketthuc
            If dtp2.Value < dtp1.Value Then
                dtp2.Value = dtp1.Value
            End If
            Dim dt = db.filltb("select thue_phong.ma_phong, kq, trang_thai, hd_thue, thue_phong.tl from thue_phong left join phong on thue_phong.ma_phong = phong.ma_phong where madatphong = " & CInt(cbtendoan.SelectedValue))
            dgvphong.Rows.Clear()
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    ' Column 1 (kq) picks the status text: 0 and 1 each get their own label and
                    ' action text, and any other value gets a third. Column 3 holds 1 to mark a
                    ' row already saved, while new rows get 0.
                    If dt.Rows(i)(1) = 0 Then
                        dgvphong.Rows.Add(dt.Rows(i)(0), "Chưa nhận phòng", dt.Rows(i)(2).ToString, 1, dt.Rows(i)(1), "Nhận phòng", "Xóa khỏi đoàn", dp.batdau, dp.ketthuc, dt.Rows(i)(3), dt.Rows(i)(4))
                    ElseIf dt.Rows(i)(1) = 1 Then
                        dgvphong.Rows.Add(dt.Rows(i)(0), "Đã nhận phòng", dt.Rows(i)(2).ToString, 1, dt.Rows(i)(1), "Đã nhận phòng", "Xóa khỏi đoàn", dp.batdau, dp.ketthuc, dt.Rows(i)(3), dt.Rows(i)(4))
                    Else
                        dgvphong.Rows.Add(dt.Rows(i)(0), "Đã trả phòng", dt.Rows(i)(2).ToString, 1, dt.Rows(i)(1), "Đã trả phòng", "Xóa khỏi đoàn", dp.batdau, dp.ketthuc, dt.Rows(i)(3), dt.Rows(i)(4))
                    End If
                Next
            End If
        End If
        ' Refreshes the candidate list so rooms now listed in dgvphong are left out of it.
        cbchon_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Dim f As New frmkhach
        f.khachhang = True
        f.chonkhach = True
        f.ShowDialog()
        ' The customer list is reloaded with a filter before the chosen customer is selected,
        ' taking its key from cell 2 of the picker's current row.
        If f.OK Then
            cbtenkh.DataSource = khach.fillconbobox(" where khachhang = true ")
            cbtenkh.ValueMember = "makhach"
            cbtenkh.DisplayMember = "hoten"
            cbtenkh.SelectedValue = f.dgvdskhach.CurrentRow.Cells(2).Value
        End If
        f.Dispose()
    End Sub

    Private Sub cbtenkh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtenkh.SelectedIndexChanged
        ' Any error while reading the customer leaves the contact fields as they were.
        Try
            If Not cbtenkh.SelectedIndex = -1 Then
                Dim t As New khach(cbtenkh.SelectedValue)
                txtdiachi.Text = t.diachi
                txtdienthoai.Text = t.dienthoai
                txtnghenghiep.Text = t.nghenghiep
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Typing into the combo while a customer is selected blanks the contact fields, since the text
    ''' may no longer match that customer.
    ''' </summary>
    Private Sub cbtenkh_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbtenkh.KeyPress
        If Not cbtenkh.SelectedIndex = -1 Then
            txtdiachi.Text = ""
            txtnghenghiep.Text = ""
            txtdienthoai.Text = ""
        End If

    End Sub

    Private Sub cbchon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbchon.SelectedIndexChanged
        If Not run Then
            Exit Sub
        End If
        ' For action 2 the overlap box is cleared and hidden and both dates are locked. Changing
        ' Checked raises CheckedChanged, which calls this handler again before this call goes on.
        If cbchon.SelectedValue = 2 Then
            cbboquadatphong.Visible = False
            cbboquadatphong.Checked = False

            dtp1.Enabled = False
            dtp2.Enabled = False
        ElseIf cbchon.SelectedValue = 1 Then
            ' For action 1 the overlap check is forced on and locked, so booked rooms are always
            ' filtered out; the start comes from the booking, moved up to now if it is already
            ' past.
            cbboquadatphong.Visible = True
            cbboquadatphong.Enabled = False
            cbboquadatphong.Checked = True

            dtp1.Value = dp.batdau
            If dtp1.Value < frmMAIN.ngaygio Then
                dtp1.Value = frmMAIN.ngaygio
            End If
            dtp1.Enabled = True
            dtp2.Enabled = True
        Else
            ' Checking in starts now, so only the return date can be edited. The box is ticked when
            ' this action is picked; a refresh from the box itself (or the dates, the group or its
            ' rooms) keeps what the user chose.
            dtp1.Value = frmMAIN.ngaygio
            dtp1.Enabled = False
            dtp2.Enabled = True

            cbboquadatphong.Visible = True
            cbboquadatphong.Enabled = True
            If sender Is cbchon Then cbboquadatphong.Checked = True
        End If
        'thuc hien tim kiem
        'fill data tu phong ma hoan thanh thahh tim kiem
        Dim t As DataTable
        Dim where As String = ""
        ' A stay overlaps the chosen range when it starts before dtp2 and ends after dtp1. For
        ' example, a stay from the 10th to the 12th against a request for the 11th to the 13th
        ' gives 10 < 13 and 12 > 11, so that room is left out.
        If cbboquadatphong.Checked Then
            t = db.filltb("SELECT phong.ma_phong from ( phong inner join thue_phong on  phong.ma_phong = thue_phong.ma_phong ) inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where  thue_phong.nhan_phong < @datetime1  and thue_phong.du_kien_tra >@datetime2 group by phong.ma_phong", dtp2.Value, dtp1.Value)
            If t.Rows.Count > 0 Then
                where &= " where "
                For i = 0 To t.Rows.Count - 1
                    If i = 0 Then
                        where &= " ma_phong <> " & t.Rows(i)(0)
                    Else
                        where &= " and ma_phong <> " & t.Rows(i)(0)
                    End If
                Next
            End If
        End If
        ' Action 0 also limits the list to rooms with trang_thai = 0, added after any overlap
        ' exclusions.
        If cbchon.SelectedValue = 0 Then
            If where = "" Then
                where = " where trang_thai = 0 "
            Else
                where &= " and trang_thai = 0 "
            End If
        End If
        ' Action 2 replaces the whole filter with rooms whose trang_thai is 1 or 4; the overlap
        ' box is unchecked in this case, so no overlap exclusions are built above for it to drop.
        If cbchon.SelectedValue = 2 Then
            where = "where ( trang_thai = 1 or trang_thai = 4 ) "
        End If
        'loai bo nhung phong da them
        If dgvphong.Rows.Count > 0 Then
            For i = 0 To dgvphong.Rows.Count - 1
                If where = "" Then
                    where = " where ma_phong <> " & dgvphong.Rows(i).Cells(0).Value
                Else
                    where &= " and ma_phong <> " & dgvphong.Rows(i).Cells(0).Value
                End If
            Next
        End If

        t = db.filltb("select ma_phong, ten_phong, trang_thai, ma_hd, loai_phong.theloai from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong " & where)
        dgvthemphong.Rows.Clear()
        If t.Rows.Count > 0 Then
            For i = 0 To t.Rows.Count - 1
                dgvthemphong.Rows.Add(t.Rows(i)(0), t.Rows(i)(1), t.Rows(i)(2), t.Rows(i)(3), t.Rows(i)(4))
            Next

        End If
    End Sub

    Private Sub cbboquadatphong_CheckedChanged(sender As Object, e As EventArgs) Handles cbboquadatphong.CheckedChanged
        cbchon_SelectedIndexChanged(sender, e)

    End Sub

    Private Sub dgvthemphong_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvthemphong.CellContentClick
        ' Only a click on column 1 of a data row adds that room. Column 4 gets a code for the
        ' chosen action (3, 4 or 5), kept apart from the 0 and 1 used for saved rooms, and only
        ' action 2 carries the room's ma_hd into column 9.
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            Select Case cbchon.SelectedValue
                Case 0 'add phong
                    dgvphong.Rows.Add(dgvthemphong.Rows(e.RowIndex).Cells(0).Value, "Nhận thêm phòng", dgvthemphong.Rows(e.RowIndex).Cells(2).Value, 0, 3, "Chờ lưu", "Hủy", dtp1.Value, dtp2.Value, "", dgvthemphong.Rows(e.RowIndex).Cells(4).Value)
                Case 1
                    dgvphong.Rows.Add(dgvthemphong.Rows(e.RowIndex).Cells(0).Value, "Đặt thêm phòng", dgvthemphong.Rows(e.RowIndex).Cells(2).Value, 0, 4, "Chờ lưu", "Hủy", dtp1.Value, dtp2.Value, "", dgvthemphong.Rows(e.RowIndex).Cells(4).Value)
                Case 2
                    dgvphong.Rows.Add(dgvthemphong.Rows(e.RowIndex).Cells(0).Value, "Gộp thêm vào đoàn", dgvthemphong.Rows(e.RowIndex).Cells(2).Value, 0, 5, "Chờ lưu", "Hủy", dtp1.Value, dtp2.Value, dgvthemphong.Rows(e.RowIndex).Cells(3).Value, dgvthemphong.Rows(e.RowIndex).Cells(4).Value)
            End Select
            ' The room is taken out of the candidate list so it cannot be clicked again.
            dgvthemphong.Rows.RemoveAt(e.RowIndex)

        End If
    End Sub

End Class
