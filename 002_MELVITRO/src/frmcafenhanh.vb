' Runs a quick-sale screen for cafe tables. The user picks a table and a warehouse, taps product
' tiles to build order lines in the grid, and then saves, prints a provisional bill or settles the
' table. Load builds the tabs and tiles, and item_click and the grid events keep quantities, line
' totals and the payable amount in step. The three buttons share one save path: it opens or
' updates the table's rental (thuephong), and then luukho writes the stock movements. Grid column
' 6 holds the quantity already stored, so luukq and luukho work only on the difference. Option
' Compare Text makes the = string comparisons here case-insensitive.
Option Compare Text
Imports DevComponents.DotNetBar.Metro
Public Class frmcafenhanh
    ''' <summary>
    ''' Gross sum of every line total (grid column 5), recomputed by tong_tien and passed to the
    ''' bills as the service amount.
    ''' </summary>
    Dim dichvu = 0
    ''' <summary>
    ''' Stays False until Load finishes, so the table combo's SelectedIndexChanged does nothing
    ''' while its data source and value are being assigned; Load then calls the handler once itself.
    ''' </summary>
    Dim run = False
    ''' <summary>
    ''' Current table, set by the caller and rebuilt from the combo's selected value on each
    ''' selection change and each save.
    ''' </summary>
    Public p As phong
    ''' <summary>
    ''' Rental record of the selected table; luukho reads it, so one of the save paths must set it
    ''' before luukho runs.
    ''' </summary>
    Dim thuephog As thuephong
    Dim hoadon As hoadontraphong
    ''' <summary>
    ''' Room type supplied by the caller; Load lists only tables whose type has the same theloai,
    ''' and the print calls pass it on.
    ''' </summary>
    Public lp As loaiphong
    ''' <summary>
    ''' Customer code for the order; 0 stands for the walk-in customer and is restored whenever
    ''' another table is chosen.
    ''' </summary>
    Dim makhach = 0
    Dim songuoi = 1
    Private Sub frmcafenhanh_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbchonban.DataSource = db.filltb("select ma_phong, ten_phong from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where theloai = " & lp.theloai)

        cbbchonban.DisplayMember = "ten_phong"
        cbbchonban.ValueMember = "ma_phong"
        ' Preselects the caller's table; because run is still False, this does not load its lines
        ' yet.
        cbbchonban.SelectedValue = p.maphong
        cbloaikho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho
        ' With a single sales warehouse there is nothing to choose, so it is selected and the
        ' combo is hidden.
        If cbloaikho.Items.Count = 1 Then
            cbloaikho.SelectedIndex = 0
            cbloaikho.Visible = False
        End If

        ' One tab per distinct category of sellable services, skipping the translated "all" value.
        Dim dv = db.filltb("select chung_loai from dich_vu where banhang = true group by chung_loai")
        If dv.Rows.Count > 0 Then
            For i = 0 To dv.Rows.Count - 1

                If (dv.Rows(i)(0).ToString <> dich("Tất cả")) Then
                    Dim k As New DevComponents.DotNetBar.SuperTabItem
                    k.Text = dv.Rows(i)(0).ToString
                    SuperTabStrip1.Tabs.Add(k)
                End If

            Next
        End If
        ' Tiles are built only here, from the selected warehouse's stock for the tab selected at
        ' this moment; later tab changes and searches only show or hide them.
        Dim dt = chitietlohang.filltbkhoban(cbloaikho.SelectedValue, SuperTabStrip1.SelectedTab.Text, setting.lockho)
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                Dim tendv = dt.Rows(i)(0)
                Dim tenvt = dt.Rows(i)(1)
                Dim donvi = dt.Rows(i)(2)
                Dim dongia = dt.Rows(i)(3)
                Dim giavon = dt.Rows(i)(4)
                Dim chugiaivon = dt.Rows(i)(6)
                Dim tonkho = dt.Rows(i)(7)
                Dim sp = dt.Rows(i)(8)
                Dim thanhtien = dt.Rows(i)(9)
                Dim ma_dich_vu = dt.Rows(i)(10)
                Dim makho = dt.Rows(i)(11)
                Dim metroTileItem1 As New MetroTileItem
                metroTileItem1.CheckBehavior = eMetroTileCheckBehavior.RadioButton
                metroTileItem1.SymbolColor = System.Drawing.Color.Empty
                metroTileItem1.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
                metroTileItem1.TitleTextFont = New System.Drawing.Font("MS Reference Sans Serif", 10.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                metroTileItem1.TileColor = eMetroTileColor.Default
                metroTileItem1.CanCustomize = False

                ' Name holds field 0, which item_click requires to be a positive number before it
                ' accepts a tap.
                metroTileItem1.Name = tendv
                ' Tag holds field 10, the category text that the tab and search filters compare
                ' with the tab caption.
                metroTileItem1.Tag = ma_dich_vu
                ' item_click splits this string on ';' by position, so the order matters: the
                ' empty sixth field shifts the rest, giving field 2 the stock checked against
                ' zero, field 4 the price-edit flag, field 7 the unit price, field 9 the cost for
                ' grid column 11 and field 10 the category. A ';' inside any value would shift
                ' every later field.
                metroTileItem1.Description = tendv & ";" & tenvt & ";" & donvi & ";" & dongia & ";" & giavon & ";;" & chugiaivon & ";" & tonkho & ";" & sp & ";" & thanhtien & ";" & ma_dich_vu & ";" & makho

                ' Uses a picture named after field 0 under img\dv, falls back to the shared logo,
                ' and leaves the tile without an image if neither file exists.
                If (IO.File.Exists(Application.StartupPath & "\img\" & "dv\" & tendv & ".jpg")) Then
                    metroTileItem1.Image = ResizeImage("dv\" & tendv & ".jpg", New System.Drawing.Size(130, 130))
                Else
                    If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\inthuong_files\logo.jpg") = True Then
                        metroTileItem1.Image = ResizeImage("\..\inthuong_files\logo.jpg", New System.Drawing.Size(130, 130))
                    End If
                End If
                metroTileItem1.TitleTextAlignment = ContentAlignment.BottomCenter
                metroTileItem1.TileColor = eMetroTileColor.DarkGreen
                ' Caption shows field 1 followed by field 7, the value item_click uses as the unit
                ' price, formatted by Doc_so.themdau.
                metroTileItem1.Text = tenvt & " - " & Doc_so.themdau(tonkho)
                metroTileItem1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
                metroTileItem1.ImageTextAlignment = ContentAlignment.TopCenter
                metroTileItem1.TileStyle.BackColor = System.Drawing.Color.Blue
                metroTileItem1.TileStyle.BackColor2 = System.Drawing.Color.Blue
                AddHandler metroTileItem1.Click, AddressOf item_click
                metroTileItem1.TileSize = New System.Drawing.Size(130, 150)
                MetroTilePanel1.Items.Add(metroTileItem1)
            Next

        End If
        ' Enables the selection handler and then calls it directly, so the preselected table's
        ' open order is loaded.
        run = True
        cbbchonban_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Grid columns used throughout: 0 code, 1 name, 2 quantity, 3 unit, 4 unit price, 5 line
    ''' total, 6 quantity already saved, 7 warehouse, 8 decrease button, 9 stock, 10 product flag,
    ''' 11 cost, 12 time, 13 category. A tap adds a line with quantity 1 or adds 1 to the matching
    ''' line; price-editable items go through frmdoigia instead.
    ''' </summary>
    Private Sub item_click(sender As Object, e As EventArgs)
        Dim ba As MetroTileItem = CType(sender, MetroTileItem)
        If strtoint(ba.Name) > 0 Then

            Dim th = ba.Description
            Dim ob() As String = System.Text.RegularExpressions.Regex.Split(th, ";")
            Dim ma_dich_vu As Integer = Integer.Parse(ob(0))
            Dim tenhang As String = ob(1).ToString
            Dim quicach = strtoint(ob(2))
            Dim donvi As String = ob(3).ToString
            Dim giaban As String = ob(4).ToString
            Dim giavon As String = ob(6).ToString
            Dim tonkho As Integer = Integer.Parse(ob(7))
            Dim sanpham As String = ob(8).ToString
            Dim thanhtien As Integer = Integer.Parse(ob(9))
            Dim chungloai As String = ob(10).ToString
            Dim makho As String = ob(11).ToString

            ' Unless selling below zero is allowed, a tile whose stock field is zero or less is
            ' refused before anything is added.
            If Not setting.chophepbanam Then
                If strtodouble(quicach) <= 0 Then
                    thongbao("Mặt hàng đã hết trong kho")
                    Exit Sub
                End If
            End If
            ' Items flagged "1" or "True" open a dialog for name, price and quantity, but only for
            ' users holding permission 53; everyone else takes the plain path below.
            If (giaban = "1" Or giaban = "True") And phanquyen2(53) Then
                Dim dg As New frmdoigia
                dg.txttenmathang.Text = tenhang
                dg.txtgia.Value = tonkho
                dg.ShowDialog()
                If (dg.ok) Then
                    tonkho = dg.txtgia.Value
                    tenhang = dg.txttenmathang.Text
                    ' Matching uses the edited name and price, so the same item sold at a changed
                    ' price gets its own line.
                    Dim index = dgv_find_str(ma_dich_vu, tenhang, tonkho, cbloaikho.SelectedValue)
                    If (index = -1) Then

                        dgv_ban_hang.Rows.Add(ma_dich_vu, dg.txttenmathang.Text, 0, donvi, tonkho, tonkho * dg.txtsoluong.Value, 0, cbloaikho.SelectedValue, "", quicach, sanpham, thanhtien, frmMAIN.ngaygio, chungloai)


                        dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(2).Selected = True
                        ' CurrentCell is moved to the new row before its quantity is set, because
                        ' CellValueChanged recomputes the total on CurrentRow; for example, price
                        ' 20000 and quantity 3 gives a line total of 60000.
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(2)
                        dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(2).Value = dg.txtsoluong.Value
                    Else
                        dgv_ban_hang.Rows(index).Visible = True
                        dgv_ban_hang.Rows(index).Selected = True
                        dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(index).Cells(2)
                        ' Stock and product flag are refreshed from the tile, since a line loaded
                        ' from an earlier save carries the values stored then.
                        dgv_ban_hang.Rows(index).Cells(9).Value = quicach
                        dgv_ban_hang.Rows(index).Cells(10).Value = sanpham
                        ' Raising the quantity fires CellValueChanged, which applies the stock cap
                        ' and recomputes the line total.
                        dgv_ban_hang.Rows(index).Cells(2).Value = dgv_ban_hang.Rows(index).Cells(2).Value + dg.txtsoluong.Value

                    End If
                End If
                ' The dialog is disposed whether or not it was confirmed; a cancel adds nothing.
                dg.Dispose()
            Else

                ' Lines match on code, name, unit price and the current warehouse, so a product at
                ' 20000 and at 25000 stays on two lines.
                Dim index = dgv_find_str(ma_dich_vu, tenhang, tonkho.ToString, cbloaikho.SelectedValue)
                If (index = -1) Then

                    ' New line: quantity 1, line total equal to the unit price, and saved quantity
                    ' 0, so luukq sees it as a change.
                    dgv_ban_hang.Rows.Add(ma_dich_vu, tenhang, 1, donvi, tonkho, tonkho, 0, cbloaikho.SelectedValue, "", quicach, sanpham, thanhtien, frmMAIN.ngaygio, chungloai)
                    dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(2).Selected = True
                    dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(dgv_ban_hang.Rows.Count - 1).Cells(2)
                Else
                    dgv_ban_hang.Rows(index).Visible = True
                    dgv_ban_hang.Rows(index).Selected = True
                    dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(index).Cells(2)
                    dgv_ban_hang.Rows(index).Cells(9).Value = quicach
                    dgv_ban_hang.Rows(index).Cells(10).Value = sanpham
                    dgv_ban_hang.Rows(index).Cells(2).Value = dgv_ban_hang.Rows(index).Cells(2).Value + 1

                End If
            End If

            tong_tien()
        End If

    End Sub
    ''' <summary>
    ''' Compares the string forms of the cells and keeps scanning, so it returns the last matching
    ''' row, or -1 when none match.
    ''' </summary>
    Private Function dgv_find_str(ByVal ma_dich_vu As String, ByVal tendichvu As String, ByVal don_gia As String, ByVal makho As String) As Integer
        Dim index As Integer = -1
        For i = 0 To dgv_ban_hang.Rows.Count - 1

            If dgv_ban_hang.Rows(i).Cells(0).Value.ToString.Equals(ma_dich_vu) And dgv_ban_hang.Rows(i).Cells(1).Value.ToString.Equals(tendichvu) And dgv_ban_hang.Rows(i).Cells(4).Value.ToString.Equals(don_gia) And dgv_ban_hang.Rows(i).Cells(7).Value.ToString.Equals(makho) Then
                index = i
            End If

        Next
        Return index
    End Function

    Private Sub dgv_ban_hang_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_ban_hang.CellContentClick
        ' Column 8 is the minus button; it only acts while the quantity is above zero.
        If (e.ColumnIndex = 8 And e.RowIndex >= 0) AndAlso dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value > 0 Then
            dgv_ban_hang.CurrentRow.Cells(2).Value = dgv_ban_hang.CurrentRow.Cells(2).Value - 1
            ' A row is removed only when nothing of it was saved and its quantity reaches 0; saved
            ' lines stay at 0, so the reduction is posted on the next save.
            If dgv_ban_hang.CurrentRow.Cells(6).Value = 0 And dgv_ban_hang.CurrentRow.Cells(2).Value = 0 Then
                dgv_ban_hang.Rows.RemoveAt(e.RowIndex)
            End If
            tong_tien()
        End If
    End Sub
    ''' <summary>
    ''' Recomputes dichvu from the line totals and sets the payable amount to dichvu minus the
    ''' discount.
    ''' </summary>
    Private Sub tong_tien()
        dichvu = 0
        If (dgv_ban_hang.Rows.Count > 0) Then
            For i = 0 To dgv_ban_hang.Rows.Count - 1
                dichvu = dichvu + dgv_ban_hang.Rows(i).Cells(5).Value
            Next
        End If
        ' Example: lines of 25000 and 30000 with a discount of 5000 give a payable amount of
        ' 50000.
        txtthanhtoan.Value = dichvu - txtgiamtru.Value
    End Sub

    Private Sub dgv_ban_hang_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_ban_hang.CellValueChanged
        If (e.ColumnIndex = 2) Then
            Try
                If Not setting.chophepbanam Then
                    ' Compares only the quantity added since the last save with the stock.
                    ' Example: saved 2, stock 3, typed 7 gives 7 − 2 = 5 > 3, so the quantity is
                    ' set back to 5.
                    If (dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value - dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value > dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value) Then
                        thongbao("Không đủ mặt hàng " & dgv_ban_hang.Rows(e.RowIndex).Cells(1).Value.ToString & " trong kho")
                        ' Setting the cell fires this handler again; the capped value passes the
                        ' check, so the recursion stops after one round.
                        dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value = dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value + dgv_ban_hang.Rows(e.RowIndex).Cells(9).Value
                    End If
                End If

                ' Without this permission, an already-ordered quantity cannot go below what was
                ' saved.
                If Not phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) Then
                    If (dgv_ban_hang.CurrentRow.Cells(2).Value < dgv_ban_hang.CurrentRow.Cells(6).Value) Then
                        dgv_ban_hang.CurrentRow.Cells(2).Value = dgv_ban_hang.CurrentRow.Cells(6).Value
                    End If
                End If

                ' Relies on implicit string-to-number conversion. Writing column 5 fires this
                ' handler again, and that second pass runs tong_tien. Errors such as an empty cell
                ' are swallowed, leaving the old total.
                dgv_ban_hang.CurrentRow.Cells(5).Value = dgv_ban_hang.CurrentRow.Cells(2).Value.ToString * dgv_ban_hang.CurrentRow.Cells(4).Value.ToString
            Catch ex As Exception
            End Try
        End If
        If (e.ColumnIndex = 5) Then
            tong_tien()

        End If
    End Sub

    Private Sub dgv_ban_hang_Leave(sender As Object, e As EventArgs) Handles dgv_ban_hang.Leave
        tong_tien()
    End Sub

    ''' <summary>
    ''' Offers to save only when luukq reports unsaved changes; otherwise the form just closes.
    ''' </summary>
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        If luukq() Then
            If MsgBox(dich("Bạn muốn lưu lại đơn hàng này không ?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, dich("Đồng ý")) = MsgBoxResult.Yes Then

                btnluu_Click(sender, e)
            Else
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' True when any line's quantity differs from its saved quantity; an empty grid, or one just
    ''' loaded by loaddv, gives False.
    ''' </summary>
    Private Function luukq() As Boolean
        Dim ok = False
        If dgv_ban_hang.Rows.Count > 0 Then
            For i = 0 To dgv_ban_hang.Rows.Count - 1
                If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                    ok = True
                    Exit For
                End If
            Next
        End If

        Return ok
    End Function
    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If dgv_ban_hang.RowCount > 0 Then
            ' The table is reloaded from the database, so its current status decides between
            ' updating and creating a rental.
            p = New phong(cbbchonban.SelectedValue)
            Dim lp1 = New loaiphong(p.maloaiphong)

            ' Status 1 means the table already has an open rental, whose header fields are
            ' overwritten with the form's values.
            If p.trangthai = 1 Then

                thuephog = New thuephong(p.mathuephong)
                thuephog.giamtru = txtgiamtru.Value
                thuephog.ghichu = txtlydo.Text
                thuephog.makhach = makhach
                thuephog.songuoi = txtnguoilon.Value
                thuephog.Update()
            Else
                ' Otherwise a new rental starts now; only if its insert succeeds is the table
                ' marked occupied and linked to it.
                Dim mathuephong = thuephong.taoma
                thuephog = New thuephong(mathuephong, "", txtlydo.Text, 0, txtgiamtru.Value, p.maphong, 0, 0, 0, 0, 0, 0, frmMAIN.ngaygio, frmMAIN.ngaygio, 0, txtnguoilon.Value, "", lp1.theloai, 1, "", 0, 0, 0, 0, frmMAIN.ngaygio, 0, makhach, "")
                thuephog.nhanphong = frmMAIN.ngaygio
                If thuephog.Insert Then
                    p.trangthai = 1
                    p.mathuephong = thuephog.mathuephong
                    p.Update()
                End If

            End If

        Else
            MsgBox("Chưa có cập nhật")
            Exit Sub
        End If
        ' luukho runs after thuephog is set, because the stock batches are keyed by its rental
        ' code.
        luukho()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Posts the grid's unsaved differences as stock movements: one sales batch (type 2) and, when
    ''' automatic processing is on, one processing batch (type 3) that turns recipe ingredients into
    ''' finished products.
    ''' </summary>
    Sub luukho()
        Dim donhang As lohang
        If luukq() Then
            Dim tonghang = 0
            For i = 0 To dgv_ban_hang.Rows.Count - 1
                ' Value of the change only. Example: saved 2, now 5, price 20000 gives 60000; a
                ' reduction gives a negative amount.
                tonghang += (dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value) * dgv_ban_hang.Rows(i).Cells(4).Value
            Next

            ' The sales batch carries the rental code and room, and the invoice query in
            ' btnthanhtoan_Click finds its lines by that code.
            donhang = New lohang(0, thuephog.mathuephong, 0, tonghang, "Bán hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 2, thuephog.maphong)

            donhang.Insert()

            nhatky.Insert(asset.taikhoan.taikhoan, "Cập nhật dịch vụ " & p.tenphong, frmMAIN.ngaygio, p.maphong, thuephog.mathuephong, -1)


            If setting.tudongchebien Then
                For i = 0 To dgv_ban_hang.Rows.Count - 1
                    ' This outer loop only looks for one qualifying row: the shortfall passes
                    ' kiemtrachebien and the product flag is non-zero or true. The inner loop then
                    ' handles every row, and Exit For leaves, so each save creates at most one
                    ' processing batch.
                    If (kiemtrachebien(dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(i).Cells(9).Value.ToString)) And (Not strtoint(dgv_ban_hang.Rows(i).Cells(10).Value) = 0 Or dgv_ban_hang.Rows(i).Cells(10).Value)) Then

                        ' Built in memory and inserted only when the first recipe is found
                        ' (malohang still 0), so no empty batch is stored.
                        Dim banhang As New lohang(0, donhang.mathuephong, 0, 0, "Chế biến tự động", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 3, p.maphong)

                        For k = 0 To dgv_ban_hang.Rows.Count - 1
                            If (kiemtrachebien(dgv_ban_hang.Rows(k).Cells(2).Value - dgv_ban_hang.Rows(k).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(k).Cells(9).Value.ToString)) And (Not strtoint(dgv_ban_hang.Rows(k).Cells(10).Value) = 0 Or dgv_ban_hang.Rows(k).Cells(10).Value)) Then
                                Dim ma_dich_vu = dgv_ban_hang.Rows(k).Cells(0).Value

                                ' Recipe ingredients of the product, ignoring zero amounts.
                                Dim dti = db.filltb("select manguyenlieu, soluong, ten_dich_vu, don_vi, giavon  from chebien inner join dich_vu on chebien.manguyenlieu = dich_vu.ma_dich_vu where masanpham = " & ma_dich_vu & " and soluong <> 0")

                                If dti.Rows.Count > 0 Then

                                    ' Quantity to produce is the newly added amount beyond stock,
                                    ' stored as an Integer. Example: saved 0, quantity 5, stock 2
                                    ' gives 3.
                                    Dim soluongsp As Integer = dgv_ban_hang.Rows(k).Cells(2).Value - dgv_ban_hang.Rows(k).Cells(6).Value - strtodouble(dgv_ban_hang.Rows(k).Cells(9).Value.ToString)

                                    Dim tensanpham = dgv_ban_hang.Rows(k).Cells(1).Value
                                    Dim donvi = dgv_ban_hang.Rows(k).Cells(3).Value
                                    Dim giavonsp = dgv_ban_hang.Rows(k).Cells(4).Value
                                    Dim makho = dgv_ban_hang.Rows(k).Cells(7).Value
                                    Dim giavongiasp = 0
                                    If banhang.malohang = 0 Then
                                        banhang.Insert()

                                    End If

                                    ' Each ingredient leaves stock (direction −1) at its per-unit
                                    ' amount times soluongsp, in the line's warehouse.
                                    For j = 0 To dti.Rows.Count - 1
                                        Dim chitiet = New chitietlohang(dti.Rows(j)(0), dti.Rows(j)(1) * soluongsp, 0, banhang.malohang, 0, makho, 0, dti.Rows(j)(2), dti.Rows(j)(3), makho, -1, dti.Rows(j)(4))
                                        chitiet.Insert()

                                        If setting.tudongtinhgiavongsp Then
                                            ' Per-unit product cost is the sum of amount ×
                                            ' ingredient cost. Example: 2 units at 1500 plus 1
                                            ' unit at 2000 gives 5000.
                                            giavongiasp += dti.Rows(j)(1) * dti.Rows(j)(4)
                                        End If
                                    Next

                                    If setting.tudongtinhgiavongsp Then
                                        ' Current stock of the product across all batches
                                        ' (quantity × heso) together with its stored cost.
                                        Dim bhtt = db.filltb("Select dich_vu.ma_dich_vu, sum(so_luong * heso) as [tonkho], dich_vu.giavon from (( chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang where dich_vu.ma_dich_vu = " & ma_dich_vu & " group by dich_vu.ma_dich_vu, dich_vu.giavon ")
                                        If bhtt.Rows.Count > 0 Then
                                            If (bhtt.Rows(0)(1) + soluongsp <> 0) Then
                                                ' Weighted average cost. Example: 10 in stock at
                                                ' 20000 plus 5 produced at 26000 gives (200000 +
                                                ' 130000) / 15 = 22000. It is skipped when the
                                                ' combined quantity is 0, to avoid dividing by zero.
                                                Global.MELVITRO.dichvu.Updategiavon(ma_dich_vu, Convert.ToInt32((bhtt.Rows(0)(1) * bhtt.Rows(0)(2) + giavongiasp * soluongsp) / (bhtt.Rows(0)(1) + soluongsp)))
                                                dgv_ban_hang.Rows(k).Cells(11).Value = Convert.ToInt32((bhtt.Rows(0)(1) * bhtt.Rows(0)(2) + giavongiasp * soluongsp) / (bhtt.Rows(0)(1) + soluongsp))
                                            End If
                                        Else
                                            ' With no stock history, the recipe cost becomes the
                                            ' product's cost.
                                            Global.MELVITRO.dichvu.Updategiavon(ma_dich_vu, giavongiasp)
                                            dgv_ban_hang.Rows(k).Cells(11).Value = giavongiasp
                                        End If
                                    End If


                                    ' The produced quantity enters stock (direction 1) at the
                                    ' recipe cost, so the sale lines posted below have stock to
                                    ' draw from.
                                    Dim chitiet2 = New chitietlohang(ma_dich_vu, soluongsp, 0, banhang.malohang, 0, 0, makho, tensanpham, donvi, makho, 1, giavongiasp)

                                    chitiet2.Insert()

                                End If


                            End If
                        Next
                        Exit For
                    End If

                Next

            End If

            ' Each changed line is posted into the sales batch with its quantity difference
            ' (negative for reductions) and direction −1, using column 11, which the processing
            ' step may just have updated.
            For i = 0 To dgv_ban_hang.Rows.Count - 1
                If dgv_ban_hang.Rows(i).Cells(2).Value <> dgv_ban_hang.Rows(i).Cells(6).Value Then
                    Dim ma_dich_vu = dgv_ban_hang.Rows(i).Cells(0).Value
                    Dim soluong = dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value
                    Dim donvi = dgv_ban_hang.Rows(i).Cells(3).Value
                    Dim giavon = dgv_ban_hang.Rows(i).Cells(4).Value
                    Dim makho = dgv_ban_hang.Rows(i).Cells(7).Value
                    Dim giavongia = dgv_ban_hang.Rows(i).Cells(11).Value
                    Dim tensanpham = dgv_ban_hang.Rows(i).Cells(1).Value
                    Dim banle As New chitietlohang(ma_dich_vu, soluong, giavon, donhang.malohang, 0, makho, 0, tensanpham, donvi, makho, -1, giavongia)
                    banle.Insert()
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Runs the same save as btnluu_Click and then prints a provisional bill for the table.
    ''' </summary>
    Private Sub btnluuvain_Click(sender As Object, e As EventArgs) Handles btnluuvain.Click

        If dgv_ban_hang.RowCount > 0 Then

            p = New phong(cbbchonban.SelectedValue)
            Dim lp1 = New loaiphong(p.maloaiphong)

            If p.trangthai = 1 Then

                thuephog = New thuephong(p.mathuephong)
                thuephog.giamtru = txtgiamtru.Value
                thuephog.ghichu = txtlydo.Text
                thuephog.makhach = makhach
                thuephog.songuoi = txtnguoilon.Value
                thuephog.Update()
            Else
                Dim mathuephong = thuephong.taoma
                thuephog = New thuephong(mathuephong, "", txtlydo.Text, 0, txtgiamtru.Value, p.maphong, 0, 0, 0, 0, 0, 0, frmMAIN.ngaygio, frmMAIN.ngaygio, 0, txtnguoilon.Value, "", lp1.theloai, 1, "", 0, 0, 0, 0, frmMAIN.ngaygio, 0, makhach, "")
                thuephog.nhanphong = frmMAIN.ngaygio
                If thuephog.Insert Then
                    p.trangthai = 1
                    p.mathuephong = thuephog.mathuephong
                    p.Update()
                End If

            End If

        Else
            MsgBox("Chưa có cập nhật")
            Exit Sub
        End If
        luukho()

        ' The bill is built after the form is closed, from the grid, p and thuephog as they stand.
        Me.Close()
        ' Only the column layout of dt is defined; it goes to the print call empty.
        Dim dt = New DataTable
        dt.Columns.Add("mathuephong", Type.GetType("System.String"))
        dt.Columns.Add("date1", Type.GetType("System.DateTime"))
        dt.Columns.Add("date2", Type.GetType("System.DateTime"))
        dt.Columns.Add("kieu", Type.GetType("System.Int32"))
        dt.Columns.Add("soluong", Type.GetType("System.Double"))
        dt.Columns.Add("thanhtien", Type.GetType("System.Int32"))
        dt.Columns.Add("dongia", Type.GetType("System.Int32"))

        Dim dt1 = New DataTable
        dt1.Columns.Add("Tên DV")
        dt1.Columns.Add("Đơn giá")
        dt1.Columns.Add("Số lượng")
        dt1.Columns.Add("Thành tiền")
        dt1.Columns.Add("donvi")
        dt1.Columns.Add("CL")

        If dgv_ban_hang.Rows.Count > 0 Then
            For i = 0 To dgv_ban_hang.Rows.Count - 1
                ' Lists only services whose inhoadon is false, with full quantities rather than
                ' just the changes. Rows(0) requires the service to exist in dich_vu.
                If Not db.filltb("select inhoadon from dich_vu where ma_dich_vu = " & dgv_ban_hang.Rows(i).Cells(0).Value).Rows(0)(0) Then
                    dt1.Rows.Add(dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(4).Value, dgv_ban_hang.Rows(i).Cells(2).Value, dgv_ban_hang.Rows(i).Cells(5).Value, dgv_ban_hang.Rows(i).Cells(3).Value, dgv_ban_hang.Rows(i).Cells(13).Value)

                End If
            Next
        End If
        ' Defaults to the walk-in customer unless a customer was picked.
        Dim khách1 As New khach(dich("Khách lẻ"), "", "", "", "")
        If makhach <> 0 Then
            khách1 = New khach(makhach)
        End If

        ' When enabled, each line is also stored as a provisional-bill row, all sharing one
        ' timestamp.
        If (setting.luuintamtinh) Then
            If dgv_ban_hang.Rows.Count > 0 Then
                Dim date1 = frmMAIN.ngaygio

                For i = 0 To dgv_ban_hang.Rows.Count - 1
                    Dim ht = New hdintamtinh(p.mathuephong, date1, dgv_ban_hang.Rows(i).Cells(0).Value, dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(2).Value, dgv_ban_hang.Rows(i).Cells(3).Value, dgv_ban_hang.Rows(i).Cells(4).Value)
                    ht.Insert()
                Next
            End If
        End If
        nhatky.Insert(asset.taikhoan.taikhoan, "In tạm tính  " & p.tenphong, frmMAIN.ngaygio, p.maphong, thuephog.mathuephong, -1)
        ' Bill type 4: the payable amount is passed as both total and amount due, and dichvu as
        ' the service amount.
        taohoadon.InHoaDontamtinh_TraPhong("hoadon1.html", New hoadontraphong(dich("in tạm tính"), thuephog.mathuephong, "", "", "VNĐ", "", txtthanhtoan.Value, 0, dichvu, 0, txtthanhtoan.Value, 0, 0, 0, 0, thuephog.makhach, 0, frmMAIN.ngaygio, False, 4), p, khách1, thuephog, dt1, True, 1, lp, New String() {"80", lp.theloai, lp.maloaiphong}, dt)
    End Sub

    ''' <summary>
    ''' Settles the table: the rental is closed with kq 2, an invoice of type 1 is stored, and the
    ''' stock is posted before printing.
    ''' </summary>
    Private Sub btnthanhtoan_Click(sender As Object, e As EventArgs) Handles btnthanhtoan.Click
        If (luukq() Or dgv_ban_hang.RowCount > 0) Then

            p = New phong(cbbchonban.SelectedValue)
            Dim lp1 = New loaiphong(p.maloaiphong)

            If p.trangthai = 1 Then

                thuephog = New thuephong(p.mathuephong)
                thuephog.giamtru = txtgiamtru.Value
                thuephog.ghichu = txtlydo.Text
                thuephog.makhach = makhach
                thuephog.songuoi = txtnguoilon.Value
                thuephog.Update()
                ' For an open rental the table is freed (status 0) before the rental is marked
                ' settled and the invoice is created.
                p.trangthai = 0
                p.Update()
                thuephog.kq = 2
                thuephog.Update()
                hoadon = New hoadontraphong(hoadontraphong.sinhmahoadon, thuephog.mathuephong, "Thanh toán " & p.tenphong, asset.taikhoan.taikhoan, "VNĐ", "", txtthanhtoan.Value, 0, dichvu, 0, txtthanhtoan.Value, 0, 0, 0, txtthanhtoan.Value, thuephog.makhach, 0, frmMAIN.ngaygio, False, 1)
                hoadon.Insert()

            Else
                ' With no open rental, a rental is created already settled (kq 2, status argument
                ' 0) and the table is never marked occupied; the invoice is stored only if the
                ' insert succeeds.
                Dim mathuephong = thuephong.taoma
                thuephog = New thuephong(mathuephong, "", txtlydo.Text, 0, txtgiamtru.Value, p.maphong, 0, 0, 0, 0, 0, 0, frmMAIN.ngaygio, frmMAIN.ngaygio, 0, txtnguoilon.Value, "", lp1.theloai, 0, "", 0, 0, 0, 0, frmMAIN.ngaygio, 0, makhach, "")
                thuephog.nhanphong = frmMAIN.ngaygio
                thuephog.kq = 2
                If thuephog.Insert Then
                    hoadon = New hoadontraphong(hoadontraphong.sinhmahoadon, thuephog.mathuephong, "Thanh toán " & p.tenphong, asset.taikhoan.taikhoan, "VNĐ", "", txtthanhtoan.Value, 0, dichvu, 0, txtthanhtoan.Value, 0, 0, 0, txtthanhtoan.Value, thuephog.makhach, 0, frmMAIN.ngaygio, False, 1)
                    hoadon.Insert()
                End If

            End If
        Else
            MsgBox("Chưa có cập nhật")
            Exit Sub
        End If
        luukho()
        Me.Close()

        ' Lets pending window messages run after the form closes, before the invoice query.
        Application.DoEvents()

        ' Invoice lines come from every stored batch line whose batch name equals the rental code,
        ' excluding inhoadon services, summed per name, price, unit and category. The invoice
        ' therefore covers all earlier saves, not just the grid.
        Dim chitiet = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(so_luong) as [Số lượng], sum(thanh_tien) as [Thành Tiền], chi_tiet_lo_hang.don_vi, dich_vu.chung_loai as [CL] from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & thuephog.mathuephong & "' group by chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_gia, chi_tiet_lo_hang.don_vi, dich_vu.chung_loai")
        Dim khách1 As New khach(dich("Khách lẻ"), "", "", "", "")
        If thuephog.makhach > 0 Then
            khách1 = New khach(thuephog.makhach)
        End If
        taohoadon.InHoaDon_TraPhong("hoadon1.html", hoadon, p, khách1, thuephog, chitiet, True, 1, lp, New String() {"80", lp.theloai})
    End Sub

    ''' <summary>
    ''' Resets discount, customer, people count and note, then reloads them from the table's open
    ''' rental if it has one.
    ''' </summary>
    Private Sub cbbchonban_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonban.SelectedIndexChanged
        If run Then
            p = New phong(cbbchonban.SelectedValue)
            txtgiamtru.Value = 0
            makhach = 0
            txtnguoilon.Value = 1
            txtlydo.Text = ""
            ' Cleared first so lines of the previous table never carry over; a table without an
            ' open rental starts empty.
            dgv_ban_hang.Rows.Clear()
            If p.trangthai = 1 Then

                thuephog = New thuephong(p.mathuephong)
                txtgiamtru.Value = thuephog.giamtru
                makhach = thuephog.makhach
                txtnguoilon.Value = thuephog.songuoi
                txtlydo.Text = thuephog.ghichu
                loaddv(p.mathuephong)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the rental's stored lines and recomputes the totals.
    ''' </summary>
    Private Sub loaddv(ByVal mathuephong As String)
        dgv_ban_hang.Rows.Clear()
        Dim dt = chitietlohang.filldv(mathuephong)
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                ' Lines whose stored quantity is 0 are skipped.
                If Not dt.Rows(i)(2).ToString = 0 Then
                    ' The quantity is copied into column 6 as well, so loaded lines count as saved
                    ' and luukq stays False until something is edited.
                    dgv_ban_hang.Rows.Add(dt.Rows(i)(0).ToString, dt.Rows(i)(1).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(3).ToString, dt.Rows(i)(4).ToString, dt.Rows(i)(5).ToString, dt.Rows(i)(2).ToString, dt.Rows(i)(6).ToString, "", strtodouble(dt.Rows(i)(8).ToString), dt.Rows(i)(10).ToString, dt.Rows(i)(7).ToString, "", dt.Rows(i)(11).ToString)

                End If
            Next
        End If
        tong_tien()
    End Sub

    Private Sub btnghichu_Click(sender As Object, e As EventArgs) Handles btnghichu.Click
        txtlydo.Visible = Not (txtlydo.Visible)
    End Sub

    Private Sub btngiamgia_Click(sender As Object, e As EventArgs) Handles btngiamgia.Click
        txtgiamtru.Visible = Not (txtgiamtru.Visible)
        LabelX28.Visible = Not (LabelX28.Visible)


    End Sub

    ''' <summary>
    ''' Picks a customer for the order; the choice is stored only by the next save, print or
    ''' settlement.
    ''' </summary>
    Private Sub btnkhach_Click(sender As Object, e As EventArgs) Handles btnkhach.Click
        Dim kh As New frmkhach
        kh.khachhang = True
        kh.chonkhach = True
        kh.makhach = makhach
        kh.ShowDialog()
        If kh.OK Then
            ' The picker's current row, column 2, is taken as the customer code.
            makhach = kh.dgvdskhach.CurrentRow.Cells(2).Value
        End If
        kh.Dispose()
    End Sub

    Private Sub txtgiamtru_ValueChanged(sender As Object, e As EventArgs) Handles txtgiamtru.ValueChanged
        tong_tien()
    End Sub


    Private Sub txttimkiem_TextChanged(sender As System.Object, e As System.EventArgs) Handles txttimkiem.TextChanged
        With MetroTilePanel1
            For Each item As MetroTileItem In .Items

                ' Accent-stripped, upper-cased substring match on the caption, limited to tiles
                ' whose category equals the tab caption unless the "Tất cả" tab is selected.
                If chuyensangkhongdau(item.Text).ToUpper().Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) And (SuperTabStrip1.SelectedTab.Text = item.Tag Or (SuperTabStrip1.SelectedTab.Text = "Tất cả")) Then
                    item.Visible = True
                Else
                    item.Visible = False
                End If
            Next
            .Refresh()
        End With
    End Sub

    Private Sub SuperTabStrip1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabStrip1.SelectedTabChanged
        ' Clearing the search fires TextChanged, which already filters; the loop below repeats
        ' with empty text, showing every tile of the new tab.
        txttimkiem.Text = ""
        With MetroTilePanel1
            For Each item As MetroTileItem In .Items

                If chuyensangkhongdau(item.Text).ToUpper().Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) And (SuperTabStrip1.SelectedTab.Text = item.Tag Or (SuperTabStrip1.SelectedTab.Text = "Tất cả")) Then
                    item.Visible = True
                Else
                    item.Visible = False
                End If
            Next
            .Refresh()
        End With
    End Sub


End Class
