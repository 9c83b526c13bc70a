' Runs the save step of the table check-in form, plus the handlers for its guest and stock grids.
' btnluu_Click either updates the rental already open on the table (when thuephong.kiemtra finds
' thuephog.mathuephong) or creates a new rental and marks the table as occupied. Both paths save
' the grid's guests through luukhach, log to nhatky, send notifications and optionally record and
' print a deposit receipt. The guest grid's column 5 marks one main guest, and column 6 separates
' saved rows from new ones. The delete, add and save handlers all rely on that layout. Option
' Compare Text makes the plain string comparisons here, such as the search match on column 11,
' case-insensitive.
Option Compare Text
Imports DevComponents.DotNetBar
Partial Public Class frmnhanbancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' Edit path: the rental already exists, so only its fields are rewritten. The form then
        ' closes and Exit Sub skips the new-rental code below.
        If thuephong.kiemtra(thuephog.mathuephong) Then
            ' When setting.kiemtraghichu is on and the surcharge or deduction differs from the
            ' stored values, the note must have been changed and be at least 3 characters long.
            ' VB's And/Or evaluate every operand here.
            If (setting.kiemtraghichu And (txtgiamtru.Value <> thuephog.giamtru Or txtphuthu.Value <> thuephog.phuthu) And (ghichuchange = False Or (ghichuchange And txtlydo.Text.Length < 3))) Then
                thongbao("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
                txtlydo.Focus()
                Exit Sub
            End If
            ' The button is disabled and the UI pumped before saving, so the greyed button shows
            ' and a second click cannot start another save.
            btnluu.Enabled = False
            Application.DoEvents()
            If ghichuchange Then
                thuephog.ghichu += ". " & txtlydo.Text
            End If
            thuephog.songuoi = 0
            thuephog.taisan = ""
            thuephog.hinhthuc = 0
            thuephog.phuthu = txtphuthu.Value
            thuephog.giamtru = txtgiamtru.Value
            thuephog.giatrihopdong = 0
            thuephog.traphong = dtp2.Value
            thuephog.nhanphong = dtp1.Value
            ' luukhach saves the grid's guests against this rental and returns the customer code
            ' stored on it.
            thuephog.makhach = luukhach(dgvkhach, thuephog.mathuephong)
            thuephog.madatphong = return_madatphong()
            thuephog.Update()
            ' thoigiannhanphong holds the check-in time the form opened with. Only an edited time
            ' triggers the notification and the old => new log entry, formatted HH:mm dd/MM/yyyy.
            If thoigiannhanphong <> dtp1.Value Then
                zalo.tbsuathoigiannhanphong(p.tenphong, thoigiannhanphong, dtp1.Value, thuephog.mathuephong)
                nhatky.Insert(asset.taikhoan.taikhoan, "Sửa thời gian nhận phòng " & thoigiannhanphong.ToString("HH:mm dd/MM/yyyy") & " => " & dtp1.Value.ToString("HH:mm dd/MM/yyyy"), frmMAIN.ngaygio, p.maphong, thuephog.mathuephong, -1)
            End If
            If txtthanhtoantruoc.Value <> 0 Then
                ' The receipt amount is the entered deposit multiplied by
                ' cbbngoaite.SelectedValue, while the payment field keeps the raw entered value.
                ' Example: 100 entered with a selected value of 25 records 2500 and 100.
                Dim ht As New hoadontraphong(hoadontraphong.sinhmahoadon, thuephog.mathuephong, "Khách đặt trước", asset.taikhoan.taikhoan, cbbngoaite.Text, "", txtthanhtoantruoc.Value * cbbngoaite.SelectedValue, 0, 0, 0, 0, 0, 0, 0, txtthanhtoantruoc.Value, 0, 0, frmMAIN.ngaygio, False, 0)
                ht.Insert()
                ' Picks the customer for the receipt, defaulting to a walk-in placeholder. Count -
                ' 2 skips the grid's trailing new-row. For each row flagged in column 5, column 1
                ' is loaded as an existing customer code if khach.kiemtra accepts it; otherwise a
                ' customer is built from columns 1–4. With no Exit For, the last flagged row wins.
                Dim khch As khach = New khach(dich("Khách lẻ"), "", "", "", "")
                If dgvkhach.Rows.Count > 1 Then
                    For i As Integer = 0 To dgvkhach.Rows.Count - 2
                        If dgvkhach.Rows(i).Cells(5).Value Then
                            If khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then
                                khch = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString))
                            Else
                                khch = New khach(dgvkhach.Rows(i).Cells(1).Value.ToString, dgvkhach.Rows(i).Cells(2).Value.ToString, dgvkhach.Rows(i).Cells(3).Value.ToString, dgvkhach.Rows(i).Cells(4).Value.ToString, "")
                            End If
                        End If
                    Next
                End If
                nhatky.Insert(asset.taikhoan.taikhoan, "Khách đặt cọc " & ht.tienthanhtoan, frmMAIN.ngaygio, p.maphong, thuephog.mathuephong, -1)
                If ckbinphieuthu.Checked Then
                    taohoadon.InHoaDon_TraPhong("hoadon0.html", ht, p, khch, thuephog, New DataTable, True, 1, lp, {lp.theloai, lp.maloaiphong})

                End If
                ' Name for the notification: the first flagged row ends the loop, and every
                ' unflagged row before it overwrites the name. Example: rows A, B(flagged), C give
                ' B; with none flagged, A, B, C gives C; an empty grid keeps the walk-in label.
                Dim guithongbao As String = dich("Khách lẻ")
                If dgvkhach.Rows.Count > 1 Then
                    For i As Integer = 0 To dgvkhach.Rows.Count - 2
                        If dgvkhach.Rows(i).Cells(5).Value Then
                            If khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then
                                guithongbao = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)).hoten
                            Else
                                guithongbao = dgvkhach.Rows(i).Cells(1).Value.ToString
                            End If
                            Exit For
                        End If
                        If khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then
                            guithongbao = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)).hoten
                        Else
                            guithongbao = dgvkhach.Rows(i).Cells(1).Value.ToString
                        End If
                    Next
                End If
                zalo.tbdatcoc(p.tenphong, txtthanhtoantruoc.Value, thuephog.mathuephong)
            End If
            thongbao("Cập nhật thành công")
            luukho()
            If ckbinchitiet.Checked Then
                Dim el As frminorder = New frminorder
                el.tp = thuephog
                el.p = p
                el.lp = lp
                el.ShowDialog()
                el.Dispose()
            End If
            Me.Close()
            Application.DoEvents()
            Exit Sub
        End If
        ' New rental: any nonzero surcharge or deduction needs the note, since there are no stored
        ' values to compare against.
        If (setting.kiemtraghichu And (txtgiamtru.Value <> 0 Or txtphuthu.Value <> 0) And (ghichuchange = False Or (ghichuchange And txtlydo.Text.Length < 3))) Then
            thongbao("Yêu cầu nhập nội dung giảm trừ - phụ thu vào ghi chú")
            txtlydo.Focus()
            Exit Sub
        End If
        ' A nonzero state from p.gettrangthai means the table is already taken, so the form closes
        ' without creating anything.
        If p.gettrangthai <> 0 Then
            thongbao("Bàn đang được sử dụng")
            Me.Close()
            Exit Sub
        End If
        ' hw_on must succeed for the table's bomach/cong before any rental is written; if it
        ' fails, nothing is saved and only the failure message is shown.
        If hw_on(p.bomach, p.cong) Then
            btnluu.Enabled = False
            Application.DoEvents()
            ' Creation and start timestamps both come from frmMAIN.ngaygio. The end comes from
            ' dtp2, and the check-in time is set separately from dtp1 next.
            Dim tp As thuephong = New thuephong(thuephog.mathuephong, "", txtlydo.Text, txtphuthu.Value, txtgiamtru.Value, p.maphong, 0, 0, 0, 0, 0, 0, frmMAIN.ngaygio, dtp2.Value, 0, 0, "", lp.theloai, 1, "", 0, 0, 0, return_madatphong, frmMAIN.ngaygio, 0, 0, "")
            tp.nhanphong = dtp1.Value
            tp.makhach = luukhach(dgvkhach, tp.mathuephong)

            ' The rental is inserted before the table is changed, so the table is only set to
            ' state 1 and linked to a rental that exists. On failure the button is re-enabled so
            ' the user can retry.
            If tp.Insert Then


                p.trangthai = 1
                p.mathuephong = tp.mathuephong
                p.Update()
            Else
                thongbao("Thuê bàn thất bại.Vui lòng Thử lại")
                btnluu.Enabled = True
                Exit Sub
            End If
            ' p.trangthai has already been set to 1, so the log entry records the occupied state.
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách thuê  " & p.tenphong, frmMAIN.ngaygio, p.maphong, p.mathuephong, p.trangthai)
            If thoigiannhanphong <> dtp1.Value Then
                zalo.tbsuathoigiannhanphong(p.tenphong, thoigiannhanphong, dtp1.Value, tp.mathuephong)
                nhatky.Insert(asset.taikhoan.taikhoan, "Sửa thời gian nhận phòng " & thoigiannhanphong.ToString("HH:mm dd/MM/yyyy") & " => " & dtp1.Value.ToString("HH:mm dd/MM/yyyy"), frmMAIN.ngaygio, p.maphong, tp.mathuephong, -1)
            End If
            ' Unlike the edit path, this receipt uses setting.loaitien and the entered amount
            ' unconverted, and it is written only for a positive deposit.
            If txtthanhtoantruoc.Value > 0 Then
                Dim bv As New hoadontraphong(hoadontraphong.sinhmahoadon, tp.mathuephong, "Khách đặt trước", asset.taikhoan.taikhoan, setting.loaitien, "", txtthanhtoantruoc.Value, 0, 0, 0, 0, 0, 0, 0, txtthanhtoantruoc.Value, 0, 0, frmMAIN.ngaygio, False, 0)
                bv.Insert()
                nhatky.Insert(asset.taikhoan.taikhoan, "Khách đặt cọc " & bv.tienthanhtoan, frmMAIN.ngaygio, p.maphong, tp.mathuephong, -1)

                If ckbinphieuthu.Checked Then
                    Dim khch As khach = New khach(dich("Khách lẻ"), "", "", "", "")
                    If dgvkhach.Rows.Count > 1 Then
                        For i As Integer = 0 To dgvkhach.Rows.Count - 2
                            If dgvkhach.Rows(i).Cells(5).Value Then
                                If khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then
                                    khch = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString))
                                Else
                                    khch = New khach(dgvkhach.Rows(i).Cells(1).Value.ToString, dgvkhach.Rows(i).Cells(2).Value.ToString, dgvkhach.Rows(i).Cells(3).Value.ToString, dgvkhach.Rows(i).Cells(4).Value.ToString, "")
                                End If
                            End If
                        Next
                    End If

                    ' Printing happens only here, after the receipt insert, with the same
                    ' main-guest selection as the edit path.
                    taohoadon.InHoaDon_TraPhong("hoadon0.html", bv, p, khch, tp, New DataTable, True, 1, lp, {lp.theloai, lp.maloaiphong})

                End If
            End If
            luukho()
            If ckbinchitiet.Checked Then
                Dim el As frminorder = New frminorder
                el.tp = tp
                el.p = p
                el.lp = lp
                el.ShowDialog()
                el.Dispose()
            End If
            Dim guithongbao As String = dich("Khách lẻ")
            If dgvkhach.Rows.Count > 1 Then
                For i As Integer = 0 To dgvkhach.Rows.Count - 2
                    If dgvkhach.Rows(i).Cells(5).Value Then
                        If khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then
                            guithongbao = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)).hoten
                        Else
                            guithongbao = dgvkhach.Rows(i).Cells(1).Value.ToString
                        End If
                        Exit For
                    End If
                    If khach.kiemtra(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)) Then
                        guithongbao = New khach(strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)).hoten
                    Else
                        guithongbao = dgvkhach.Rows(i).Cells(1).Value.ToString
                    End If
                Next
            End If

            ' The check-in notification carries the guest name chosen above and the deposit, which
            ' may be zero.
            zalo.tbnhanphong(p.tenphong, guithongbao, txtthanhtoantruoc.Value, tp.mathuephong)
            Me.Close()
            Application.DoEvents()
        Else
            thongbao("Thuê bàn thất bại.Vui lòng Thử lại")
        End If
    End Sub
    ''' <summary>
    ''' Returns the next dat_phong code: the highest ma_dat_phong plus one, or 1 for an empty table.
    ''' The string cell plus 1 is added numerically under VB's loose conversion, so "41" gives 42,
    ''' returned as the String "42".
    ''' </summary>
    Private Function taoma() As String
        Dim tb As DataTable = db.filltb("select ma_dat_phong from dat_phong order by ma_dat_phong DESC")
        If tb.Rows.Count = 0 Then
            Return 1
        End If
        Return CInt(tb.Rows(0).Item(0).ToString + 1)
    End Function


    Private Sub dgvkhach_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhach.CellContentClick
        ' Column 0 deletes; the upper bound excludes the trailing new-row. Rows whose column 6 is
        ' 0 are removed outright, while rows with a nonzero column 6 are only hidden, so they stay
        ' in the grid.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1 Then
            Dim ma_khacha = dgvkhach.CurrentRow.Cells(6).Value
            ' The current cell is cleared first, because the grid cannot hide the row that holds
            ' it.
            dgvkhach.CurrentCell = Nothing
            If ma_khacha = 0 Then
                dgvkhach.Rows.RemoveAt(e.RowIndex)
            Else
                dgvkhach.Rows(e.RowIndex).Visible = False
            End If
        End If
        ' Column 5 acts like a radio button: the clicked row is set True and every other real row
        ' False, leaving one main guest.
        If e.ColumnIndex = 5 And e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1 Then
            For i As Integer = 0 To dgvkhach.Rows.Count - 2
                If i = e.RowIndex Then
                    dgvkhach.Rows(i).Cells(5).Value = True
                Else
                    dgvkhach.Rows(i).Cells(5).Value = False
                End If
            Next
        End If
    End Sub


    Private Sub txtphuthu_Leave(sender As Object, e As EventArgs) Handles txtphuthu.Leave
        intergerinput_Leave(txtphuthu)
    End Sub


    Private Sub txtthanhtoantruoc_Leave(sender As Object, e As EventArgs) Handles txtthanhtoantruoc.Leave
        intergerinput_Leave(txtthanhtoantruoc)
    End Sub

    Private Sub txtgiamtru_Leave(sender As Object, e As EventArgs) Handles txtgiamtru.Leave
        ' Values from 1 to 100 are shown as a percentage, and anything else in currency format.
        ' Example: 15 displays with the PT suffix; 50000 and 0 use the money format and go through
        ' intergerinput_Leave.
        If txtgiamtru.Value <= 100 And txtgiamtru.Value > 0 Then
            txtgiamtru.DisplayFormat = "## PT"
        Else
            txtgiamtru.DisplayFormat = "#,### " & setting.formattien
            intergerinput_Leave(txtgiamtru)
        End If
    End Sub

    Private Sub btnaddkhach_Click(sender As Object, e As EventArgs) Handles btnaddkhach.Click
        Dim frm As New frmkhach
        frm.khachhang = True
        frm.chonkhach = True
        frm.ShowDialog()
        ' The combo column's source is reloaded so a customer just created in frmkhach can be
        ' displayed. The chosen code is read from its grid before the form is disposed.
        If frm.OK Then
            hoten.DataSource = khach.fillconbobox("")
            hoten.ValueMember = "makhach"
            hoten.DisplayMember = "hoten"
            Dim new_khach As New khach(CInt(frm.dgvdskhach.CurrentRow.Cells(2).Value))
            frm.Dispose()
            Dim index_kh As Integer = -1
            ' Duplicate check by customer code in column 1. A found row is made visible again,
            ' since deleting saved guests only hides them. A new row goes at Count - 2, the last
            ' row before the new-row placeholder.
            If dgvkhach.Rows.Count > 1 Then
                For i As Integer = 0 To dgvkhach.Rows.Count - 2
                    If new_khach.makhach = strtoint(Convert.ToString(dgvkhach.Rows(i).Cells(1).Value)) Then
                        index_kh = i
                        Exit For
                    End If
                Next
            End If
            If index_kh = -1 Then
                dgvkhach.Rows.Add("", new_khach.makhach, new_khach.cmnd, new_khach.dienthoai, new_khach.diachi, 0, 0, 0)
                dgvkhach.ClearSelection()
                dgvkhach.Rows(dgvkhach.Rows.Count - 2).Cells(1).Selected = True
                dgvkhach.CurrentCell = dgvkhach.Rows(dgvkhach.Rows.Count - 2).Cells(1)
            Else
                dgvkhach.Rows(index_kh).Visible = True
                dgvkhach.ClearSelection()
                dgvkhach.Rows(index_kh).Cells(1).Selected = True
                dgvkhach.CurrentCell = dgvkhach.Rows(index_kh).Cells(1)
            End If
        End If
    End Sub


    Private Sub set_readonlykho()
        dgvkho.Columns(2).Width = 40
        dgvkho.Columns(7).Width = 40
        dgvkho.Columns(8).Width = 40
        If dgvkho.Rows.Count > 0 Then
            For i As Integer = 0 To dgvkho.Rows.Count - 1
                ' Cells 1 and 7 become editable, shown in khaki, only when column 4 is 1/True and
                ' phanquyen2(53) allows it; every other row is locked and shown in white.
                If (dgvkho.Rows(i).Cells(4).Value = 1 Or dgvkho.Rows(i).Cells(4).Value = True) And phanquyen2(53) Then
                    dgvkho.Rows(i).Cells(7).ReadOnly = False
                    dgvkho.Rows(i).Cells(7).Style.BackColor = Color.Khaki
                    dgvkho.Rows(i).Cells(1).ReadOnly = False
                    dgvkho.Rows(i).Cells(1).Style.BackColor = Color.Khaki
                Else
                    dgvkho.Rows(i).Cells(7).ReadOnly = True
                    dgvkho.Rows(i).Cells(7).Style.BackColor = Color.White
                    dgvkho.Rows(i).Cells(1).ReadOnly = True
                    dgvkho.Rows(i).Cells(1).Style.BackColor = Color.White
                End If
            Next
        End If
        ' Sorting is turned off on every column, so clicking a header never reorders the rows.
        For Each column As DataGridViewColumn In dgvkho.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub
    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        ' Cleared first, because the grid refuses to hide the row holding the current cell.
        dgvkho.CurrentCell = Nothing
        If txttimkiem.Text <> "" Then
            If dgvkho.RowCount > 0 Then
                For i As Integer = 0 To dgvkho.RowCount - 1
                    ' An exact match on column 11 shows the row immediately. Otherwise column 1 is
                    ' compared after accent removal and upper-casing, so "ca phe" matches "Cà
                    ' Phê".
                    If dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                        dgvkho.Rows(i).Visible = True
                        Continue For
                    End If
                    If chuyensangkhongdau(dgvkho.Rows(i).Cells(1).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) Then
                        dgvkho.Rows(i).Visible = True
                    Else
                        dgvkho.Rows(i).Visible = False
                    End If
                Next
            End If
        Else
            ' Empty search text makes every row visible again.
            If dgvkho.RowCount > 0 Then
                For i As Integer = 0 To dgvkho.RowCount - 1
                    dgvkho.Rows(i).Visible = True
                Next
            End If
        End If
    End Sub

End Class
