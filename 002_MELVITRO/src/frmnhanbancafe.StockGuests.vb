' Part of the cafe sales form: it saves the sales grid as stock batches, fills and edits that
' grid, keeps the stock and guest grids in step, and opens a few detail dialogs. luukho writes a
' "Bán hàng" batch for each row whose quantity differs from what loaddv loaded. When the settings
' allow, it first writes a "Chế biến tự động" batch that takes recipe ingredients out of stock and
' may recompute the product's cost. cbloaikho_SelectedIndexChanged rebuilds the stock grid and is
' called again on tab changes, after quick item creation and on startup only once run is True.
' Option Compare Text makes every string comparison in this file case-insensitive, including tab
' captions and barcodes.
Option Compare Text
Imports DevExpress.XtraCharts
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevExpress.Export
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports MySql.Data.MySqlClient
Partial Public Class frmnhanbancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Does nothing unless luukq reports a changed row. Because loaddv copies column 2 into column
    ''' 6, column 2 minus column 6 is the quantity not yet saved for a row.
    ''' </summary>
    Private Sub luukho()
        If luukq() Then
            Dim gg As Integer = 0
            ' Batch total is the sum of unsaved quantity times price (column 4); for example,
            ' quantity 5 with 2 already saved at 20000 adds 3 * 20000 = 60000.
            For a = 0 To dgv_ban_hang.Rows.Count - 1
                gg += (dgv_ban_hang.Rows(a).Cells(2).Value - dgv_ban_hang.Rows(a).Cells(6).Value) * dgv_ban_hang.Rows(a).Cells(4).Value
            Next

            ' The sales batch is inserted first so that its malohang exists before the detail rows
            ' are attached to it in the last loop.
            Dim q As New lohang(0, thuephog.mathuephong, 0, gg, "Bán hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 2, thuephog.maphong)
            q.Insert()
            nhatky.Insert(asset.taikhoan.taikhoan, "Cập nhật dịch vụ " & p.tenphong, frmMAIN.ngaygio, p.maphong, thuephog.mathuephong, -1)
            If setting.tudongchebien Then
                For i = 0 To dgv_ban_hang.Rows.Count - 1

                    ' The outer loop only checks that at least one row needs processing: it needs
                    ' a positive kiemtrachebien result on the quantity less column 9, and column
                    ' 10 set. It then handles every row in the inner loop and leaves through Exit
                    ' For, so the processing batch is built at most once.
                    If Cac_ham_dung_chung.kiemtrachebien(dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value - Cac_ham_dung_chung.strtodouble(dgv_ban_hang.Rows(i).Cells(9).Value.ToString)) And (Cac_ham_dung_chung.strtoint(dgv_ban_hang.Rows(i).Cells(10).Value) <> 0 Or dgv_ban_hang.Rows(i).Cells(10).Value) Then
                        Dim tamthoi = New lohang(0, q.mathuephong, 0, 0, "Chế biến tự động", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 3, thuephog.maphong)
                        For a = 0 To dgv_ban_hang.Rows.Count - 1
                            If Cac_ham_dung_chung.kiemtrachebien(dgv_ban_hang.Rows(a).Cells(2).Value - dgv_ban_hang.Rows(a).Cells(6).Value - Cac_ham_dung_chung.strtodouble(dgv_ban_hang.Rows(a).Cells(9).Value.ToString)) And (Cac_ham_dung_chung.strtoint(dgv_ban_hang.Rows(a).Cells(10).Value) <> 0 Or dgv_ban_hang.Rows(a).Cells(10).Value) Then
                                Dim idsp = dgv_ban_hang.Rows(a).Cells(0).Value
                                Dim dt = db.filltb("select manguyenlieu, soluong, ten_dich_vu, don_vi, giavon  from chebien inner join dich_vu on chebien.manguyenlieu = dich_vu.ma_dich_vu where masanpham = " & Cac_ham_dung_chung.strtoint(idsp) & " and soluong <> 0")
                                If dt.Rows.Count > 0 Then
                                    ' Quantity to process excludes the part already counted in
                                    ' column 9.
                                    Dim soluong As Integer = dgv_ban_hang.Rows(a).Cells(2).Value - dgv_ban_hang.Rows(a).Cells(6).Value - Cac_ham_dung_chung.strtodouble(dgv_ban_hang.Rows(a).Cells(9).Value.ToString)
                                    Dim ten = dgv_ban_hang.Rows(a).Cells(1).Value
                                    Dim dvt = dgv_ban_hang.Rows(a).Cells(3).Value
                                    Dim gia = dgv_ban_hang.Rows(a).Cells(4).Value
                                    Dim dongia = dgv_ban_hang.Rows(a).Cells(7).Value
                                    Dim gg2 As Integer = 0
                                    ' The processing batch is inserted only when the first product
                                    ' with a recipe appears, so no empty batch is stored if no row
                                    ' has recipe lines.
                                    If tamthoi.malohang = 0 Then
                                        tamthoi.Insert()
                                    End If
                                    For b = 0 To dt.Rows.Count - 1
                                        ' Each ingredient is drawn in recipe quantity times
                                        ' product quantity, and carries its own cost (giavon) from
                                        ' dich_vu.
                                        Dim ctlh = New chitietlohang(dt.Rows(b)(0), dt.Rows(b)(1) * soluong, 0, tamthoi.malohang, 0, dongia, 0, dt.Rows(b)(2), dt.Rows(b)(3), dongia, True, dt.Rows(b)(4))
                                        ctlh.Insert()
                                        If (setting.tudongtinhgiavongsp) Then
                                            ' gg2 is the ingredient cost of a single unit of
                                            ' product: the sum of recipe quantity times ingredient
                                            ' cost.
                                            gg2 += dt.Rows(b)(1) * dt.Rows(b)(4)
                                        End If
                                    Next
                                    If setting.tudongtinhgiavongsp Then

                                        ' Current stock of the product is summed as so_luong *
                                        ' heso over all its batch lines, returned together with
                                        ' its present cost.
                                        Dim tk2 = db.filltb("Select dich_vu.ma_dich_vu, sum(so_luong * heso) as [tonkho], dich_vu.giavon from (( chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang where dich_vu.ma_dich_vu = " & Cac_ham_dung_chung.strtoint(idsp) & " group by dich_vu.ma_dich_vu, dich_vu.giavon ")
                                        If tk2.Rows.Count > 0 Then
                                            ' The new cost is a weighted average of existing stock
                                            ' and the new output. For example, 10 in stock at 5000
                                            ' plus 2 made at 6000 gives (50000 + 12000) / 12 =
                                            ' 5166.67, which is stored as 5167. A zero total is
                                            ' skipped so the division never runs.
                                            If tk2.Rows(0)(1) + soluong <> 0 Then
                                                dichvu.Updategiavon(idsp, Convert.ToInt32((tk2.Rows(0)(1) * tk2.Rows(0)(2) + gg2 * soluong) / (tk2.Rows(0)(1) + soluong)))
                                                ' The recomputed cost is also written to column 11,
                                                ' because the final loop reads column 11 as the cost
                                                ' of the sales line.
                                                dgv_ban_hang.Rows(a).Cells(11).Value = Convert.ToInt32((tk2.Rows(0)(1) * tk2.Rows(0)(2) + gg2 * soluong) / (tk2.Rows(0)(1) + soluong))
                                            End If
                                        Else
                                            ' With no stock history, the product's cost is simply
                                            ' the ingredient cost of one unit.
                                            dichvu.Updategiavon(idsp, gg2)
                                            dgv_ban_hang.Rows(a).Cells(11).Value = gg2
                                        End If
                                    End If
                                    ' The finished product goes into the same processing batch as
                                    ' its ingredients, with quantity soluong and cost gg2.
                                    Dim ctlh2 = New chitietlohang(idsp, soluong, 0, tamthoi.malohang, 0, 0, dongia, ten, dvt, dongia, 1, gg2)
                                    ctlh2.Insert()
                                End If
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If

            ' Runs after the processing step so that any cost updated in column 11 is carried into
            ' the sales lines.
            For i = 0 To dgv_ban_hang.Rows.Count - 1
                If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                    Dim idsp = dgv_ban_hang.Rows(i).Cells(0).Value
                    Dim ten = dgv_ban_hang.Rows(i).Cells(1).Value
                    Dim soluong = dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value
                    Dim dvt = dgv_ban_hang.Rows(i).Cells(3).Value
                    Dim gia = dgv_ban_hang.Rows(i).Cells(4).Value
                    Dim dongia = dgv_ban_hang.Rows(i).Cells(7).Value
                    Dim gg_moi = dgv_ban_hang.Rows(i).Cells(11).Value
                    Dim ctlh = New chitietlohang(idsp, soluong, gia, q.malohang, 0, dongia, 0, ten, dvt, dongia, True, gg_moi)
                    ctlh.Insert()
                End If
            Next

        End If

    End Sub
    ''' <summary>
    ''' Returns True as soon as one row's current quantity (column 2) differs from the loaded
    ''' quantity (column 6). An empty grid or an unedited grid returns False.
    ''' </summary>
    Private Function luukq() As Boolean
        Dim c As Boolean = False
        If dgv_ban_hang.Rows.Count > 0 Then
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                    c = True
                    Exit For
                End If
            Next
        End If
        Return c
    End Function
    ''' <summary>
    ''' Clears the grid and refills it from the stored lines of the current rental
    ''' (thuephog.mathuephong). Column 6 gets the same quantity as column 2, so freshly loaded rows
    ''' count as already saved.
    ''' </summary>
    Private Sub loaddv()
        dgv_ban_hang.Rows.Clear()
        Dim dt As DataTable = chitietlohang.filldv(thuephog.mathuephong)
        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                ' Lines whose quantity is zero are not shown.
                If dt.Rows(i)(2).ToString = 0 Then Continue For
                dgv_ban_hang.Rows.Add(dt.Rows(i)(0).ToString, dt.Rows(i)(1).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(3).ToString, dt.Rows(i)(4).ToString, dt.Rows(i)(5).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(6).ToString, "", Cac_ham_dung_chung.strtodouble(dt.Rows(i)(8).ToString), dt.Rows(i)(10).ToString, dt.Rows(i)(7).ToString, dt.Rows(i)(11).ToString)
            Next

        End If
    End Sub
   
    ''' <summary>
    ''' While ghichuchange is False and the box has focus, it cuts the text down to the one
    ''' character just before the caret; for example, "ab" with the caret at 2 becomes "b". The flag
    ''' is set before the text changes, so the TextChanged raised by that change does nothing. This
    ''' handler never clears the flag.
    ''' </summary>
    Private Sub txtlydo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtlydo.TextChanged
        If Not ghichuchange And txtlydo.Focused Then
            ghichuchange = True
            If txtlydo.Text.Length > 0 Then
                txtlydo.Text = txtlydo.Text.Substring(Math.Max(txtlydo.SelectionStart - 1, 0), 1)
                txtlydo.SelectionLength = 0
                txtlydo.SelectionStart = txtlydo.Text.Length

            Else
                txtlydo.Text = ""
            End If

        End If
    End Sub
    Private Sub dgvkhach_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhach.CellDoubleClick
        ' Ignores headers, columns 0 and 1, and the grid's last row.
        If (e.RowIndex >= 0 And e.ColumnIndex > 1 And e.RowIndex < dgvkhach.Rows.Count - 1) Then
            Dim makhach As Integer = 0
            ' Uses the guest id in column 6 when it is positive. Otherwise it uses the clicked
            ' cell only if its text matches the integer round-trip, so "12" is accepted while
            ' "012" or "abc" leave makhach at 0.
            If dgvkhach.Rows(e.RowIndex).Cells(6).Value > 0 Then
                makhach = dgvkhach.Rows(e.RowIndex).Cells(6).Value
            Else
                Dim t = dgvkhach.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                Select Case t
                    Case Cac_ham_dung_chung.strtoint(t).ToString
                        makhach = t
                End Select

            End If
            If khach.kiemtra(makhach) Then
                Dim frm As New frmchitietkhach
                ' The dialog receives the text of column 1, not the makhach value that was
                ' checked.
                frm.makhach = dgvkhach.Rows(e.RowIndex).Cells(1).Value.ToString
                frm.ShowDialog()
                frm.Dispose()
            End If
        End If
    End Sub

    Private Sub SuperTabStrip1_SelectedTabChanged(sender As System.Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabStrip1.SelectedTabChanged

        ' Reloads the stock grid for the new tab, then shows the rental page only when the tab
        ' caption equals the translated "Cho thuê".
        If run Then
            cbloaikho_SelectedIndexChanged(sender, e)
            If SuperTabStrip1.SelectedTab.Text = Cac_ham_dung_chung.dich("Cho thuê") Then
                SuperTabControl1.SelectedTab = tabchothue

            Else
                SuperTabControl1.SelectedTab = tabdichvu
            End If
        End If

    End Sub

    ''' <summary>
    ''' If giatheokhach maps the room's type to another type for magiakhach 0, the price table opens
    ''' on that mapped type; otherwise it opens on the room's own type.
    ''' </summary>
    Private Sub btnsua_Click(sender As System.Object, e As System.EventArgs)
        Dim mLoaiphong = p.maloaiphong
        Dim dt As DataTable = db.filltb("select maloaiphong2 from giatheokhach where maloaiphong1 = " & mLoaiphong & " and magiakhach = 0 ")
        If dt.Rows.Count > 0 Then
            mLoaiphong = dt.Rows(0)(0)
        End If
        Dim frm As New frmBangGia
        frm.maloaiphong = mLoaiphong
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub txtdathanhtoan_DoubleClick(sender As Object, e As System.EventArgs) Handles txtdathanhtoan.DoubleClick
        ' Opens the detail form, pre-filtered on this rental's id, only when something has been
        ' paid.
        If txtdathanhtoan.Value <> 0 Then
            Dim frm As New frmchitiet
            frm.cbb_chon.SelectedIndex = 0
            frm.txtvalue.Text = thuephog.mathuephong
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    Private Sub dgvkhach_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhach.CellValueChanged
        ' Editing column 1 looks up the guest. A value that round-trips as an integer and passes
        ' khach.kiemtra fills columns 2 to 4 from that guest. Any other value clears those
        ' columns.
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            Dim t = dgvkhach.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
            Select Case t
                Case Cac_ham_dung_chung.strtoint(t).ToString
                    If khach.kiemtra(t) Then
                        Dim k As New khach(t)

                        dgvkhach.Rows(e.RowIndex).Cells(2).Value = k.cmnd
                        dgvkhach.Rows(e.RowIndex).Cells(3).Value = k.dienthoai
                        dgvkhach.Rows(e.RowIndex).Cells(4).Value = k.diachi

                        Exit Sub
                    End If
            End Select

            dgvkhach.Rows(e.RowIndex).Cells(2).Value = ""
            dgvkhach.Rows(e.RowIndex).Cells(3).Value = ""
            dgvkhach.Rows(e.RowIndex).Cells(4).Value = ""

        End If
        ' A change to any column except 5 sets column 7 to 1.
        If e.ColumnIndex <> 5 And e.RowIndex >= 0 Then
            dgvkhach.Rows(e.RowIndex).Cells(7).Value = 1
        End If
    End Sub

    Private Sub cbloaikho_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbloaikho.SelectedIndexChanged
        If Not run Then Exit Sub
        ' Columns are cleared before rebinding, so the button column added below does not pile up
        ' on each reload.
        Dim dt = chitietlohang.filltbkhoban(cbloaikho.SelectedValue, SuperTabStrip1.SelectedTab.Text, setting.lockho)
        Me.dgvkho.Columns.Clear()
        Me.dgvkho.DataSource = dt
        ' The button column is appended after the bound columns and is later addressed as index
        ' 12, which both sizing and the barcode search depend on.
        Dim btn As New Controls.DataGridViewButtonXColumn()
        If SuperTabStrip1.SelectedTab.Text = Cac_ham_dung_chung.dich("Cho thuê") Then
            btn.Text = Cac_ham_dung_chung.dich("Thuê")
            btn.HeaderText = Cac_ham_dung_chung.dich("Thuê")
        Else
            btn.Text = Cac_ham_dung_chung.dich("Thêm")
            btn.HeaderText = Cac_ham_dung_chung.dich("Thêm")
        End If
        btn.Image = My.Resources.add
        Me.dgvkho.Columns.Add(btn)
        Me.dgvkho.Columns(0).Visible = False
        ' Column 2 is shown only when phanquyen2(55) allows it.
        Me.dgvkho.Columns(2).Visible = Cac_ham_dung_chung.phanquyen2(55)
        Me.dgvkho.Columns(3).Visible = False
        Me.dgvkho.Columns(4).Visible = False
        Me.dgvkho.Columns(5).Visible = False
        Me.dgvkho.Columns(6).Visible = False
        Me.dgvkho.Columns(8).Visible = False
        Me.dgvkho.Columns(9).Visible = False
        Me.dgvkho.Columns(10).Visible = False
        Me.dgvkho.Columns(11).Visible = False
        Me.dgvkho.Columns(7).ReadOnly = True
        Me.dgvkho.Columns(1).ReadOnly = True
        Me.dgvkho.Columns(2).ReadOnly = True

        Me.dgvkho.Columns(7).DefaultCellStyle.Format = "#,###"

        ' Column 3 is shown only on the rental tab.
        If SuperTabStrip1.SelectedTab.Text = Cac_ham_dung_chung.dich("Cho thuê") Then
            Me.dgvkho.Columns(3).Visible = True
            Me.dgvkho.Columns(3).Width = 30
        End If

        set_readonlykho()
        Cac_ham_dung_chung.dich(Me.dgvkho)
        Me.dgvkho.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        Me.dgvkho.AutoResizeRows()

        Me.dgvkho.Columns(12).Width = 50
        ' Reapplies the current search text to the newly loaded rows.
        txttimkiem_TextChanged(sender, e)
    End Sub

    Private Sub btnthemhangmoi_Click(sender As System.Object, e As System.EventArgs) Handles btnthemhangmoi.Click
        Dim f As New frmTaoHangNhanh

        f.ShowDialog()


        ' The stock grid is reloaded only when the quick-create form reports OK. The form is
        ' disposed only after OK has been read.
        If f.OK Then cbloaikho_SelectedIndexChanged(sender, e)
        f.Dispose()
    End Sub

    Private Sub txttimkiem_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttimkiem.KeyPress
        ' Enter acts as a barcode scan only when the mavach feature is on.
        If e.KeyChar = Chr(13) And setting.chucnang(setting.type_chucnang.mavach) Then
            If txttimkiem.Text <> "" Then
                For i As Integer = 0 To dgvkho.Rows.Count - 1
                    If dgvkho.Rows(i).Visible Then
                        ' Matches the whole text of column 11 in the first visible row; hidden
                        ' rows are skipped.
                        If dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                            Dim btn = dgvkho.Rows(i).Cells(12)
                            dgvkho.CurrentCell = btn
                            ' Simulates pressing that row's button (column 12) through the same
                            ' handler a mouse click uses. The box is then cleared for the next
                            ' scan.
                            dgvkho_CellContentClick(btn, New System.Windows.Forms.DataGridViewCellEventArgs(12, i))
                            txttimkiem.Text = ""
                            Exit For
                        End If
                    End If
                Next
            End If

        End If
    End Sub
End Class
