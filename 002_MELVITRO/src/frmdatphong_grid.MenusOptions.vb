' Event handlers for a booking grid where rows are rooms and columns are time slots of
' txttimespace hours counted from dtp1. Booked cells are recognised by their ForeColor matching
' setting.mauchudp0 and carry a booking code in their Tag. Each row's first cell holds the room
' value and a Tag prefix ("P", "LP"). Handlers work out the selected rooms or time span, open the
' matching dialog, then redraw with xem and, where bookings change, loadkhach. View and size
' options go both to setting fields and to stored settings through Update_value1, Update_value2 or
' Update_dk under numeric keys. Option Compare Text makes the = and <> tests on tags below
' case-insensitive, so "p" passes the "P" test too.
Option Compare Text
Partial Public Class frmdatphong_grid
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub Menuhuydatphong_Click(sender As Object, e As EventArgs) Handles Menuhuydatphong.Click, btnhuydatphong.Click
        ' Cancels every booked cell in the selection, not just one, and refreshes the customer
        ' list and grid only once, after the loop.
        If Cac_ham_dung_chung.MsgBox(Cac_ham_dung_chung.dich("Bạn chắc chắn cho hủy các đặt phòng đã chọn ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, Cac_ham_dung_chung.dich("Đồng ý")) = MsgBoxResult.Yes Then
            Dim sr As String
            For i = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
                ' A cell is handled only when its row's first-cell Tag starts with "P" and its own
                ' colour marks it as booked; other selected cells are skipped.
                If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag IsNot Nothing Then
                    If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Length > 0 AndAlso dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Substring(0, 1) = "P" Then
                        If (dgv.SelectedCells(i).Style.ForeColor = Cac_ham_dung_chung.setcolor(setting.mauchudp0)) Then
                            Dim madatphong As String = dgv.SelectedCells(i).Tag
                            If madatphong <> "" Then
                                Dim maphong As Integer = CInt(dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Value)
                                ' Finds the rental record for this booking code and room, and only
                                ' the first row's hd_thue is used; when nothing matches, the main
                                ' form is not updated.
                                Dim dt As DataTable = db.filltb("select hd_thue from thue_phong where madatphong = " & strtoint(madatphong) & " and thue_phong.ma_phong = " & maphong)
                                If dt.Rows.Count > 0 Then
                                    sr = dt.Rows(0)(0)
                                    Dim s = New thuephong(sr)
                                    ' Delete runs only when the thuephong built from that record
                                    ' reports kq = 0, yet the main form's item for the room is
                                    ' refreshed either way.
                                    If s.kq = 0 Then
                                        thuephong.Delete(sr)
                                    End If
                                    frmMAIN.update_item_datphong(maphong)
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            loadkhach()
            xem()
        End If
    End Sub

    Private Sub Menusuadatphong_Click(sender As Object, e As EventArgs) Handles Menusuadatphong.Click, btnsuadatphong.Click
        ' The last selected cell's row picks the action: a room row (index below sophong) edits a
        ' booking, any other row opens frmxepphong for the selected time span.
        If dgv.SelectedCells(dgv.GetCellCount(DataGridViewElementStates.Selected) - 1).RowIndex < sophong Then
            For i = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
                If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Length > 0 Then
                    If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Substring(0, 1) = "P" Then
                        If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Length > 0 Then
                            If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Substring(0, 1) = "P" Then
                                If dgv.SelectedCells(i).Style.ForeColor = Cac_ham_dung_chung.setcolor(setting.mauchudp0) Then
                                    Dim mdp As String = dgv.SelectedCells(i).Tag
                                    If mdp <> "" Then
                                        ' Permission 41 is checked only after a booked cell is
                                        ' found, and a refusal ends the whole handler rather than
                                        ' skipping the cell.
                                        If Not (Cac_ham_dung_chung.phanquyen2(41)) Then
                                            Cac_ham_dung_chung.thongbao("Bạn không có quyền sửa đặt phòng")
                                            Exit Sub
                                        End If

                                        Dim f = New frmdatphong
                                        f.theloai = cbtheloaiphong.SelectedValue
                                        f.suadatphong = True
                                        f.txtmadatphong.Text = mdp
                                        f.ShowDialog()
                                        ' The grid and customer list are redrawn only when the
                                        ' dialog reports a change.
                                        If f.thaydoi = True Then
                                            xem()
                                            loadkhach()
                                        End If
                                        f.Dispose()
                                        ' Only the first booked cell in the selection is edited;
                                        ' any further ones are ignored.
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Else
            ' Permission 42 governs this branch, separately from the 41 check used for editing.
            If Not (Cac_ham_dung_chung.phanquyen2(42)) Then
                Cac_ham_dung_chung.thongbao("Bạn không có quyền xếp phòng")
                Exit Sub
            End If
            Dim max, min As Integer
            ' Finds the leftmost and rightmost selected column so that the whole span maps to a
            ' single time range.
            For tk = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
                If tk = 0 Then
                    min = dgv.SelectedCells(tk).ColumnIndex
                    max = dgv.SelectedCells(tk).ColumnIndex
                Else
                    If min > dgv.SelectedCells(tk).ColumnIndex Then
                        min = dgv.SelectedCells(tk).ColumnIndex
                    End If
                    If max < dgv.SelectedCells(tk).ColumnIndex Then
                        max = dgv.SelectedCells(tk).ColumnIndex
                    End If
                End If

            Next
            Dim f = New frmxepphong()
            f.data = True
            ' Column c covers dtp1 + (c−1)·space up to dtp1 + c·space hours; e.g. space 2, min 3,
            ' max 5 gives start dtp1+4h and end dtp1+10h.
            f.dtp1.Value = dtp1.Value + New TimeSpan(min * txttimespace.Value - txttimespace.Value, 0, 0)
            f.dtp2.Value = dtp1.Value + New TimeSpan(max * txttimespace.Value, 0, 0)
            f.ShowDialog()
            xem()
            f.Dispose()
        End If
    End Sub

    Private Sub Menudatphong_Click(sender As Object, e As EventArgs) Handles Menudatphong.Click, btndatphongmoi.Click
        Dim max, min As Integer
        ' The span is computed before the empty check; with no selection the loop does not run and
        ' the check below ends the handler.
        For tk = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
            If tk = 0 Then
                min = dgv.SelectedCells(tk).ColumnIndex
                max = dgv.SelectedCells(tk).ColumnIndex
            Else
                If min > dgv.SelectedCells(tk).ColumnIndex Then
                    min = dgv.SelectedCells(tk).ColumnIndex
                End If
                If max < dgv.SelectedCells(tk).ColumnIndex Then
                    max = dgv.SelectedCells(tk).ColumnIndex
                End If
            End If

        Next

        If dgv.GetCellCount(DataGridViewElementStates.Selected) = 0 Then
            Exit Sub
        End If
        ' If the last selected cell is on a room row, a normal booking is opened for the selected
        ' rooms; otherwise frmdatphognhanh is opened for the span alone.
        If dgv.SelectedCells(dgv.GetCellCount(DataGridViewElementStates.Selected) - 1).RowIndex < sophong Then
            ' Builds a ";"-separated list of room values from the selected room rows, one entry
            ' per row.
            Dim dsmaphong As String = ""
            For i = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
                ' Selected cells on rows at or past sophong are left out of the room list.
                If dgv.SelectedCells(i).RowIndex < sophong Then
                    ' The first room taken is added without the "P" tag check that later rows must
                    ' pass.
                    If dsmaphong = "" Then
                        dsmaphong = dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Value.ToString
                    Else
                        Dim sc As Boolean = True
                        ' A row already seen earlier in the selection is skipped, so selecting
                        ' cells on rows 2, 2 and 5 yields the values of rows 2 and 5 once each.
                        For k = 0 To i - 1
                            If dgv.SelectedCells(i).RowIndex = dgv.SelectedCells(k).RowIndex Then
                                sc = False
                                Exit For
                            End If
                        Next
                        If sc = True Then
                            If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Length > 0 Then
                                If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Substring(0, 1) = "P" Then
                                    dsmaphong &= ";" & dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Value.ToString
                                End If
                            End If
                        End If

                    End If
                End If
            Next
            Dim f = New frmdatphong
            f.theloai = cbtheloaiphong.SelectedValue
            f.datphongmoi = True
            f.dsmaphong = dsmaphong
            ' The booking is refused when the end of the span is at or before frmMAIN.ngaygio; the
            ' unused dialog is disposed before leaving.
            If (dtp1.Value + New TimeSpan(max * txttimespace.Value, 0, 0)) <= frmMAIN.ngaygio Then
                Cac_ham_dung_chung.thongbao("Thời gian đặt phòng không phù hợp")
                f.Dispose()
                Exit Sub
            End If
            f.dtp1.Value = dtp1.Value + New TimeSpan(min * txttimespace.Value - txttimespace.Value, 0, 0)
            ' The end time has dtp1's seconds component taken off.
            f.dtp2.Value = ((dtp1.Value + New TimeSpan(max * txttimespace.Value, 0, 0)) - New TimeSpan(0, 0, dtp1.Value.Second))
            ' A start that falls before frmMAIN.ngaygio is moved up to frmMAIN.ngaygio, so a span
            ' that began in the past starts at that time.
            If dtp1.Value + New TimeSpan(min * txttimespace.Value - txttimespace.Value, 0, 0) < frmMAIN.ngaygio Then
                f.dtp1.Value = frmMAIN.ngaygio
            End If

            f.ShowDialog()
            If f.thaydoi = True Then
                xem()
                loadkhach()
            End If
            f.Dispose()
        Else
            Dim f = New frmdatphognhanh()
            f.data = True
            f.dtp1.Value = dtp1.Value + New TimeSpan(min * txttimespace.Value - txttimespace.Value, 0, 0)
            f.dtp2.Value = dtp1.Value + New TimeSpan(max * txttimespace.Value, 0, 0)

            f.ShowDialog()
            xem()
            f.Dispose()
        End If

    End Sub
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' Moves the visible window forward by one slot width and redraws; the next handler moves
        ' it back by the same amount.
        dtp1.Value += New TimeSpan(txttimespace.Value, 0, 0)
        dtp2.Value += New TimeSpan(txttimespace.Value, 0, 0)
        xem()
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        dtp1.Value -= New TimeSpan(txttimespace.Value, 0, 0)
        dtp2.Value -= New TimeSpan(txttimespace.Value, 0, 0)
        xem()
    End Sub

    Private Sub txttimespace_Leave(sender As Object, e As EventArgs) Handles txttimespace.Leave
        ' The slot width goes to stored setting 29 and to setting.timespace, then the grid is
        ' redrawn at the new width.
        setting.Update_value1(29, txttimespace.Value)
        setting.timespace = txttimespace.Value
        xem()
    End Sub

    Private Sub dgv_SelectionChanged(sender As Object, e As EventArgs) Handles dgv.SelectionChanged
        ' Every action button starts disabled, and each is then enabled if any selected cell
        ' qualifies, so one matching cell is enough.
        Try
            btnnhandatphong.Enabled = False
            btnhuydatphong.Enabled = False
            btnsuadatphong.Enabled = False
            btntraphong.Enabled = False
            btndatphongmoi.Enabled = Cac_ham_dung_chung.phanquyen2(Chuc_nang.Cho_phep_dat_phong)
            If dgv.SelectedCells.Count > 0 Then

                For i = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
                    ' A booked cell enables receive and cancel under permissions 43 and 44, and
                    ' edit when either 41 or 42 is granted, matching the two branches of
                    ' Menusuadatphong_Click.
                    If dgv.SelectedCells(i).Style.ForeColor = Cac_ham_dung_chung.setcolor(setting.mauchudp0) Then
                        btnnhandatphong.Enabled = Cac_ham_dung_chung.phanquyen2(43)
                        btnhuydatphong.Enabled = Cac_ham_dung_chung.phanquyen2(44)
                        If phanquyen2(41) = False And phanquyen2(42) = False Then
                            btnsuadatphong.Enabled = False
                        Else
                            btnsuadatphong.Enabled = True
                        End If
                    End If
                    ' A cell whose background matches setting.maunendp1 and whose Tag is not empty
                    ' enables checkout under permission 45.
                    If dgv.SelectedCells(i).Style.BackColor = Cac_ham_dung_chung.setcolor(setting.maunendp1) And dgv.SelectedCells(i).Tag <> "" Then
                        btntraphong.Enabled = Cac_ham_dung_chung.phanquyen2(45)
                    End If
                    ' Rows whose first-cell Tag starts with "LP" enable edit under the same 41/42
                    ' rule even when no booked cell is selected.
                    If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Length >= 2 Then
                        If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Substring(0, 2) = "LP" Then
                            If phanquyen2(41) = False And phanquyen2(42) = False Then
                                btnsuadatphong.Enabled = False
                            Else
                                btnsuadatphong.Enabled = True
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btndatphongmoi_Click(sender As Object, e As EventArgs)
        Menudatphong_Click(sender, e)
    End Sub

    Private Sub btnnhandatphong_Click(sender As Object, e As EventArgs)
        Menunhandatphong_Click(sender, e)
    End Sub

    Private Sub btnhuydatphong_Click(sender As Object, e As EventArgs)
        Menuhuydatphong_Click(sender, e)
    End Sub

    Private Sub btnsuadatphong_Click(sender As Object, e As EventArgs)
        Menusuadatphong_Click(sender, e)
    End Sub

    Private Sub btnxem_Click(sender As Object, e As EventArgs) Handles btnxem.Click
        xem()
    End Sub

    Private Sub Menutraphong_Click(sender As Object, e As EventArgs) Handles Menutraphong.Click
        For i = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
            ' Only the first selected cell that has the checkout background and a non-empty Tag is
            ' passed to frmtradoan, and its Tag is used as the booking code.
            If dgv.SelectedCells(i).Style.BackColor = Cac_ham_dung_chung.setcolor(setting.maunendp1) And dgv.SelectedCells(i).Tag <> "" Then
                Dim groupcout = New frmtradoan()
                groupcout.madatphong = dgv.SelectedCells(i).Tag
                groupcout.ShowDialog()
                If groupcout.thaydoi = True Then
                    xem()
                End If
                groupcout.Dispose()
                Exit For
            End If
        Next
    End Sub

    Private Sub btntraphong_Click(sender As Object, e As EventArgs) Handles btntraphong.Click
        Menutraphong_Click(sender, e)
    End Sub

    Private Sub ckbviewphongle_CheckedChanged(sender As Object, e As EventArgs) Handles ckbviewphongle.CheckedChanged

        ' While run is False the change is ignored, so neither stored setting 27 nor
        ' setting.ckbviewphongle changes; unlike the view toggles further down, no redraw follows.
        If Not run Then
        Else
            If ckbviewphongle.Checked Then
                setting.Update_value1(27, 1)
            Else
                setting.Update_value1(27, 0)
            End If
            setting.ckbviewphongle = ckbviewphongle.Checked
        End If
    End Sub

    Private Sub ckbviewphongdatra_CheckedChanged(sender As Object, e As EventArgs) Handles ckbviewphongdatra.CheckedChanged

        If Not run Then
        Else
            ' Stores 1 or 0 under setting 28 and mirrors the checkbox in
            ' setting.ckbviewphongdatra, with no redraw.
            If ckbviewphongdatra.Checked Then
                setting.Update_value1(28, 1)
            Else
                setting.Update_value1(28, 0)
            End If

            setting.ckbviewphongdatra = ckbviewphongdatra.Checked
        End If


    End Sub

    Private Sub txtwidth_Leave(sender As Object, e As EventArgs) Handles txtwidth.Leave
        ' Cell width and height share stored setting 32, width as value1 and height as value2.
        setting.Update_value1(32, txtwidth.Value)
        setting.celldpwidth = txtwidth.Value
    End Sub

    Private Sub txtheight_Leave(sender As Object, e As EventArgs) Handles txtheight.Leave
        setting.Update_value2(32, txtheight.Value)
        setting.celldpheght = txtheight.Value
    End Sub

    Private Sub DateTimePicker1_Leave(sender As Object, e As EventArgs) Handles dtp1.Leave
        ' Only the hour of dtp1 is kept, as value1 of setting 30.
        setting.giodatphong = dtp1.Value.Hour
        setting.Update_value1(30, setting.giodatphong)
    End Sub

    Private Sub DateTimePicker2_Leave(sender As Object, e As EventArgs) Handles dtp2.Leave
        ' The window length is stored in days as value2 of setting 30; e.g. 08:00 on day 1 to
        ' 20:00 on day 3 gives 2.5.
        setting.songaydatphong = (dtp2.Value - dtp1.Value).TotalDays
        setting.Update_value2(30, setting.songaydatphong)

    End Sub
    ''' <summary>
    ''' Fills a text template with values from row i of dt, picked by column position (2 booking
    ''' code, 3 customer, 5 phone, 6 group, 7 source, 8 note, 9 room, 10 booking ref, 12–14 price
    ''' data), so dt must have at least 15 columns in that order.
    ''' </summary>
    Function replace(str As String, nhanphong As DateTime, traphong As DateTime, dt As DataTable, i As Integer, time1 As DateTime) As String
        Dim res As String = str
        res = res.Replace("@nhanphong", nhanphong.ToString("HH:mm dd/MM"))
        res = res.Replace("@traphong", traphong.ToString("HH:mm dd/MM"))
        res = res.Replace("@madatphong", dt.Rows(i)(2).ToString)
        ' @tenkhach and @tendoan are replaced before @ten below; in the other order, "@ten" would
        ' match inside them and leave "khach" or "doan" behind.
        res = res.Replace("@tenkhach", dt.Rows(i)(3).ToString)
        res = res.Replace("@dienthoai", dt.Rows(i)(5).ToString)
        res = res.Replace("@tendoan", dt.Rows(i)(6).ToString)
        res = res.Replace("@nguon", dt.Rows(i)(7).ToString)
        res = res.Replace("@ghichu", dt.Rows(i)(8).ToString)
        res = res.Replace("@mabooking", dt.Rows(i)(10).ToString)
        res = res.Replace("@loaitien", setting.loaitien)
        If res.IndexOf("@ten") <> -1 Or res.IndexOf("@noidung") <> -1 Then
            ' Type value 7 in column 12 takes its price from the row: the column 13 total when
            ' column 14 is empty, otherwise a daily price worked out from column 14.
            If strtoint(dt.Rows(i)(12).ToString) = 7 Then
                If dt.Rows(i)(14).ToString = "" Then
                    res = res.Replace("@ten", "Tổng HĐ")
                    res = res.Replace("@noidung", dt.Rows(i)(13).ToString)
                Else
                    res = res.Replace("@ten", "Giá 1 ngày")
                    res = res.Replace("@noidung", returngiangay(dt.Rows(i)(14).ToString))
                End If
            Else
                ' For any other type, the daily price comes from the chuoi_gia of the room's room
                ' type, looked up by the room in column 9; only the first row is read.
                Dim chuoigia As String = db.filltb("select chuoi_gia from loai_phong inner join phong on loai_phong.ma_loai_phong = phong.ma_loai_phong where phong.ma_phong = " & strtoint(dt.Rows(i)(9).ToString)).Rows(0)(0).ToString
                res = res.Replace("@ten", "Giá 1 ngày")
                res = res.Replace("@noidung", returngiangay(chuoigia))
            End If
        End If
        If res.IndexOf("@sotienthu") <> -1 Then
            ' Sums thanhtien for the room from one minute before time1 up to one slot after it;
            ' e.g. time1 10:00 with a 2-hour slot covers 09:59 up to, but not including, 12:00.
            Dim sotienthu As Integer = strtoint(db.filltb("select sum(thanhtien) from chitietthuephong where maphong = " & strtoint(dt.Rows(i)(9).ToString) & " and date1 >= @datetime1 and date1 < @datetime2", time1 - New TimeSpan(0, 1, 0), time1 + New TimeSpan(txttimespace.Value, 0, 0)).Rows(0)(0).ToString)
            res = res.Replace("@sotienthu", sotienthu)
        End If
        Return res
    End Function

    Private Sub ckbviewphong_CheckedChanged(sender As Object, e As EventArgs) Handles ckbviewphong.CheckedChanged
        ' Acts only when the checkbox differs from the current setting and run is True, so setting
        ' the checkbox from code to the stored value does not store it again or redraw.
        If ckbviewphong.Checked <> setting.viewphong And run Then
            setting.viewphong = ckbviewphong.Checked
            ' The three view toggles share stored setting 63: rooms use value1, room types value2,
            ' totals Update_dk.
            If setting.viewphong Then
                setting.Update_value1(63, 1)
            Else
                setting.Update_value1(63, 0)
            End If
            xem()
        End If
    End Sub

    Private Sub ckbviewloaiphong_CheckedChanged(sender As Object, e As EventArgs) Handles ckbviewloaiphong.CheckedChanged
        If ckbviewloaiphong.Checked <> setting.viewloaiphong And run Then
            setting.viewloaiphong = ckbviewloaiphong.Checked
            If setting.viewloaiphong Then
                setting.Update_value2(63, 1)
            Else
                setting.Update_value2(63, 0)
            End If
            xem()
        End If
    End Sub

    Private Sub ckbviewtong_CheckedChanged(sender As Object, e As EventArgs) Handles ckbviewtong.CheckedChanged
        If ckbviewtong.Checked <> setting.viewtong And run Then
            setting.viewtong = ckbviewtong.Checked
            If setting.viewtong Then
                setting.Update_dk(63, 1)
            Else
                setting.Update_dk(63, 0)
            End If
            xem()
        End If
    End Sub

    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        Dim file As String = "baocaodatphong.xlsx"

        ' Exports the grid to a fixed file name, with a header made of the title, the dtp1–dtp2
        ' range, and the setting.tennhanghi, setting.diachinn and setting.sdt values.
        exportxls.exportdgv_datphong(file, dgv, {dich("Báo cáo đặt phòng"), dich("Từ") & " " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {}, False, True, "")
    End Sub
End Class
