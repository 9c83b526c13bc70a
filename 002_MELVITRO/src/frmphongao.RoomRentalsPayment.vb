' Drives the money side of the checkout screen for a rented room. Picking a room in cbbtenphong
' loads its rental, guests, services, debt, deposit and room charge. The other handlers keep the
' discount, VAT, total and foreign-currency payment in step as fields change. Room charges go from
' the date pickers and contract value through tp into txttienphong, and rental items are repriced
' up to frmMAIN.ngaygio. Handlers check the shared run flag so they can skip recalculation while
' another handler is writing values, and Option Compare Text makes the unit and tab-text
' comparisons ignore case.
Option Compare Text
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports System.Text.RegularExpressions
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Printing
Imports Google.Apis.Drive.v3
Imports Google.Apis.Services
Imports Google.Apis.Auth.OAuth2
Partial Public Class frmphongao
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Fills dgvchothue with the items rented under the current rental code. Returned items
    ''' (tinhtrang 1) keep their stored quantity, price and amount. Items still out are repriced
    ''' from their start time up to frmMAIN.ngaygio. Column 12 starts False on every row, and the
    ''' grid's edit handler sets it True.
    ''' </summary>
    Private Sub loadchothue()
        Dim tb As DataTable = db.filltb("select madichvu, tendichvu, soluong, dongia, donvi, thanhtien, batdau, ketthuc, tinhtrang, mathue, makho from thuedo where mathuephong = '" & txtmathuephong.Text.Replace("'", "''") & "'")
        If tb.Rows.Count > 0 Then
            For i As Integer = 0 To tb.Rows.Count - 1
                If tb.Rows(i).Item(8) = 1 Then

                    dgvchothue.Rows.Add(tb.Rows(i).Item(0), tb.Rows(i).Item(1), tb.Rows(i).Item(2), tb.Rows(i).Item(3), tb.Rows(i).Item(4), tb.Rows(i).Item(5), tb.Rows(i).Item(6), tb.Rows(i).Item(7), "Đã trả", "Đã trả", tb.Rows(i).Item(8), tb.Rows(i).Item(9), False, tb.Rows(i).Item(10))
                Else
                    Dim dateline As Date = tb.Rows(i).Item(6)
                    ' Charge for the whole period from the start time to now, as computed by
                    ' giachothue. It becomes the amount column whichever split is chosen below.
                    Dim tiencho As Integer = Cac_ham_dung_chung.giachothue(tb.Rows(i).Item(0), dateline, frmMAIN.ngaygio)
                    Dim giadv As Object = db.filltb("select chothue from dich_vu where ma_dich_vu = " & tb.Rows(i).Item(0)).Rows(0).Item(0)
                    ' The service's rental price string is split on semicolons. Fields 0, 5 and 6
                    ' are read, so the string needs at least seven fields. Field 6 is the unit
                    ' written to column 4.
                    Dim thongso() As String = Regex.Split(giadv, ";")
                    ' soluong goes to the price column (3) and dongia to the quantity column (2). With
                    ' no matching rule the quantity stays 1 and the price is the whole charge.
                    Dim soluong As Integer = tiencho
                    Dim dongia As Double = 1
                    ' Per-time or hourly items with a price per time in field 0 show that price
                    ' and the charge divided by it, rounded to 2 places. For example, a charge of
                    ' 90,000 at 30,000 a time gives a quantity of 3.
                    If (thongso(6) = "Lần" Or thongso(6) = "Giờ") And thongso(0) <> 0 Then
                        soluong = thongso(0)

                        dongia = Math.Round(tiencho / soluong, 2)
                    End If
                    ' Per-day items with a day price in field 5 get the same split, but unrounded.
                    ' For example, a charge of 150,000 at 50,000 a day gives 3.
                    If thongso(6) = "Ngày" And thongso(5) <> 0 Then
                        soluong = thongso(5)
                        dongia = tiencho / soluong
                    End If

                    ' Hourly items with no price in field 0 show the hours elapsed since the start
                    ' as the quantity, and a price of 0.
                    If thongso(6) = "Giờ" And thongso(0) = 0 Then
                        soluong = 0
                        Dim span As TimeSpan = frmMAIN.ngaygio - dateline
                        dongia = Math.Round(span.TotalHours, 2)
                    End If
                    ' Unlike returned rows, column 4 takes the unit from the price string rather
                    ' than the stored one, and column 7 holds the current time as the end.
                    dgvchothue.Rows.Add(tb.Rows(i).Item(0), tb.Rows(i).Item(1), dongia, soluong, thongso(6), tiencho, tb.Rows(i).Item(6), frmMAIN.ngaygio, "Trả đồ", "Đang thuê", tb.Rows(i).Item(8), tb.Rows(i).Item(9), False, tb.Rows(i).Item(10))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Editing quantity, price or the start column recomputes the current row's amount as column 2
    ''' times column 3, for example 3 × 30,000 = 90,000. It then flags the row as changed in column
    ''' 12 and refreshes the form totals through tong_tien.
    ''' </summary>
    Private Sub dgvchothue_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvchothue.CellValueChanged
        If (e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 6) And e.RowIndex >= 0 Then
            dgvchothue.CurrentRow.Cells(5).Value = dgvchothue.CurrentRow.Cells(2).Value * dgvchothue.CurrentRow.Cells(3).Value
            dgvchothue.CurrentRow.Cells(12).Value = True
            Me.tong_tien()
        End If
    End Sub
    ''' <summary>
    ''' Shared by the three VAT checkboxes, and does nothing unless setting.layvat is on. With VAT
    ''' on the total, VAT is 10% of room, services, transfer and surcharge less the discount.
    ''' Otherwise it is 10% of the room charge and/or the services, as checked.
    ''' </summary>
    Private Sub ckbvattienphong_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbvattienphong.CheckedChanged
        If setting.layvat Then
            If ckbvattongtien.Checked Then
                txtvat.Value = (txttienphong.Value + txtdichvu.Value + txtchuyenphong.Value + txtphuthu.Value - txtgiamtru.Value) * 0.1
            Else
                ' Held as an Integer, so the VAT is rounded to a whole amount. For example, room
                ' 500,000 and services 100,000 with only room VAT checked give 50,000, and a total
                ' of 650,000 when the other parts are zero.
                Dim vat As Integer = 0
                If ckbvattienphong.Checked Then
                    vat = txttienphong.Value * 0.1
                End If
                If ckbvatdichvu.Checked Then
                    vat = vat + txtdichvu.Value * 0.1
                End If
                ' Changing txtvat fires txtvat_ValueChanged, which writes the same total that the
                ' next assignment writes.
                txtvat.Value = vat
            End If
            txttongtien.Value = txttienphong.Value + txtdichvu.Value + txtchuyenphong.Value + txtphuthu.Value + txtvat.Value - txtgiamtru.Value
        End If
    End Sub

    ''' <summary>
    ''' Typing a guest code in column 1 fills ID, phone and address from the khach record when
    ''' khach.kiemtra accepts the code. Otherwise those three cells are blanked.
    ''' </summary>
    Private Sub dgvkhach_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhach.CellValueChanged
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            Dim val As Integer = Cac_ham_dung_chung.strtoint(dgvkhach.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString)
            If khach.kiemtra(val) Then
                Dim display As New khach(val)
                dgvkhach.Rows(e.RowIndex).Cells(2).Value = display.cmnd
                dgvkhach.Rows(e.RowIndex).Cells(3).Value = display.dienthoai
                dgvkhach.Rows(e.RowIndex).Cells(4).Value = display.diachi
            Else
                dgvkhach.Rows(e.RowIndex).Cells(2).Value = ""
                dgvkhach.Rows(e.RowIndex).Cells(3).Value = ""
                dgvkhach.Rows(e.RowIndex).Cells(4).Value = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Converts the amount still due into the chosen currency. run is cleared while the fields are
    ''' written, so handlers that check it skip their recalculation, and it is restored at the end.
    ''' </summary>
    Private Sub cbbngoaite_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbngoaite.SelectedIndexChanged
        If run Then
            run = False
            ' In debt mode the outstanding debt in txtcongno is added to the amount due.
            If ckbcongno.Checked Then
                tygia = cbbngoaite.SelectedValue
                txtkhachno.Value = 0
                txtthanhtoan.Value = (txttongtien.Value - txtdattruoc.Value + txtcongno.Value) / tygia
                ' If the converted amount times the rate falls short of what is due, 1 is added.
                ' For instance, if the field keeps whole units, 1,000,000 at a rate of 23,000
                ' would store 43. Then 43 × 23,000 = 989,000 is short, so 44 is used.
                If tygia * txtthanhtoan.Value + txtkhachno.Value < txttongtien.Value - txtdattruoc.Value + txtcongno.Value Then
                    txtthanhtoan.Value += 1
                End If
            Else
                tygia = cbbngoaite.SelectedValue
                txtkhachno.Value = 0
                txtthanhtoan.Value = (txttongtien.Value - txtdattruoc.Value) / tygia
                If tygia * txtthanhtoan.Value + txtkhachno.Value < txttongtien.Value - txtdattruoc.Value Then
                    txtthanhtoan.Value += 1
                End If
            End If
            run = True
        End If
    End Sub

    ''' <summary>
    ''' A right click opens the context menu at the pointer, and any other button hides it. Errors
    ''' while showing the menu are ignored.
    ''' </summary>
    Private Sub dgv_ban_hang_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv_ban_hang.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Try
                Dim info As DataGridView.HitTestInfo = dgv_ban_hang.HitTest(e.X, e.Y)
                ContextMenuStrip1.Show(dgv_ban_hang, New System.Drawing.Point(e.X, e.Y))
            Catch ex As Exception
            End Try
        Else
            ContextMenuStrip1.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Opens frmchitiet as a modal dialog, preset with selector index 0 and this rental code, and
    ''' disposes it once closed.
    ''' </summary>
    Private Sub Menuxemchitiet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menuxemchitiet.Click
        Dim hienthichitiet As New frmchitiet

        hienthichitiet.cbb_chon.SelectedIndex = 0
        hienthichitiet.txtvalue.Text = txtmathuephong.Text
        hienthichitiet.cbbthuephong2.SelectedIndex = 1
        hienthichitiet.ShowDialog()
        hienthichitiet.Dispose()
    End Sub

    ''' <summary>
    ''' With setting.giamtruchitiet, the percent is copied into the room and service percent fields
    ''' and applied to room plus services. Otherwise it applies to the room charge only, e.g. 10% of
    ''' 400,000 gives 40,000. Copying fires those fields' handlers, and the last assignment here
    ''' sets the final discount.
    ''' </summary>
    Private Sub txtgiamtruphantram_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgiamtruphantram.ValueChanged
        If run Then
            If setting.giamtruchitiet Then
                txtgiamtrudichvu.Value = txtgiamtruphantram.Value
                txtgiamtrutienphong.Value = txtgiamtruphantram.Value
                txtgiamtru.Value = (txttienphong.Value + txtdichvu.Value) * txtgiamtruphantram.Value / 100
            Else
                txtgiamtru.Value = txttienphong.Value * txtgiamtruphantram.Value / 100
            End If
        End If
    End Sub

    ''' <summary>
    ''' Discount from separate percentages, the same formula the service-percent handler uses. For
    ''' example, room 400,000 at 10% plus services 100,000 at 5% gives 45,000.
    ''' </summary>
    Private Sub txtgiamtrutienphong_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgiamtrutienphong.ValueChanged
        If run Then
            txtgiamtru.Value = txttienphong.Value * txtgiamtrutienphong.Value / 100 + txtdichvu.Value * txtgiamtrudichvu.Value / 100
        End If
    End Sub

    Private Sub txtgiamtrudichvu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgiamtrudichvu.ValueChanged
        If run Then
            txtgiamtru.Value = txttienphong.Value * txtgiamtrutienphong.Value / 100 + txtdichvu.Value * txtgiamtrudichvu.Value / 100
        End If
    End Sub

    ''' <summary>
    ''' Reloads the stock grid for the chosen warehouse type, the selected tab's text and
    ''' setting.lockho. Columns are cleared first so the button column from an earlier load is not
    ''' kept, and the data source then regenerates them.
    ''' </summary>
    Private Sub cbloaikho_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbloaikho.SelectedIndexChanged
        If Not run Then Return
        Dim tb As DataTable
        tb = chitietlohang.filltbkhoban(cbloaikho.SelectedValue, SuperTabStrip1.SelectedTab.Text, setting.lockho)

        dgvkho.Columns.Clear()
        dgvkho.DataSource = tb


        Dim buttonColumn As New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn

        ' Tab text is compared with the translated label, so the check holds in any UI language.
        ' On the rental tab the button is labelled for renting.
        If SuperTabStrip1.SelectedTab.Text = Cac_ham_dung_chung.dich("Cho thuê") Then
            buttonColumn.Text = Cac_ham_dung_chung.dich("Thuê")
            buttonColumn.HeaderText = Cac_ham_dung_chung.dich("Thuê")

        Else
            buttonColumn.Text = Cac_ham_dung_chung.dich("Thêm")
            buttonColumn.HeaderText = Cac_ham_dung_chung.dich("Thêm")
        End If
        buttonColumn.Image = My.Resources.add

        ' The button column is added after the data columns, and the width setting below addresses
        ' it as column 12. The index-based hide and read-only settings depend on the column order
        ' of the table from filltbkhoban.
        dgvkho.Columns.Add(buttonColumn)
        dgvkho.Columns(0).Visible = False

        ' Column 2 is visible exactly when phanquyen2(55) returns true.
        dgvkho.Columns(2).Visible = Cac_ham_dung_chung.phanquyen2(55)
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
        If SuperTabStrip1.SelectedTab.Text = Cac_ham_dung_chung.dich("Cho thuê") Then
            dgvkho.Columns(3).Visible = True
            dgvkho.Columns(3).Width = 30
        End If
        Me.set_readonlykho()
        Cac_ham_dung_chung.dich(dgvkho)
        dgvkho.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgvkho.AutoResizeRows()
        dgvkho.Columns(12).Width = 50
        ' Reapplies the current search text to the freshly loaded grid.
        txttimkiem_TextChanged(sender, e)
    End Sub

    Private Sub XuấtExcelToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XuấtExcelToolStripMenuItem.Click
        ' Lists the goods recorded for this stay: batch lines whose batch name equals the rental
        ' code and whose tllohang is 2. They are written to khachdasudung.xls under a title with
        ' the room name, the current time and the business details from setting.
        Dim tb As DataTable = db.filltb("select date as [Thời gian], ma_dich_vu as [Mã hàng hóa], ten_dich_vu as [Tên hàng hóa], so_luong as [Số lượng], don_vi as [Đơn vị], don_gia as [Đơn giá], thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng]  from chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where lo_hang.ten_lo_hang = '" & txtmathuephong.Text.Replace("'", "''") & "' and tllohang = 2 ")
        exportxls.export("khachdasudung.xls", tb, {"Danh sách hàng hóa " & phong.tenphong & " đã sử dụng", "Thời điểm " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 6, 7}, True, True, "")

    End Sub

    ''' <summary>
    ''' In debt mode the payment field is locked, and the total handler then recomputes the amounts.
    ''' Ignored while run is false.
    ''' </summary>
    Private Sub ckbcongno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbcongno.CheckedChanged
        If run Then
            If ckbcongno.Checked Then
                txtthanhtoan.Enabled = False
            Else
                txtthanhtoan.Enabled = True
            End If
            txttongtien_ValueChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a nonzero debt opens the detail dialog preset to selector index 2 for this
    ''' rental. The blue text and hand cursor set during room loading mark the field as clickable.
    ''' </summary>
    Private Sub txtcongno_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcongno.DoubleClick
        If txtcongno.Value <> 0 Then
            Dim hienthichitiet As New frmchitiet

            hienthichitiet.cbb_chon.SelectedIndex = 2
            hienthichitiet.txtvalue.Text = txtmathuephong.Text
            hienthichitiet.ShowDialog()
            hienthichitiet.Dispose()
        End If
    End Sub

    Private Sub ckbvatdichvu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbvatdichvu.CheckedChanged
        ckbvattienphong_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Recomputes the total whenever VAT changes, including manual edits, and does not check run.
    ''' </summary>
    Private Sub txtvat_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvat.ValueChanged
        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txtvat.Value + txttienphong.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub ckbvattongtien_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbvattongtien.CheckedChanged
        ckbvattienphong_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Changing either date, or the contract value, reprices the room through dtp1_ValueChanged.
    ''' </summary>
    Private Sub dtp2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp2.ValueChanged
        dtp1_ValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Loads everything for the selected room. Skipped when nothing is selected or run is false.
    ''' </summary>
    Private Sub cbbtenphong_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbtenphong.SelectedValueChanged
        If (cbbtenphong.SelectedIndex = -1) Or (Not run) Then Return
        phong = New phong(cbbtenphong.SelectedValue)
        lp = New loaiphong(phong.maloaiphong)
        ' A default rental for this room, stamped with the current time, so later steps have an
        ' object to read when the room has no active rental.
        thuephog = New thuephong("PA000199", "", "", 0, 0, phong.maphong, 3, 0, 0, 0, 0, 0, frmMAIN.ngaygio, frmMAIN.ngaygio, 0, 0, "", 0, 0, "", 0, 0, 0, 0, frmMAIN.ngaygio, 0, 0, "")
        txtgiatrihd.Value = Cac_ham_dung_chung.returngiangay(lp.chuoigia)
        ' lp must be set before this line. Moving dtp1 fires dtp1_ValueChanged, which prices one
        ' day from lp's price string and the contract value.
        dtp1.Value = frmMAIN.ngaygio - New TimeSpan(1, 0, 0, 0)
        ' The previous room's rentals, goods and guests go, whether or not this room is occupied.
        dgvchothue.Rows.Clear()
        dgv_ban_hang.Rows.Clear()
        dgvkhach.Rows.Clear()
        ' For status 1 or 4, the room's active rental replaces the default. Mode 7 with its own
        ' price string overrides the contract value, then services and guests are loaded.
        If phong.trangthai = 1 Or phong.trangthai = 4 Then
            thuephog = New thuephong(phong.mathuephong)
            If thuephog.hinhthuc = 7 And thuephog.chuoigia <> "" Then
                txtgiatrihd.Value = Cac_ham_dung_chung.returngiangay(thuephog.chuoigia)
            End If
            txtmathuephong.Text = phong.mathuephong
            loaddv()
            Dim khach As DataTable = db.filltb("SELECT makhach,cmnd_passport,dienthoai,diachi from khach left join nhom_khach on khach.makhach = nhom_khach.makh  where ma_thue_phong = '" & thuephog.mathuephong.Replace("'", "''") & "'")
            If khach.Rows.Count > 0 Then
                For i As Integer = 0 To khach.Rows.Count - 1
                    Dim ch As Boolean = False
                    ' The guest whose code matches the rental's makhach is ticked in column 5, and
                    ' the raw code also goes to column 6.
                    If Cac_ham_dung_chung.strtoint(khach.Rows(i).Item(0).ToString) = thuephog.makhach Then
                        ch = True
                    End If
                    dgvkhach.Rows.Add("", khach.Rows(i).Item(0).ToString, khach.Rows(i).Item(1).ToString, khach.Rows(i).Item(2).ToString, khach.Rows(i).Item(3).ToString, ch, khach.Rows(i).Item(0))
                Next
            End If
            khach.Dispose()
            ' Lets the grids repaint before the rest of the loading.
            Application.DoEvents()
        End If
        Me.tong_tien()
        ' Debt is the sum of cong_no over rentals whose mathuephong2 points at this rental.
        txtcongno.Value = Cac_ham_dung_chung.strtoint(db.filltb("select sum(cong_no) from thue_phong where cong_no <> 0 and mathuephong2 = '" & thuephog.mathuephong.Replace("'", "''") & "'").Rows(0).Item(0).ToString)

        ' When this changes ckbcongno, its handler also fires; while run is true it locks payment
        ' and recomputes through txttongtien_ValueChanged.
        If txtcongno.Value <> 0 Then
            ckbcongno.Checked = True
            txtthanhtoan.Enabled = False
            txtcongno.Cursor = Cursors.Hand
            txtcongno.ForeColor = Color.Blue
            grpcongno.Visible = True

        Else
            ckbcongno.Checked = False
            grpcongno.Visible = False
            txtthanhtoan.Enabled = True

        End If
        Dim chuoigiatinh As String = Cac_ham_dung_chung.chuoigia(lp, thuephog.nhanphong, frmMAIN.ngaygio, thuephog.songuoi)

        txtloaiphong.Text = lp.tenloaiphong
        txtmathuephong.Text = phong.mathuephong

        ' Each assignment that changes a picker fires dtp1_ValueChanged, which prices check-in to
        ' now at the contract value. The branch below may replace that charge.
        dtp1.Value = thuephog.nhanphong
        dtp2.Value = frmMAIN.ngaygio
        txttaisankh.Text = thuephog.taisan
        txtdichvu.Value = lohang.gettiendichvu(thuephog.mathuephong)
        txtdattruoc.Value = hoadontraphong.gettiendattruoc(thuephog.mathuephong)
        If txtdattruoc.Value <> 0 Then
            grpdattruoc.Visible = True
            txtdattruoc.Cursor = Cursors.Hand
            txtdattruoc.ForeColor = Color.Blue
        Else
            grpdattruoc.Visible = False
        End If
        txtchuyenphong.Value = thuephog.chuyenphong
        If txtchuyenphong.Value = 0 Then
            grpchuyenphong.Visible = False
        Else
            grpchuyenphong.Visible = True
        End If
        txtphuthu.Value = thuephog.phuthu
        txtgiamtru.Value = thuephog.giamtru
        txtghichu.Text = thuephog.ghichu
        ' Room types whose theloai ends in 0 are priced from the computed price string. Mode 7
        ' uses the stored contract value, or its own price string's nghingay times
        ' setting.nhantien. Other modes switch to tp.auto() when the stored mode is 0 or not
        ' offered by the price, then charge tp.tinhtien for that mode.
        If lp.theloai Mod 10 = 0 Then
            tp.set(chuoigiatinh, thuephog.nhanphong, frmMAIN.ngaygio, setting.thoigiantrongio, setting.thoigiantre)
            Dim str As String = "where hinhthuc <> 0 and hinhthuc <> 6 "
            For w As Integer = 1 To 5
                If tp.theloai(w) = False Then
                    str = str & " and hinhthuc <> " & w
                End If
            Next
            If thuephog.hinhthuc = 7 Then
                str = str & " and hinhthuc = 7 "
            Else
                str = str & " and hinhthuc <> 7 "
            End If

            If thuephog.hinhthuc = 7 Then
                If thuephog.chuoigia = "" Then
                    txttienphong.Value = thuephog.giatrihopdong

                Else
                    tp.set(thuephog.chuoigia, thuephog.nhanphong, frmMAIN.ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                    txttienphong.Value = tp.nghingay * setting.nhantien
                End If
            Else
                If tp.theloai(thuephog.hinhthuc) = False Or thuephog.hinhthuc = 0 Then
                    thuephog.hinhthuc = tp.auto()
                End If

                txttienphong.Value = tp.tinhtien(thuephog.hinhthuc) * setting.nhantien

            End If
        End If

        ' Final refresh of the handlers that depend on the room charge and the total.
        txttienphong_ValueChanged(sender, e)
        txttongtien_ValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Copies both picker values into thuephog as check-in and check-out. It prices that span with
    ''' the room type's price string carrying the contract value and the grace times from setting,
    ''' then scales by setting.nhantien. Any exception, such as thuephog or lp still being Nothing,
    ''' is swallowed and leaves the charge unchanged.
    ''' </summary>
    Private Sub dtp1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp1.ValueChanged
        Try
            thuephog.nhanphong = dtp1.Value
            thuephog.traphong = dtp2.Value
            tp.set(Cac_ham_dung_chung.returnchuoigia(lp.chuoigia, txtgiatrihd.Value), thuephog.nhanphong, thuephog.traphong, setting.thoigiantrongio, setting.thoigiantre)
            txttienphong.Value = tp.nghingay * setting.nhantien
            If Not run Or cbbtenphong.SelectedIndex = -1 Then Return
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtgiatrihd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgiatrihd.ValueChanged
        dtp1_ValueChanged(sender, e)
    End Sub

End Class
