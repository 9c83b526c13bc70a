' Checks out the rooms of a group and keeps the on-screen totals of this form in step.
' traphongcuoi checks out one grid row. It writes invoices for any outstanding debt and for the
' room, then frees the room and logs it. It then updates the rental record and writes its pricing
' detail rows, using luuthuephong for hourly and daily room types. The checkbox and textbox
' handlers form a chain: a VAT or discount change rebuilds txtvat and txttongtien, and a change to
' txttongtien recomputes the payment in the chosen currency. The run flag gates several handlers,
' and ghichuchange is shared between the note box and checkout.
Option Compare Text
Imports DevExpress.XtraCharts

Partial Public Class frmtradoan
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' thanhtoanngoaite carries the currency payment in and back out. giamtru is an extra discount
    ''' that is applied to this invoice's total and added to the stored discount. lp chooses the
    ''' pricing path. The steps run in this order: debt invoices, room invoice, room status and
    ''' journal, rental fields, detail rows, and tp.Update last. That order means the fields set
    ''' here, and any hinhthuc picked by auto(), are saved together.
    ''' </summary>
    Private Sub traphongcuoi(ByVal hang As Integer, ByVal phong As phong, ByVal tp As thuephong, ByRef thanhtoanngoaite As Integer, ByVal giamtru As Integer, ByVal lp As loaiphong)
        Dim dt As DataTable
        ' Debt is settled only when the debt box is both ticked and its group visible. The query
        ' picks thue_phong rows whose mathuephong2 is this rental and whose cong_no is nonzero.
        ' Single quotes in the code are doubled before it is embedded in the SQL.
        If ckbcongno.Checked And grpcongno.Visible Then 'traphongcuoi mà khách còn nợ tiền phòng trong trường hợp: trả nhiều phòng trong 1 lần trả ,mà nợ ở 1 vài phòng nào đó trong đoàn
            dt = db.filltb("select hd_thue , cong_no from thue_phong where cong_no <> 0 and mathuephong2 = '" + tp.mathuephong.Replace("'", "''") + "'")
            For i As Integer = 0 To dt.Rows.Count - 1
                ' The conversion drops any fraction. For example, 250,000 at a rate of 23,000
                ' records 10.
                Dim hdcn As New hoadontraphong(hoadontraphong.sinhmahoadon, dt.Rows(i).Item(0).ToString, "Thanh toán công nợ", asset.taikhoan.taikhoan, cbbngoaite.Text, tp.mathuephong, dt.Rows(i).Item(1), 0, 0, 0, 0, 0, 0, 0, Fix(dt.Rows(i).Item(1) / cbbngoaite.SelectedValue), 0, 0, frmMAIN.ngaygio, 0, 2)
                hdcn.Insert()
                ' Each debt invoice's converted amount comes out of the currency payment, so the
                ' room invoice below records only what is left. Because the parameter is ByRef,
                ' the caller also sees the reduced figure.
                thanhtoanngoaite = thanhtoanngoaite - hdcn.quydoi
                thuephong.Update_congno(tp.mathuephong)
            Next
            dt.Dispose()
        End If
        ' Amounts come from grid row hang, filled by dongform: cell 4 room, 5 services, 6
        ' transfer, 7 surcharge, 8 discount, 9 deposit, 10 balance. The subtotal argument is cells
        ' 4 to 7 minus cell 8. The last argument is 1 here and 2 on the debt invoices.
        Dim hd As New hoadontraphong(hoadontraphong.sinhmahoadon, phong.mathuephong, "Trả " + phong.tenphong, asset.taikhoan.taikhoan, cbbngoaite.Text, "", dgvphong.Rows(hang).Cells.Item(10).Value, dgvphong.Rows(hang).Cells.Item(4).Value, lohang.gettiendichvu(tp.mathuephong), dgvphong.Rows(hang).Cells.Item(9).Value, dgvphong.Rows(hang).Cells.Item(4).Value + dgvphong.Rows(hang).Cells.Item(5).Value + dgvphong.Rows(hang).Cells.Item(6).Value + dgvphong.Rows(hang).Cells.Item(7).Value - dgvphong.Rows(hang).Cells.Item(8).Value, 0, 0, 0, thanhtoanngoaite, 0, 0, frmMAIN.ngaygio, 0, 1)
        If ckbvattongtien.Checked Then
            ' This VAT is 8%. Room 500,000 and services 100,000 with no other terms give 48,000.
            ' Both the stored discount and the giamtru argument reduce the base.
            hd.vat = ((hd.tienphong + hd.tiendichvu + tp.chuyenphong + tp.phuthu - tp.giamtru - giamtru) * 0.08)
        Else
            ' Without total VAT, each ticked box adds 8% of its own part only. Services of 100,000
            ' and room of 500,000, both ticked, give 8,000 + 40,000 = 48,000. That matches total
            ' mode only when transfer, surcharge and both discounts are zero.
            If ckbvatdichvu.Checked Then
                hd.vat += (hd.tiendichvu * 0.08)
            End If
            If ckbvattienphong.Checked Then
                hd.vat += (hd.tienphong * 0.08)
            End If
        End If
        ' tp.giamtru is still the stored value here, because it is overwritten only after the
        ' invoice is inserted.
        hd.tongtien = hd.tienphong + hd.tiendichvu + hd.vat + tp.phuthu - tp.giamtru - giamtru + tp.chuyenphong
        ' With thanhtoansau set, nothing is recorded as paid and the remainder after the deposit
        ' becomes debt. A total of 1,200,000 with a 200,000 deposit gives no = 1,000,000.
        ' Otherwise tienthanhtoan is 1,000,000 and no is 0.
        If thanhtoansau Then
            hd.tienthanhtoan = 0
            hd.no = hd.tongtien - hd.dattruoc
            hd.quydoi = 0
        Else
            hd.tienthanhtoan = hd.tongtien - hd.dattruoc
            hd.no = 0
        End If
        hd.Insert()
        ' A stay longer than setting.thoigiantre minutes sets status 6, otherwise 0, and the
        ' journal gets the same code. Each Do Until repeats settrangthai until it returns True, so
        ' checkout does not move on after a failed status write.
        If frmMAIN.ngaygio - tp.nhanphong > New TimeSpan(0, setting.thoigiantre, 0) Then
            Do Until phong.settrangthai(6, phong.maphong)
            Loop
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách trả đoàn phòng " + phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 6)
        Else
            Do Until phong.settrangthai(0, phong.maphong)
            Loop
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách trả đoàn phòng " + phong.tenphong, frmMAIN.ngaygio, phong.maphong, phong.mathuephong, 0)
        End If
        If ghichuchange Then
            tp.ghichu += txtghichu.Text
        End If
        ' These rental fields stay in memory until tp.Update at the end. kq = 2 and the traphong
        ' time mark the rental as checked out.
        tp.congno = hd.no
        tp.giamtru = dgvphong.Rows(hang).Cells.Item(8).Value + giamtru
        tp.phuthu = dgvphong.Rows(hang).Cells.Item(7).Value
        tp.traphong = frmMAIN.ngaygio
        tp.kq = 2

        ' The last digit of lp.theloai picks the pricing. A 0 uses Tien_phong and luuthuephong. A
        ' 1 or 2 uses Tien_ban over the karaoke time split.
        If lp.theloai Mod 10 = 0 Then
            ' With chotkiemtoan at 0 the whole stay from nhanphong is priced. Hinhthuc 7 reuses
            ' the stored chuoigia. When that string is empty, one row with giatrihopdong is
            ' written instead, because luuthuephong skips that case.
            If tp.chotkiemtoan = 0 Then
                If tp.hinhthuc = 7 Then
                    If tp.chuoigia <> "" Then
                        Dim tb As New Raltavik.Tien_phong
                        tb.set(tp.chuoigia, tp.nhanphong, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                        tb.tinhtien(3) 'tính theo giờ vàng
                        luuthuephong(lp.theloai, tp, tb)
                    Else
                        chitietthuephong.Insert(tp.nhanphong, ngaygio, 0, 0, tp.giatrihopdong, tp.mathuephong, tp.hinhthuc, tp.maphong, "")
                    End If
                Else
                    Dim chuoi As String = cac_ham_dung_chung.chuoigia(lp, tp.nhanphong, ngaygio, tp.songuoi)
                    Dim tienphong As New Raltavik.Tien_phong
                    tienphong.set(chuoi, tp.nhanphong, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                    ' If the price string has no rate for the chosen hinhthuc, or hinhthuc is "0",
                    ' auto() picks one. It is written into tp.hinhthuc, so both the detail rows
                    ' and tp.Update record the same form.
                    If tienphong.theloai(tp.hinhthuc) = 0 Or tp.hinhthuc = "0" Then tp.hinhthuc = tienphong.auto()
                    tienphong.tinhtien(tp.hinhthuc)
                    luuthuephong(lp.theloai, tp, tienphong)
                End If
            Else
                ' With a nonzero chotkiemtoan, only the time after timekiemtoan is priced, and it
                ' uses nghingayramuon instead of tinhtien. If timekiemtoan is not before ngaygio,
                ' Update_kiemtoandemtratruoc is called instead.
                If tp.timekiemtoan < ngaygio Then
                    If tp.hinhthuc = 7 Then
                        If tp.chuoigia <> "" Then
                            Dim tb2 As New Raltavik.Tien_phong
                            tb2.set(tp.chuoigia, tp.timekiemtoan, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                            tb2.nghingayramuon()
                            luuthuephong(lp.theloai, tp, tb2)
                        End If
                    Else
                        Dim chuoi As String = cac_ham_dung_chung.chuoigia(lp, tp.timekiemtoan, ngaygio, tp.songuoi)
                        Dim tienphong As New Raltavik.Tien_phong
                        tienphong.set(chuoi, tp.timekiemtoan, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                        tienphong.nghingayramuon()
                        luuthuephong(lp.theloai, tp, tienphong)
                    End If
                Else
                    chitietthuephong.Update_kiemtoandemtratruoc(tp.mathuephong, tp.timekiemtoan, ngaygio)
                End If
            End If
        Else
            If lp.theloai Mod 10 = 2 Or lp.theloai Mod 10 = 1 Then
                Dim NGAY() As DateTime
                Dim song() As String
                Dim thanhtien, dong As Integer
                ' NGAY holds the time boundaries between nhanphong and now, as given by
                ' chuoiphantachgiokaraoke and hinhthuc. n boundaries give n − 1 segments.
                NGAY = Cac_ham_dung_chung.phantachgio(tp.nhanphong, frmMAIN.ngaygio, setting.chuoiphantachgiokaraoke, tp.hinhthuc)
                thanhtien = 0
                song = lp.chuoigia.Split(";"c)
                dong = 0
                If song.Length >= 7 Then dong = strtoint(song.GetValue(6))
                ' The stay is priced per segment only when three conditions hold: elapsed minutes
                ' exceed the fourth field of lp.chuoigia, dong (the seventh field, when present)
                ' is not 2, and there are at least three boundaries. With the field at 60, 150
                ' minutes elapsed and boundaries 18:00, 20:00 and 20:30, two segments are priced.
                ' Each segment string passes through xoatimetre_karaoke, which the whole-stay path
                ' does not do.
                If strtoint(song.GetValue(3)) < (frmMAIN.ngaygio - tp.nhanphong).TotalMinutes And dong <> 2 And NGAY.Length > 2 Then
                    For i As Integer = 0 To NGAY.Length - 2
                        Dim chuoitinhtien As String = Cac_ham_dung_chung.chuoigia(lp, NGAY(i), NGAY(i + 1), tp.songuoi)
                        Dim tb As New Raltavik.Tien_ban(Cac_ham_dung_chung.xoatimetre_karaoke(chuoitinhtien), NGAY(i), (NGAY(i + 1)))
                        thanhtien += tb.tienbandalamtrong
                    Next
                Else
                    Dim chuoi As String = cac_ham_dung_chung.chuoigia(lp, tp.nhanphong, frmMAIN.ngaygio, tp.songuoi)
                    Dim tienban As New Raltavik.Tien_ban(chuoi, tp.nhanphong, frmMAIN.ngaygio)
                    thanhtien += tienban.tienbandalamtrong
                End If
            Else
                Dim chuoitinhtien As String = cac_ham_dung_chung.chuoigia(lp, tp.nhanphong, frmMAIN.ngaygio, tp.songuoi)
                Dim tb As New Raltavik.Tien_ban(chuoitinhtien, tp.nhanphong, frmMAIN.ngaygio)
            End If
        End If
        tp.Update()
    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvphong_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvphong.CellContentClick
        If e.RowIndex >= 0 Then
            ' Column 3 embeds a frmtraphong in GroupPanel3. Clearing the panel first removes any
            ' earlier embedded form. TopLevel must be False before Parent is set, because WinForms
            ' refuses to parent a top-level form. Me.p holds the room so dongform can find its row
            ' later.
            If e.ColumnIndex = 3 Then 'chi tiết
                GroupPanel3.Controls.Clear()
                Dim g As frmtraphong = New frmtraphong
                Me.p = New phong(dgvphong.CurrentRow.Cells.Item(1).Value.ToString)
                g.phong = Me.p
                g.lp = New loaiphong(g.phong.maloaiphong)
                g.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                g.WindowState = FormWindowState.Maximized
                g.TopLevel = False
                g.Parent = Me.GroupPanel3
                g.GroupPanel7.Visible = False
                g.LabelX10.Visible = False
                g.cbb_hinh_thuc.Location = New Point(5, 5)
                g.tranhomphong = True
                g.GroupPanel9.Size = New Size(200, 200)
                Me.GroupPanel3.Text = dich("Chi tiết") + " " + g.phong.tenphong
                Me.GroupPanel3.Visible = True
                g.Show()
                ' The handler is attached after Show, so closing the embedded form runs dongform,
                ' which refreshes that room's row.
                AddHandler g.FormClosed, AddressOf dongform
            End If
            ' Column 14 erases one key card per click, and only while cell 13 counts cards. The
            ' room code is read from cell 0. The card is read, checked against the room, erased
            ' and recorded before the count drops. Column 14's text is cleared only when the count
            ' reaches 0.
            If e.ColumnIndex = 14 Then
                If dgvphong.Rows(e.RowIndex).Cells.Item(13).Value > 0 Then
                    Dim maphong As String = dgvphong.Rows(e.RowIndex).Cells.Item(0).Value.ToString
                    Dim matheu As String = ""
                    If khoathetu.docthe(matheu) Then
                        If thetu.kiemtra_thecuaphong(matheu, maphong) Then
                            If khoathetu.xoathe() Then
                                thetu.Update_xoathe(matheu, maphong)
                                dgvphong.Rows(e.RowIndex).Cells.Item(13).Value = dgvphong.Rows(e.RowIndex).Cells.Item(13).Value - 1
                                If dgvphong.Rows(e.RowIndex).Cells.Item(13).Value = 0 Then
                                    dgvphong.Rows(e.RowIndex).Cells.Item(14).Value = ""
                                    thongbao("Xóa thẻ thành công")
                                Else
                                    thongbao("Vui lòng đặt thẻ tiếp theo. Phòng còn " + dgvphong.Rows(e.RowIndex).Cells.Item(13).Value.ToString + " thẻ còn sử dụng")
                                End If
                            Else
                                MsgBox("Xóa thẻ thất bại")
                            End If
                        Else
                            MsgBox("Vui lòng đặt đúng thẻ phòng muốn xóa")
                        End If
                    Else
                        MsgBox("Không tìm thấy thẻ")
                    End If
                End If
            End If
            ' Cell 17 at 1 means powered, so the click turns power off and sets status 4. Any
            ' other value turns it on and sets status 1. The grid and the stored status change
            ' only when hw_off or hw_on returns True.
            If e.ColumnIndex = 18 Then
                Dim phong As New phong(dgvphong.Rows(e.RowIndex).Cells.Item(1).Value)
                If dgvphong.Rows(e.RowIndex).Cells.Item(17).Value = 1 Then
                    If hw_off(phong.bomach, phong.cong) Then
                        dgvphong.Rows(e.RowIndex).Cells.Item(17).Value = 4
                        dgvphong.Rows(e.RowIndex).Cells.Item(18).Value = "Mở điện"
                        phong.trangthai = 4
                        phong.Update()
                    Else
                        thongbao("Không thể tắt điện " + phong.tenphong + ". Vui lòng thử lại")
                    End If
                Else
                    If hw_on(phong.bomach, phong.cong) Then
                        dgvphong.Rows(e.RowIndex).Cells.Item(17).Value = 1
                        dgvphong.Rows(e.RowIndex).Cells.Item(18).Value = "Tắt điện"
                        phong.trangthai = 1
                        phong.Update()
                    Else
                        thongbao("Không thể mở điện " + phong.tenphong + ". Vui lòng thử lại")
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The row is found by matching cell 1 to p.maphong. Its amounts are recomputed only when
    ''' p.trangthai is 1.
    ''' </summary>
    Private Sub dongform()
        GroupPanel3.Visible = False
        Dim hang As Integer = -1
        If dgvphong.RowCount > 0 Then
            For i As Integer = 0 To dgvphong.RowCount - 1
                If dgvphong.Rows(i).Cells(1).Value = p.maphong Then
                    hang = i
                    Exit For
                End If
            Next
        End If
        Dim tp As New thuephong(p.mathuephong)
        If p.trangthai = 1 Then
            Dim tienphong As Long = tinhtien(p, New loaiphong(p.maloaiphong), tp)
            dgvphong.Rows(hang).Cells(0).Value = p.mathuephong
            dgvphong.Rows(hang).Cells(1).Value = p.maphong
            dgvphong.Rows(hang).Cells(3).Value = p.tenphong
            dgvphong.Rows(hang).Cells(4).Value = tienphong
            dgvphong.Rows(hang).Cells(5).Value = lohang.gettiendichvu(tp.mathuephong) + thuedo.tinhtienthuedo(tp.mathuephong)
            dgvphong.Rows(hang).Cells(6).Value = tp.chuyenphong
            dgvphong.Rows(hang).Cells(7).Value = tp.phuthu
            ' A discount from 1 to 100 is read as a percentage of room plus services, and larger
            ' values as an amount. 10 with a room of 400,000 and services of 100,000 gives 50,000.
            ' The converted value goes only to the grid, because tp is not saved here.
            If tp.giamtru > 0 And tp.giamtru <= 100 Then tp.giamtru = tp.giamtru * (dgvphong.Rows(hang).Cells(4).Value + dgvphong.Rows(hang).Cells(5).Value) / 100
            dgvphong.Rows(hang).Cells(8).Value = tp.giamtru
            dgvphong.Rows(hang).Cells(9).Value = hoadontraphong.gettiendattruoc(tp.mathuephong)
            ' The balance equals room plus services and rentals, plus transfer and surcharge,
            ' minus discount and deposit. These are the same cells traphongcuoi reads.
            dgvphong.Rows(hang).Cells(10).Value = tienphong + lohang.gettiendichvu(tp.mathuephong) + thuedo.tinhtienthuedo(tp.mathuephong) + tp.chuyenphong + tp.phuthu - tp.giamtru - hoadontraphong.gettiendattruoc(tp.mathuephong)
            dgvphong.Rows(hang).Cells(11).Value = tp.ghichu
            tongtien()
        End If
        Me.Refresh()
    End Sub

    Private Sub cbbngoaite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbngoaite.SelectedIndexChanged
        ' The rate is stored in tygia before the payment is recomputed, because
        ' txttongtien_ValueChanged divides by tygia.
        If run Then
            tygia = cbbngoaite.SelectedValue
            txttongtien_ValueChanged(sender, e)
        End If
    End Sub

    Private Sub txtthanhtoan_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtthanhtoan.ValueChanged
        ' When LED integration is on, every payment change is pushed to the display in
        ' setting.loaitien.
        If setting.tichhopLED Then LED.viewLED(txtthanhtoan.Value, setting.loaitien)
    End Sub

    Private Sub cbtendoan_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtendoan.SelectedValueChanged
        If run Then
            loaddatphong()
        End If
    End Sub

    ''' <summary>
    ''' Writes detail rows only for room types whose theloai ends in 0. It skips hinhthuc 7 with an
    ''' empty chuoigia, which traphongcuoi covers with a single row. Each of som, tien and muon
    ''' holds price at index 0, start at 1, end at 2 and quantity at 3. An empty start means that
    ''' part is absent.
    ''' </summary>
    Private Sub luuthuephong(ByVal theloai As Integer, ByVal thuephog As thuephong, ByVal tp As Raltavik.Tien_phong)
        If (theloai Mod 10) = 0 Then
            If thuephog.hinhthuc <> 7 Or thuephog.chuoigia <> "" Then
                ' The early part is flagged -1, the main part 0 and the late part 1, and prices
                ' are scaled by setting.nhantien. Dates must match "HH:mm:ss dd/MM/yyyy", or
                ' ParseExact throws a FormatException.
                If tp.som(1) <> "" Then
                    Dim bd, kt As DateTime
                    bd = DateTime.ParseExact(tp.som(1), "HH:mm:ss dd/MM/yyyy", Nothing)
                    kt = DateTime.ParseExact(tp.som(2), "HH:mm:ss dd/MM/yyyy", Nothing)
                    chitietthuephong.Insert(bd, kt, -1, strtoint(tp.som(3)), strtoint(tp.som(0)) * setting.nhantien, thuephog.mathuephong, thuephog.hinhthuc, thuephog.maphong, "")
                End If
                If tp.tien(1) <> "" Then
                    Dim bd, kt As DateTime
                    bd = DateTime.ParseExact(tp.tien(1), "HH:mm:ss dd/MM/yyyy", Nothing)
                    kt = DateTime.ParseExact(tp.tien(2), "HH:mm:ss dd/MM/yyyy", Nothing)
                    Dim toigian As Integer = strtoint(tp.tien(3))
                    ' giangay is the price per unit. For hinhthuc 3 or 7, the loop writes one-day
                    ' rows while more than one unit is left, and a final row takes the rest up to
                    ' kt. A total of 900,000 over 3 units gives two one-day rows of 300,000 and a
                    ' last row with count 1. Other forms get one row with count 3.
                    Dim giangay As Double = strtoint(tp.tien(0)) * setting.nhantien / toigian
                    Do While toigian > 1 And (thuephog.hinhthuc = 3 Or thuephog.hinhthuc = 7)
                        chitietthuephong.Insert(bd, bd + New TimeSpan(1, 0, 0, 0), 0, 1, giangay, thuephog.mathuephong, giangay, thuephog.hinhthuc, thuephog.maphong, "")
                        bd = bd + New TimeSpan(1, 0, 0, 0)
                        toigian = toigian - 1
                    Loop
                    chitietthuephong.Insert(bd, kt, 0, toigian, toigian * giangay, thuephog.mathuephong, giangay, thuephog.hinhthuc, thuephog.maphong, "")
                End If
                If tp.muon(1) <> "" Then
                    Dim bd, kt As DateTime
                    bd = DateTime.ParseExact(tp.muon(1), "HH:mm:ss dd/MM/yyyy", Nothing)
                    kt = DateTime.ParseExact(tp.muon(2), "HH:mm:ss dd/MM/yyyy", Nothing)
                    chitietthuephong.Insert(bd, kt, 1, strtoint(tp.muon(3)), strtoint(tp.muon(0)) * setting.nhantien, thuephog.mathuephong, thuephog.hinhthuc, thuephog.maphong, "")
                End If
            End If

        End If
    End Sub

    Private Sub txtcongno_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcongno.DoubleClick
        ' Does nothing when there is no debt. Otherwise it shows the group's debt detail modally,
        ' with the chooser preset to index 2.
        If txtcongno.Value <> 0 Then
            Dim frm As frmchitiet = New frmchitiet
            frm.cbb_chon.SelectedIndex = 2
            frm.txtmadatphong.Text = cbtendoan.SelectedValue
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    Private Sub ckbcongno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbcongno.CheckedChanged
        If run Then
            ' Reusing the currency handler recomputes the payment, so ticking the box adds or
            ' removes the outstanding debt.
            cbbngoaite_SelectedIndexChanged(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' Applies the same VAT rules as traphongcuoi to the on-screen values, without its extra
    ''' discount argument. Setting txttongtien at the end triggers the currency payment
    ''' recomputation.
    ''' </summary>
    Private Sub ckbvattongtien_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbvattongtien.CheckedChanged
        Dim vat As Integer
        If ckbvattongtien.Checked Then
            txtvat.Value = (txttienphong.Value + txtdichvu.Value + txtchuyenphong.Value + txtphuthu.Value - txtgiamtru.Value) * 0.08
        Else
            vat = 0
            If ckbvatdichvu.Checked Then
                ' Each addition into the Integer vat is rounded to the nearest whole number. 8% of
                ' 12,345 is 987.6, which becomes 988.
                vat += (txtdichvu.Value * 0.08)
            End If
            If ckbvattienphong.Checked Then
                vat += (txttienphong.Value * 0.08)
            End If
            txtvat.Value = vat
        End If
        txttongtien.Value = txtdichvu.Value + txttienphong.Value + txtvat.Value + txtchuyenphong.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    ''' <summary>
    ''' Payment in the chosen currency is rounded up so it never falls short. For example, 1,000,000
    ''' owed at a tygia of 23,000 gives 43 with the fraction dropped. 43 × 23,000 = 989,000 is
    ''' short, so the result becomes 44.
    ''' </summary>
    Private Sub txttongtien_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttongtien.ValueChanged
        If ckbcongno.Checked Then
            ' With the debt box ticked, the outstanding debt is added before converting, matching
            ' the debt invoices traphongcuoi writes.
            Me.txtthanhtoan.Value = Fix((Me.txttongtien.Value + txtcongno.Value - txtdattruoc.Value) / tygia)
            If tygia * Me.txtthanhtoan.Value < Me.txttongtien.Value + txtcongno.Value - txtdattruoc.Value Then
                Me.txtthanhtoan.Value += 1
            End If
        Else
            Me.txtthanhtoan.Value = Fix((Me.txttongtien.Value - txtdattruoc.Value) / tygia)
            If tygia * Me.txtthanhtoan.Value < Me.txttongtien.Value - txtdattruoc.Value Then
                Me.txtthanhtoan.Value += 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both the services and room VAT boxes rerun the same handler, so any box change rebuilds VAT
    ''' and the total.
    ''' </summary>
    Private Sub ckbvatdichvu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbvatdichvu.CheckedChanged
        ckbvattongtien_CheckedChanged(sender, e)
    End Sub

    Private Sub ckbvattienphong_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbvattienphong.CheckedChanged
        ckbvattongtien_CheckedChanged(sender, e)
    End Sub

    Private Sub txtgiamtru_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgiamtru.ValueChanged
        ' In total-VAT mode the discount is part of the VAT base, so VAT is rebuilt. Otherwise
        ' only the total changes.
        If ckbvattongtien.Checked Then
            ckbvattongtien_CheckedChanged(sender, e)
        Else
            txttongtien.Value = txtdichvu.Value + txttienphong.Value + txtvat.Value + txtchuyenphong.Value + txtphuthu.Value - txtgiamtru.Value
        End If
    End Sub

    Private Sub txtghichu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtghichu.TextChanged
        ' On the first focused edit, the preloaded note is replaced by the one character before
        ' the caret. Typing x at the end of "abc" gives SelectionStart 4 and keeps "x". The flag
        ' is set first, so the nested TextChanged from assigning Text exits. traphongcuoi then
        ' appends only the newly typed text to tp.ghichu.
        If Not ghichuchange And txtghichu.Focused Then
            ghichuchange = True
            If txtghichu.Text.Length > 0 Then
                txtghichu.Text = txtghichu.Text.Substring(Math.Max(txtghichu.SelectionStart - 1, 0), 1)
                txtghichu.SelectionLength = 0
                txtghichu.SelectionStart = txtghichu.Text.Length
            Else
                txtghichu.Text = ""
            End If
        End If
    End Sub


End Class
