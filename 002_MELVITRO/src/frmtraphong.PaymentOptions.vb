' Handles the payment side of the checkout form: it saves the room-charge breakdown to
' chitietthuephong, recalculates the discount txtgiamtru from percentages or a discount code,
' rebuilds the stock grid dgvkho and fills dgvtienphong from saved lines, tp arrays or
' luutienphongkaraoke. Column 7 of dgvtienphong carries a row state: chuthich writes 0 for new
' rows and 2 for saved ones, dgvtienphong_CellContentClick turns an edited 2 into 1, and
' luuthuephong inserts rows marked 0, updates rows marked 1 and skips the rest. Most discount
' handlers and cbloaikho_SelectedIndexChanged do nothing while run is False. Several handlers only
' forward to another handler, such as the VAT boxes, the points controls and dtp2. Option Compare
' Text makes string comparisons here case-insensitive, including the tab-name and barcode matches.
Option Compare Text
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Partial Public Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The hinhthuc argument only decides whether a row is split into per-unit lines. The form type
    ''' that is stored always comes from cbb_hinh_thuc.SelectedValue.
    ''' </summary>
    Private Sub luuthuephong(ByVal hinhthuc As Integer)
        If dgvtienphong.Rows.Count > 0 Then
            For j = 0 To dgvtienphong.Rows.Count - 1
                If dgvtienphong.Rows(j).Cells(7).Value = 0 Then
                    ' This is the same test chuthich uses to choose the tp rows over
                    ' luutienphongkaraoke. Rows that fail it are inserted exactly as shown in the
                    ' grid.
                    If lp.theloai Mod 10 = 0 Then
                        Dim begin = CDate(dgvtienphong.Rows(j).Cells(1).Value)
                        Dim en = CDate(dgvtienphong.Rows(j).Cells(2).Value)
                        ' Cells 8 and 9 hold what chuthich wrote there: the row kind (-1, 0 or 1
                        ' for tp rows) and the quantity. So sngay = 0 selects the normal charge
                        ' row.
                        Dim sngay = CInt(dgvtienphong.Rows(j).Cells(8).Value)
                        Dim sgio = CInt(dgvtienphong.Rows(j).Cells(9).Value)
                        Dim ngia = dgvtienphong.Rows(j).Cells(4).Value
                        Dim dongia = dgvtienphong.Rows(j).Cells(10).Value
                        'truong hop thue theo phuong phap thue tro
                        If sngay = 0 And sgio >= 1 And (hinhthuc = 3 Or hinhthuc = 7) Then
                            ' The amount becomes a per-unit price, and that price is used for both
                            ' amount and unit price on every split line. For example, 900000 over
                            ' 3 units gives 300000.
                            dongia = ngia / sgio
                            ngia = dongia
                            ' Writes one one-day line for each unit except the last and moves
                            ' begin forward a day each time. With sgio 3 this writes two lines,
                            ' leaves sgio at 1 and begin two days later, and the insert below
                            ' covers the rest up to en.
                            While sngay = 0 And sgio > 1
                                chitietthuephong.Insert(begin, begin + New TimeSpan(1, 0, 0, 0), sngay, 1, ngia, thuephog.mathuephong, dongia, CInt(cbb_hinh_thuc.SelectedValue), phong.maphong, dgvtienphong.Rows(j).Cells(6).Value)
                                sgio -= 1
                                begin += New TimeSpan(1, 0, 0, 0)
                            End While
                        End If
                        ' For a split row this is the final one-unit line. Otherwise it is the
                        ' whole row, with its grid values, as a single line.
                        chitietthuephong.Insert(begin, en, sngay, sgio, ngia, thuephog.mathuephong, dongia, CInt(cbb_hinh_thuc.SelectedValue), phong.maphong, dgvtienphong.Rows(j).Cells(6).Value)
                    Else
                        chitietthuephong.Insert(dgvtienphong.Rows(j).Cells(1).Value, dgvtienphong.Rows(j).Cells(2).Value, CInt(dgvtienphong.Rows(j).Cells(8).Value), CInt(dgvtienphong.Rows(j).Cells(9).Value), dgvtienphong.Rows(j).Cells(4).Value, thuephog.mathuephong, dgvtienphong.Rows(j).Cells(10).Value, CInt(cbb_hinh_thuc.SelectedValue), phong.maphong, CStr(dgvtienphong.Rows(j).Cells(6).Value))
                    End If
                ElseIf dgvtienphong.Rows(j).Cells(7).Value = 1 Then
                    ' For an edited saved line, only the dates, amount and note are passed,
                    ' together with mathuephong.
                    chitietthuephong.Update(thuephog.mathuephong, dgvtienphong.Rows(j).Cells(1).Value, dgvtienphong.Rows(j).Cells(2).Value, dgvtienphong.Rows(j).Cells(4).Value, CStr(dgvtienphong.Rows(j).Cells(6).Value))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the discount from one percentage. When giamtruchitiet is on, the percentage is
    ''' first copied into the room and service fields. That can raise their own ValueChanged
    ''' handlers, but the assignment at the end of this branch runs last and decides txtgiamtru.
    ''' </summary>
    Private Sub txtgiamtruphantram_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgiamtruphantram.ValueChanged
        If run Then
            If setting.giamtruchitiet Then
                txtgiamtrudichvu.Value = txtgiamtruphantram.Value
                txtgiamtrutienphong.Value = txtgiamtruphantram.Value
                If setting.kogiamgiathuedo Then
                    Dim tongdv As Integer = 0
                    If dgv_ban_hang.RowCount > 0 Then
                        For s As Integer = 0 To dgv_ban_hang.RowCount - 1
                            tongdv = tongdv + dgv_ban_hang.Rows(s).Cells(5).Value
                        Next
                    End If
                    ' The service part is taken from column 5 of dgv_ban_hang, not from txtdichvu.
                    ' For example, room 500000, tongdv 200000 and 10% give 50000 + 20000 = 70000.
                    txtgiamtru.Value = txttienphong.Value * txtgiamtruphantram.Value / 100 + (tongdv * txtgiamtruphantram.Value) / 100
                Else
                    ' Here the same percentage applies to room plus services: (500000 + 200000) ×
                    ' 10 / 100 = 70000.
                    txtgiamtru.Value = (txttienphong.Value + txtdichvu.Value) * txtgiamtruphantram.Value / 100
                End If
            Else
                ' Without the detailed setting, only the room charge is discounted: 500000 at 10%
                ' gives 50000.
                txtgiamtru.Value = txttienphong.Value * txtgiamtruphantram.Value / 100
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses separate percentages for room and services. For example, room 500000 at 10% plus
    ''' services 200000 at 5% gives 50000 + 10000 = 60000.
    ''' </summary>
    Private Sub txtgiamtrutienphong_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgiamtrutienphong.ValueChanged
        If run Then
            If setting.kogiamgiathuedo Then
                ' With kogiamgiathuedo set, the service base is the sum of column 5 of
                ' dgv_ban_hang instead of txtdichvu.
                Dim tongdv As Integer = 0
                If dgv_ban_hang.RowCount > 0 Then
                    For s As Integer = 0 To dgv_ban_hang.RowCount - 1
                        tongdv = tongdv + dgv_ban_hang.Rows(s).Cells(5).Value
                    Next
                End If
                txtgiamtru.Value = txttienphong.Value * txtgiamtrutienphong.Value / 100 + (tongdv * txtgiamtrudichvu.Value) / 100
            Else
                txtgiamtru.Value = txttienphong.Value * txtgiamtrutienphong.Value / 100 + txtdichvu.Value * txtgiamtrudichvu.Value / 100
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same formula as txtgiamtrutienphong_ValueChanged, so changing either field gives
    ''' the same txtgiamtru.
    ''' </summary>
    Private Sub txtgiamtrudichvu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgiamtrudichvu.ValueChanged
        If run Then
            If setting.kogiamgiathuedo Then
                Dim su As Integer = 0
                If dgv_ban_hang.RowCount > 0 Then
                    For s As Integer = 0 To dgv_ban_hang.RowCount - 1
                        su = su + dgv_ban_hang.Rows(s).Cells(5).Value
                    Next
                End If
                txtgiamtru.Value = txttienphong.Value * txtgiamtrutienphong.Value / 100 + (su * txtgiamtrudichvu.Value) / 100
            Else
                txtgiamtru.Value = txttienphong.Value * txtgiamtrutienphong.Value / 100 + txtdichvu.Value * txtgiamtrudichvu.Value / 100
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebinds dgvkho to the stock list for the selected warehouse type and the current tab. It
    ''' clears the columns first so the button column is not added twice.
    ''' </summary>
    Private Sub cbloaikho_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbloaikho.SelectedIndexChanged
        If Not run Then Exit Sub
        Dim dtkho As DataTable = chitietlohang.filltbkhoban(cbloaikho.SelectedValue, SuperTabStrip1.SelectedTab.Text, setting.lockho)
        dgvkho.Columns.Clear()

        dgvkho.DataSource = dtkho

        ' The button column is appended after the table's columns. The fixed indexes below expect
        ' it to land at index 12, which txttimkiem_KeyPress also clicks through.
        Dim col As New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
        If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
            col.Text = dich("Thuê")
            col.HeaderText = dich("Thuê")
        Else
            col.Text = dich("Thêm")
            col.HeaderText = dich("Thêm")
        End If
        col.Image = My.Resources.add
        dgvkho.Columns.Add(col)

        dgvkho.Columns(0).Visible = False
        ' Column 2 is visible only when phanquyen2(55) allows it.
        dgvkho.Columns(2).Visible = phanquyen2(55)
        dgvkho.Columns(3).Visible = False
        dgvkho.Columns(4).Visible = False
        dgvkho.Columns(5).Visible = False
        dgvkho.Columns(6).Visible = False
        dgvkho.Columns(8).Visible = False
        dgvkho.Columns(9).Visible = False
        dgvkho.Columns(10).Visible = False
        dgvkho.Columns(11).Visible = False
        dgvkho.Columns(7).ReadOnly = True
        dgvkho.Columns(8).ReadOnly = True
        dgvkho.Columns(1).ReadOnly = True
        dgvkho.Columns(2).ReadOnly = True
        dgvkho.Columns(7).DefaultCellStyle.Format = "#,###"
        ' On the rental tab, column 3 is shown as a narrow column.
        If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
            dgvkho.Columns(3).Visible = True
            dgvkho.Columns(3).Width = 30
        End If
        set_readonlykho()
        dich(dgvkho)
        dgvkho.DefaultCellStyle.WrapMode = DataGridViewTriState.[True]
        dgvkho.AutoResizeRows()
        dgvkho.Columns(12).Width = 50
        ' Re-applies the search box filter to the freshly bound rows.
        Call txttimkiem_TextChanged(sender, e)
    End Sub

    Private Sub XuấtExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XuấtExcelToolStripMenuItem.Click
        ' Lists goods lines whose lo_hang name equals the rental code and whose tllohang is 2.
        ' Single quotes are doubled so the code can sit inside the SQL literal.
        Dim dt As DataTable = db.filltb("select date as [Thời gian], ma_dich_vu as [Mã hàng hóa], ten_dich_vu as [Tên hàng hóa], so_luong as [Số lượng], don_vi as [Đơn vị], don_gia as [Đơn giá], thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng]  from chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where lo_hang.ten_lo_hang = '" & txtmathuephong.Text.Replace("'", "''") & "' and tllohang = 2 ")
        exportxls.export("khachdasudung.xls", dt, {"Danh sách hàng hóa " + phong.tenphong + " đã sử dụng", "Thời điểm " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 6, 7}, True, True, "")
    End Sub

    ''' <summary>
    ''' Checking ckbcongno locks txtthanhtoan, and in both cases the total handler is rerun so the
    ''' amounts follow the new state.
    ''' </summary>
    Private Sub ckbcongno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbcongno.CheckedChanged
        If run Then
            If ckbcongno.Checked Then
                txtthanhtoan.Enabled = False
            Else
                txtthanhtoan.Enabled = True
            End If
            txttongtien_ValueChanged(sender, e)
        End If
    End Sub

    Private Sub txtcongno_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcongno.DoubleClick
        ' Opens the detail form only when there is a debt. The form is preset to selector index 2
        ' and the rental code, and it is disposed once its modal dialog closes.
        If Not txtcongno.Value = 0 Then
            Dim frm = New frmchitiet
            frm.cbb_chon.SelectedIndex = 2
            frm.txtvalue.Text = txtmathuephong.Text
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    Private Sub txtkhachno_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtkhachno.ValueChanged
        ' The transfer button shows for any non-zero txtkhachno, including negative values.
        If txtkhachno.Value = 0 Then
            btnchuyentien.Visible = False
        Else
            btnchuyentien.Visible = True
        End If
    End Sub

    Private Sub ckbvatdichvu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbvatdichvu.CheckedChanged
        ckbvattienphong_CheckedChanged(sender, e)
    End Sub

    Private Sub txtvat_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvat.ValueChanged
        ' Total = services + transfer + VAT + room + surcharge − discount. For example, 200000 + 0
        ' + 70000 + 500000 + 30000 − 50000 = 750000.
        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txtvat.Value + txttienphong.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub ckbvattongtien_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbvattongtien.CheckedChanged
        ckbvattienphong_CheckedChanged(sender, e)
    End Sub

    Private Sub dgvtienphong_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvtienphong.CellContentClick
        ' Reacts only to the button in column 5 of a data row. Header clicks have RowIndex −1.
        If e.ColumnIndex = 5 And e.RowIndex >= 0 Then
            Dim frm As New frmsuakiemtoan
            frm.txttienphong.Value = dgvtienphong.CurrentRow.Cells(4).Value
            frm.txtghichu.Text = dgvtienphong.CurrentRow.Cells(6).Value
            frm.ShowDialog()
            If frm.OK Then
                dgvtienphong.CurrentRow.Cells(4).Value = frm.txttienphong.Value
                dgvtienphong.CurrentRow.Cells(6).Value = frm.txtghichu.Text
                ' A saved row (2) becomes 1 so luuthuephong updates it. A new row (0) stays 0 and
                ' is inserted with its edited amount.
                If dgvtienphong.CurrentRow.Cells(7).Value = 2 Then dgvtienphong.CurrentRow.Cells(7).Value = 1
                ' The room charge is rebuilt as the sum of column 4 over all rows, so it includes
                ' the edit.
                txttienphong.Value = 0
                For j As Integer = 0 To dgvtienphong.Rows.Count - 1
                    txttienphong.Value += dgvtienphong.Rows(j).Cells(4).Value
                Next
            End If
            frm.Dispose()
        End If
    End Sub

    Private Sub time10pclose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles time10pclose.Tick
        ' Minutes are measured from dtp2 to frmMAIN.ngaygio. With thoigianclosetraphong 10, every
        ' tick from minute 9 up to minute 10 shows the warning, and from minute 10 on the tick
        ' closes the form.
        If (frmMAIN.ngaygio - dtp2.Value).TotalMinutes >= setting.thoigianclosetraphong Then
            Me.Close()
        ElseIf (frmMAIN.ngaygio - dtp2.Value).TotalMinutes >= (setting.thoigianclosetraphong - 1) Then
            thongbao("Vui lòng thanh toán sớm. Form trả phòng sẽ tự động đóng sau 1 phút.")
        End If
    End Sub

    Private Sub dgv_ban_hang_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv_ban_hang.Leave
        tong_tien() 'ko có thì column validated ko thay
    End Sub

    ''' <summary>
    ''' After a quick item is created, the stock grid is reloaded so the new item appears.
    ''' </summary>
    Private Sub btnthemhangmoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthemhangmoi.Click
        Dim frm As New frmTaoHangNhanh
        frm.ShowDialog()
        If frm.OK Then
            cbloaikho_SelectedIndexChanged(sender, e)
        End If
        frm.Dispose()
    End Sub


    Private Sub GroupPanel20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupPanel20.Click

    End Sub

    ''' <summary>
    ''' Applies only when magiamgia.kiemtra accepts the typed code. The result replaces txtgiamtru;
    ''' it is not added to it.
    ''' </summary>
    Private Sub cbbmagg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbmagg.SelectedIndexChanged
        If magiamgia.kiemtra(cbbmagg.Text) Then
            Dim dt As magiamgia = New magiamgia(cbbmagg.Text)
            Dim sotien As Integer = 0
            ' A percentage is capped by the fixed amount, and a fixed amount is capped by the
            ' actual charge. For example, 20% of room 500000 is 100000, capped to a tienphong of
            ' 80000. A tiendv of 50000 against 30000 of services gives 30000, so the total is
            ' 110000.
            If dt.pttienphong > 0 Then
                If dt.pttienphong * txttienphong.Value / 100 > dt.tienphong Then
                    sotien = sotien + dt.tienphong
                Else
                    sotien = sotien + (dt.pttienphong * txttienphong.Value) / 100
                End If
            Else
                If dt.tienphong < txttienphong.Value Then
                    sotien = sotien + dt.tienphong
                Else
                    sotien = sotien + txttienphong.Value
                End If
            End If
            If dt.pttiendv > 0 Then
                If dt.pttiendv * txtdichvu.Value / 100 > dt.tiendv Then
                    sotien = sotien + dt.tiendv
                Else
                    sotien = sotien + (dt.pttiendv * txtdichvu.Value) / 100
                End If
            Else
                If dt.tiendv < txtdichvu.Value Then
                    sotien = sotien + dt.tiendv
                Else
                    sotien = sotien + txtdichvu.Value
                End If
            End If
            txtgiamtru.Value = sotien
        End If
    End Sub

    ''' <summary>
    ''' Makes the points box editable only while the box is checked, then reruns the currency
    ''' handler so the amounts are recomputed.
    ''' </summary>
    Private Sub ckbsudungdiem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbsudungdiem.CheckedChanged
        If ckbsudungdiem.Checked = False Then
            txtsudungdiem.IsInputReadOnly = True
            txtsudungdiem.BackgroundStyle.BackColor = SystemColors.Control
        Else
            txtsudungdiem.IsInputReadOnly = False
            txtsudungdiem.BackgroundStyle.BackColor = Color.White
        End If
        cbbngoaite_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Any change in the points used is passed to the same currency recalculation.
    ''' </summary>
    Private Sub txtsudungdiem_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsudungdiem.ValueChanged
        cbbngoaite_SelectedIndexChanged(sender, e)
    End Sub


    Private Sub GroupPanel2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        setting.ismove = False
    End Sub

    Private Sub txttimkiem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttimkiem.KeyPress
        ' A barcode Enter is handled only when the mavach feature is on. The box is matched
        ' against column 11 of visible dgvkho rows, and the first match is processed as a click on
        ' its column 12 button; the box is then cleared.
        If Asc(e.KeyChar) = 13 And setting.chucnang(setting.type_chucnang.mavach) Then
            If txttimkiem.Text <> "" Then
                For j As Integer = 0 To dgvkho.Rows.Count - 1
                    If dgvkho.Rows(j).Visible Then
                        If dgvkho.Rows(j).Cells(11).Value.ToString() = txttimkiem.Text Then
                            Dim den As Object = dgvkho.Rows(j).Cells(12)
                            dgvkho.CurrentCell = den
                            dgvkho_CellContentClick(den, New DataGridViewCellEventArgs(12, j))
                            txttimkiem.Text = ""
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the checkout time reruns the form-type handler, which recalculates the charge.
    ''' </summary>
    Private Sub dtp2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp2.ValueChanged
        cbb_hinh_thuc_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub frmtraphong_HelpButtonClicked(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' When online, the help page is chosen by license.quanlychinh, and unknown values get the
        ' same page as 0. When offline, a help file numbered by that value is tried first, then
        ' help.pdf, then a message is shown.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 0 Then
                System.Diagnostics.Process.Start("https://docs.example/hdhotel/index.htm#t=Tr%E1%BA%A3_l%E1%BA%BB.htm")
            ElseIf license.quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://docs.example/hdbida/index.htm#t=Tr%E1%BA%A3_l%E1%BA%BB.htm")
            ElseIf license.quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://docs.example/hdkara/index.htm#t=Tr%E1%BA%A3_l%E1%BA%BB.htm")
            Else
                System.Diagnostics.Process.Start("https://docs.example/hdhotel/index.htm#t=Tr%E1%BA%A3_l%E1%BA%BB.htm")
            End If
        Else
            If System.IO.File.Exists(Application.StartupPath + "/help" & license.quanlychinh & ".pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath + "/help" & license.quanlychinh & ".pdf")
            ElseIf System.IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath + "/help.pdf")
            Else
                Cac_ham_dung_chung.MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub

    Private Sub dgvkhach_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhach.CellEndEdit
        ' A scan typed into column 1 is split on "|" and used only when it has exactly seven
        ' parts. If khach.kiemtra_cancuoc finds parts(0), cell 1 gets the existing id; otherwise
        ' cells 1, 2 and 4 are filled from parts 2, 0 and 5.
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            Dim cellValue As String = Convert.ToString(dgvkhach.CurrentCell.Value)
            Dim parts As String() = cellValue.Split("|"c)
            If parts.Length = 7 Then
                Dim makhach As Integer = khach.kiemtra_cancuoc(parts(0))
                If makhach > 0 Then
                    dgvkhach.CurrentRow.Cells(1).Value = makhach
                Else
                    dgvkhach.CurrentRow.Cells(1).Value = parts(2)
                    dgvkhach.CurrentRow.Cells(2).Value = parts(0)
                    dgvkhach.CurrentRow.Cells(4).Value = parts(5)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills dgvtienphong with the breakdown of the room charge: the early, normal and late parts
    ''' of tp for hotel rooms, the saved lines before an audit cut, the time bands of
    ''' luutienphongkaraoke for karaoke and billiards. Column 7 is 2 for saved lines, 0 for new ones.
    ''' </summary>
    Private Sub chuthich()
        dgvtienphong.Rows.Clear()
        If lp.theloai Mod 10 = 0 Then
            ' For form type 7 with no chuoigia, the whole charge is one row carrying giatrihopdong
            ' from check-in to dtp2, and no breakdown follows.
            If thuephog.hinhthuc = 7 And thuephog.chuoigia = "" Then
                dgvtienphong.Rows.Add(cbb_hinh_thuc.Text, thuephog.nhanphong, dtp2.Value, "", thuephog.giatrihopdong, "", "", 0, 0, 0, thuephog.giatrihopdong)
                Exit Sub
            End If
            If thuephog.chotkiemtoan <> 0 Then
                Dim dtct As DataTable = db.filltb("select date1, date2, kieu, soluong, thanhtien, ghichu, dongia from chitietthuephong where mathuephong = @str order by date1", thuephog.mathuephong)
                For i As Integer = 0 To dtct.Rows.Count - 1
                    dgvtienphong.Rows.Add(tenkieutienphong(dtct.Rows(i)("kieu")), dtct.Rows(i)("date1"), dtct.Rows(i)("date2"), dtct.Rows(i)("soluong").ToString, dtct.Rows(i)("thanhtien"), "", dtct.Rows(i)("ghichu").ToString, 2, dtct.Rows(i)("kieu"), dtct.Rows(i)("soluong"), dtct.Rows(i)("dongia"))
                Next
                ' If the audit time is at or after checkout, the saved lines already cover the
                ' stay, so no new rows are added.
                If thuephog.timekiemtoan >= dtp2.Value Then Exit Sub
            End If
            themdongtienphong(tp.som, -1)
            themdongtienphong(tp.tien, 0)
            themdongtienphong(tp.muon, 1)
        ElseIf luutienphongkaraoke IsNot Nothing Then
            ' Each five-string group gives a start, an end, minutes, an amount and a unit price,
            ' and i \ 5 is the group index stored in cell 8. The Length − 5 bound keeps i + 4 in
            ' range, so with 12 entries only groups 0 and 5 are read.
            For i As Integer = 0 To luutienphongkaraoke.Length - 5 Step 5
                If luutienphongkaraoke(i) = "" Then Continue For
                dgvtienphong.Rows.Add(dich("Tiền giờ"), ngaytienphong(luutienphongkaraoke(i)), ngaytienphong(luutienphongkaraoke(i + 1)), luutienphongkaraoke(i + 2) & " " & dich("phút"), strtoint(luutienphongkaraoke(i + 3)), "", "", 0, i \ 5, strtoint(luutienphongkaraoke(i + 2)), strtoint(luutienphongkaraoke(i + 4)))
            Next
        End If
    End Sub

    ''' <summary>
    ''' One row of chuthich from an array of tp (amount, start, end, quantity); kieu -1 early, 0 normal, 1 late.
    ''' </summary>
    Private Sub themdongtienphong(ByVal mang As String(), ByVal kieu As Integer)
        ' A missing array or an empty start time produces no row.
        If mang Is Nothing OrElse mang(1) = "" Then Exit Sub
        ' The stored amount is scaled by setting.nhantien: "500" with a multiplier of 1000 becomes
        ' 500000. With quantity 2, the normal row's unit price is 250000.
        Dim sotien As Integer = strtoint(mang(0)) * setting.nhantien
        Dim soluong As Integer = strtoint(mang(3))
        Dim dongia As Integer = 0
        ' Only the normal row (kieu 0) gets a unit price, and it is skipped when the quantity is
        ' zero.
        If kieu = 0 And soluong <> 0 Then dongia = sotien / soluong
        dgvtienphong.Rows.Add(tenkieutienphong(kieu), ngaytienphong(mang(1)), ngaytienphong(mang(2)), mang(3), sotien, "", "", 0, kieu, soluong, dongia)
    End Sub

    ''' <summary>
    ''' Only -1 and 1 get surcharge labels. Any other kind, including kinds read back from saved
    ''' lines, shows the current form type text.
    ''' </summary>
    Private Function tenkieutienphong(ByVal kieu As Integer) As String
        If kieu = -1 Then Return dich("Phụ thu vào sớm")
        If kieu = 1 Then Return dich("Phụ thu ra muộn")
        Return cbb_hinh_thuc.Text
    End Function

    Private Function ngaytienphong(ByVal str As String) As Date
        Dim kq As Date = frmMAIN.ngaygio
        ' Accepts times with or without seconds, in day/month/year order and the invariant
        ' culture.
        DateTime.TryParseExact(str, {"HH:mm:ss dd/MM/yyyy", "HH:mm dd/MM/yyyy"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, kq)
        Return kq
    End Function
End Class
