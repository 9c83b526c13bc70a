' Handles the rented-item grid, VAT and totals, customer lookup, foreign-currency payment, delayed
' relay power-off and room-charge pricing for the checkout form. loadchothue fills dgvchothue with
' a fixed column layout. Edits raise dgvchothue_CellValueChanged, which marks rows in column 12,
' and luuchothue then saves those marked rows as thuedo records with stock-batch lines. The run
' flag makes handlers that test it ignore changes this code makes itself. With Option Compare
' Text, every string comparison here, such as the unit names and the "" checks, ignores case.
Option Compare Text
Imports Google.Apis.Gmail.v1.UsersResource.HistoryResource.ListRequest
Imports DevComponents.DotNetBar
Imports Newtonsoft.Json
Imports Raltavik
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports Google.Apis.Drive.v3.Data
Imports System.Text.RegularExpressions
Imports Google.Apis.Util

Partial Public Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub luuchothue()
        ' Nothing is read or saved unless the item-rental feature is enabled in settings.
        If setting.chucnang(setting.type_chucnang.thuedo) = False Then Exit Sub
        Dim cothem As Boolean = False
        If dgvchothue.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To dgvchothue.Rows.Count - 1
                ' A batch is needed only when a changed row is new (no mathue in column 11) or is
                ' being un-returned, that is, when column 8 holds the translated "Hủy trả" label.
                If CBool(dgvchothue.Rows(i).Cells(12).Value) = True Then
                    If dgvchothue.Rows(i).Cells(11).Value.ToString = "" Then
                        cothem = True
                        Exit For
                    End If
                    If dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Hủy trả") Then
                        cothem = True
                        Exit For
                    End If
                End If
            Next
        End If

        ' All detail lines of this save share one lohang batch tied to this rental and room.
        ' Updates to existing rows also happen only inside this block, so they run only when some
        ' row above created the batch.
        If cothem Then
            Dim lh As lohang = New lohang(0, thuephog.mathuephong, 0, 0, "Cho thuê", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 5, thuephog.maphong)
            lh.Insert()
            For i As Integer = 0 To dgvchothue.Rows.Count - 1
                If CBool(dgvchothue.Rows(i).Cells(12).Value) = True Then
                    ' Column 0 is the service id, 2 is the quantity, 3 the unit price, 13 the
                    ' warehouse, 6 and 7 the start and end times, 10 the status, 5 the amount and
                    ' 14 the cost price.
                    Dim t1 As thuedo = New thuedo(0, CInt(dgvchothue.Rows(i).Cells(0).Value), CDbl(dgvchothue.Rows(i).Cells(2).Value), CInt(dgvchothue.Rows(i).Cells(3).Value), CInt(dgvchothue.Rows(i).Cells(13).Value), CStr(dgvchothue.Rows(i).Cells(1).Value), CStr(dgvchothue.Rows(i).Cells(4).Value), thuephog.mathuephong, CDate(dgvchothue.Rows(i).Cells(6).Value), CDate(dgvchothue.Rows(i).Cells(7).Value), CInt(dgvchothue.Rows(i).Cells(10).Value), 0, CInt(dgvchothue.Rows(i).Cells(5).Value), CDbl(dgvchothue.Rows(i).Cells(14).Value))
                    ' New rows are inserted first so that t1.madichvu and the name are available
                    ' for the stock line, which is written with -1 in that constructor position.
                    If dgvchothue.Rows(i).Cells(11).Value.ToString = "" Then
                        t1.Insert()
                        Dim c1 As chitietlohang = New chitietlohang(t1.madichvu, 1, 0, lh.malohang, 0, CInt(dgvchothue.Rows(i).Cells(13).Value), 0, t1.tendichvu, t1.donvi, CInt(dgvchothue.Rows(i).Cells(13).Value), -1, 0)
                        c1.Insert()
                    Else
                        ' Existing rows keep their mathue from column 11 and are updated in place.
                        t1.mathue = CInt(dgvchothue.Rows(i).Cells(11).Value)
                        t1.Update()
                        ' An un-returned item gets a second stock line with 1 in that position,
                        ' carrying the row amount from column 5.
                        If dgvchothue.Rows(i).Cells(8).Value.ToString = dich("Hủy trả") Then
                            Dim c1 As chitietlohang = New chitietlohang(t1.madichvu, 1, 0, lh.malohang, 0, CInt(dgvchothue.Rows(i).Cells(13).Value), 0, t1.tendichvu, t1.donvi, CInt(dgvchothue.Rows(i).Cells(13).Value), 1, 0)
                            c1.thanhtien = CInt(dgvchothue.Rows(i).Cells(5).Value)
                            c1.Insert()
                        End If
                    End If
                End If
            Next
        End If
    End Sub
    Private Sub loadchothue()
        If setting.chucnang(setting.type_chucnang.thuedo) = False Then Exit Sub
        ' Backslashes and single quotes in the rental id are doubled before it is concatenated
        ' into the SQL text.
        Dim tb As DataTable = db.filltb("select madichvu, tendichvu, soluong, dongia, donvi, thanhtien, batdau, " & _
                                       "ketthuc, tinhtrang, mathue, makho, thuedo.giavon, chung_loai from thuedo left join dich_vu on " & _
                                        "thuedo.madichvu = dich_vu.ma_dich_vu where mathuephong = '" + txtmathuephong.Text.Replace("\", "\\").Replace("'", "''") + "'")
        If tb.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To tb.Rows.Count - 1
                ' Status 1 means already returned, so the stored quantity, price and amount are
                ' shown unchanged and the row is not marked as edited.
                If tb.Rows(i)(8) = 1 Then
                    dgvchothue.Rows.Add(tb.Rows(i)(0), tb.Rows(i)(1), tb.Rows(i)(2), tb.Rows(i)(3), tb.Rows(i)(4), tb.Rows(i)(5), tb.Rows(i)(6), tb.Rows(i)(7), "Đã trả", "Đã trả", tb.Rows(i)(8), tb.Rows(i)(9), False, tb.Rows(i)(10), tb.Rows(i)(11), tb.Rows(i)(12))
                Else
                    Dim batdau As Date = tb.Rows(i)(6)
                    ' For items still out, the amount charged so far is priced by giachothue from
                    ' the start time to the current clock.
                    Dim giatien As Integer = giachothue(tb.Rows(i)(0), batdau, frmMAIN.ngaygio)

                    Dim maxgia As Object = db.filltb("select chothue from dich_vu where ma_dich_vu = " & CInt(tb.Rows(i)(0))).Rows(0)(0)
                    ' The chothue string is split on ";" and must have at least seven fields:
                    ' field 6 is the unit, field 0 the per-use or hourly rate and field 5 the
                    ' daily rate.
                    Dim cacgia() As String = Regex.Split(maxgia, ";")

                    Dim max As Integer = giatien
                    Dim soluong As Double = 1
                    ' Quantity is read back from the amount. For example, 150000 charged at an
                    ' hourly rate of 50000 shows a quantity of 3 at 50000. When no rate applies,
                    ' the defaults show one unit at the full amount.
                    If (cacgia(6) = "Lần" Or cacgia(6) = "Giờ") And cacgia(0) <> 0 Then
                        max = CInt(cacgia(0))
                        soluong = Math.Round(giatien / max, 2)
                    End If
                    If cacgia(6) = "Ngày" And cacgia(5) <> 0 Then
                        max = CInt(cacgia(5))
                        ' Daily quantity is not rounded, so 100000 at 40000 a day shows 2.5.
                        soluong = giatien / max
                    End If
                    ' An hourly item with a zero rate shows the elapsed hours as its quantity and
                    ' 0 as its price.
                    If cacgia(6) = "Giờ" And cacgia(0) = 0 Then
                        max = 0
                        soluong = Math.Round((frmMAIN.ngaygio - batdau).TotalHours, 2)
                    End If
                    ' The end time is set to now and the row is left unmarked, so loading alone
                    ' saves nothing.
                    dgvchothue.Rows.Add(tb.Rows(i)(0), tb.Rows(i)(1), soluong, max, cacgia(6), giatien, tb.Rows(i)(6), frmMAIN.ngaygio, "Trả đồ", "Đang thuê", tb.Rows(i)(8), tb.Rows(i)(9), False, tb.Rows(i)(10), tb.Rows(i)(11), tb.Rows(i)(12))
                End If
            Next
        End If
    End Sub
    Private Sub dgvchothue_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvchothue.CellValueChanged
        ' Only quantity, unit price or start-time edits reprice the row. The writes to columns 5
        ' and 12 raise this event again, but those columns do not pass the test, so the handler
        ' does not loop.
        If (e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 6) And e.RowIndex >= 0 Then
            ' This uses CurrentRow, not e.RowIndex, so it assumes the edited cell is in the
            ' current row.
            dgvchothue.CurrentRow.Cells(5).Value = dgvchothue.CurrentRow.Cells(2).Value * dgvchothue.CurrentRow.Cells(3).Value
            ' Column 12 is the flag that luuchothue uses to choose which rows to save.
            dgvchothue.CurrentRow.Cells(12).Value = True

            tong_tien()
        End If
    End Sub
    Private Sub ckbvattienphong_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbvattienphong.CheckedChanged

        ' VAT is recomputed only when the setting enables it.
        If setting.layvat Then
            If ckbvattongtien.Checked Then
                ' In whole-bill mode, VAT is 8% of room, services, transfer and surcharge minus
                ' the discount.
                txtvat.Value = (txttienphong.Value + txtdichvu.Value + txtchuyenphong.Value + txtphuthu.Value - txtgiamtru.Value) * 0.08
            Else
                ' tam is an Integer, so each 8% share is rounded as it is added. For example, a
                ' room charge of 500000 and services of 100000 give 40000 + 8000 = 48000.
                Dim tam As Integer = 0
                If ckbvattienphong.Checked Then
                    tam = txttienphong.Value * 0.08
                End If
                If ckbvatdichvu.Checked Then
                    tam = tam + txtdichvu.Value * 0.08
                End If
                txtvat.Value = tam
            End If
            ' The total adds VAT to the same net sum.
            txttongtien.Value = txttienphong.Value + txtdichvu.Value + txtchuyenphong.Value + txtphuthu.Value + txtvat.Value - txtgiamtru.Value
        End If
    End Sub
    Private Sub dgvkhach_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhach.CellValueChanged

        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            Dim tam As String = dgvkhach.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
            ' Only text that equals its own strtoint conversion counts as a customer id. Anything
            ' else falls through and blanks the ID-card, phone and address cells.
            If tam = strtoint(tam).ToString Then
                If khach.kiemtra(CInt(tam)) Then
                    Dim k As khach = New khach(CInt(tam))

                    dgvkhach.Rows(e.RowIndex).Cells(2).Value = k.cmnd
                    dgvkhach.Rows(e.RowIndex).Cells(3).Value = k.dienthoai
                    dgvkhach.Rows(e.RowIndex).Cells(4).Value = k.diachi
                    ' A discount code is taken from the customer's group only if none has been
                    ' entered yet.
                    If cbbmagg.Text = "" Then cbbmagg.Text = nhomkhach.magg(k.manhomkhach)
                    ' Exiting here skips the column-7 flag below, but the assignments to columns 2
                    ' to 4 raise this event again, and those calls set it.
                    Exit Sub
                End If
            End If
            dgvkhach.Rows(e.RowIndex).Cells(2).Value = ""
            dgvkhach.Rows(e.RowIndex).Cells(3).Value = ""
            dgvkhach.Rows(e.RowIndex).Cells(4).Value = ""
        End If

        ' Every edit outside column 5 marks the guest row in column 7.
        If e.ColumnIndex <> 5 And e.RowIndex >= 0 Then
            dgvkhach.Rows(e.RowIndex).Cells(7).Value = 1
        End If

    End Sub

    Private Function hw_off(ByVal bomach As String, ByVal cong As String) As Boolean
        ' The room type is lp.theloai Mod 10. Type 2 uses the tattrekaraoke delay, type 0 uses
        ' tattrehotel, and any other type, or a zero delay, goes to the shared hw_off.
        If ((lp.theloai Mod 10) = 2 And setting.tattrekaraoke <> 0) Then
            ' With no hardware licence, or with board or port 0, the call reports success without
            ' touching a relay.
            If license.lic.phancung = 0 Or CDbl(bomach) = 0 Or CDbl(cong) = 0 Then Return True
            Dim ketqua As Boolean = HW.ResetDelayRelay(CByte(bomach), CByte(cong), setting.tattrekaraoke)
            ' A failed relay call is retried once after a one-second pause, which blocks the
            ' calling thread.
            If ketqua = False Then
                System.Threading.Thread.Sleep(1000)
                ketqua = HW.ResetDelayRelay(CByte(bomach), CByte(cong), setting.tattrekaraoke)
            End If
            ' TimeSpan(0, m, 0) adds m minutes. A 15-minute delay at 14:00 records a power cut due
            ' at 14:15.
            If ketqua = True Then tatdien.Insert(CInt(bomach), CInt(cong), frmMAIN.ngaygio + New TimeSpan(0, setting.tattrekaraoke, 0))
            Return ketqua
        ElseIf ((lp.theloai Mod 10) = 0 And setting.tattrehotel <> 0) Then
            If license.lic.phancung = 0 Or CDbl(bomach) = 0 Or CDbl(cong) = 0 Then Return True
            Dim ketqua As Boolean = HW.ResetDelayRelay(CByte(bomach), CByte(cong), setting.tattrehotel)
            If ketqua = False Then
                System.Threading.Thread.Sleep(1000)
                ketqua = HW.ResetDelayRelay(CByte(bomach), CByte(cong), setting.tattrehotel)
            End If
            If ketqua = True Then tatdien.Insert(CInt(bomach), CInt(cong), frmMAIN.ngaygio + New TimeSpan(0, setting.tattrehotel, 0))
            Return ketqua
        Else
            Return Cac_ham_dung_chung.hw_off(bomach, cong)
        End If
    End Function

    Private Sub cbbngoaite_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbngoaite.SelectedIndexChanged
        ' run is cleared while the payment boxes are rewritten, so handlers that check it ignore
        ' these changes, and it is restored at the end.
        If run = False Then Exit Sub

        run = False
        Dim tam As Integer = 0
        ' Points used, multiplied by the per-point value kept in the box's Tag, are deducted from
        ' the amount due.
        If ckbsudungdiem.Checked = True Then tam = (txtsudungdiem.Value * txtsudungdiem.Tag)
        If ckbcongno.Checked = True Then
            tygia = cbbngoaite.SelectedValue
            txtkhachno.Value = 0
            ' The amount due, with outstanding debt included when ckbcongno is checked, is divided
            ' by the chosen rate.
            txtthanhtoan.Value = (txttongtien.Value - txtdattruoc.Value + txtcongno.Value - tam) / tygia
            ' If the stored amount, converted back, is short of the amount due, one unit is added.
            ' For example, if the box holds 4 for 100000 due at a rate of 23000, 92000 is short,
            ' so it becomes 5.
            If tygia * txtthanhtoan.Value + txtkhachno.Value < txttongtien.Value - txtdattruoc.Value + txtcongno.Value - tam Then
                txtthanhtoan.Value += 1
            End If
        Else
            tygia = cbbngoaite.SelectedValue
            txtkhachno.Value = 0
            txtthanhtoan.Value = (txttongtien.Value - txtdattruoc.Value - tam) / tygia
            If tygia * txtthanhtoan.Value + txtkhachno.Value < txttongtien.Value - txtdattruoc.Value - tam Then
                txtthanhtoan.Value += 1
            End If
        End If
        run = True
    End Sub

    Private Sub dgv_ban_hang_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv_ban_hang.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then


            Try
                Dim hti As DataGridView.HitTestInfo
                hti = dgv_ban_hang.HitTest(e.X, e.Y)

                ' A right-click opens the context menu at the click point, and any exception while
                ' showing it is ignored.
                ContextMenuStrip1.Show(dgv_ban_hang, New Point(e.X, e.Y))
            Catch ex As Exception

            End Try
        Else
            ContextMenuStrip1.Hide()

        End If


    End Sub

    Private Sub Menuxemchitiet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menuxemchitiet.Click

        ' The detail dialog opens already filtered to this rental id.
        Dim ch As frmchitiet = New frmchitiet
        ch.cbb_chon.SelectedIndex = 0
        ch.txtvalue.Text = txtmathuephong.Text
        ch.cbbthuephong2.SelectedIndex = 1
        ch.ShowDialog()

        ' If the dialog sets dong, this form closes and the main form refreshes the room's tile.
        If ch.dong Then
            Me.Close()
            frmMAIN.update_item(phong.maphong)
        End If
        ch.Dispose()

    End Sub


    Private Sub cbb_hinh_thuc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbb_hinh_thuc.SelectedIndexChanged
        If Not run Then Exit Sub
        ' Type-0 rooms are priced by the selected rental form, with the end time reset to now.
        If lp.theloai Mod 10 = 0 And run Then
            dtp2.Value = frmMAIN.ngaygio
            thuephog.hinhthuc = CInt(cbb_hinh_thuc.SelectedValue)

            Select Case thuephog.hinhthuc

                ' Forms 1 to 5 take the matching fixed tp price times setting.nhantien.
                Case = 1
                    txttienphong.Value = tp.nghigio * setting.nhantien
                Case = 2
                    txttienphong.Value = tp.nghidem * setting.nhantien
                Case = 3
                    txttienphong.Value = tp.nghingay * setting.nhantien
                Case = 4
                    txttienphong.Value = tp.nghituan * setting.nhantien
                Case = 5
                    txttienphong.Value = tp.nghithang * setting.nhantien
                Case = 6
                    ' Form 6 only unlocks manual entry and leaves the current amount as it is.
                    txttienphong.IsInputReadOnly = False
                Case = 7
                    ' Form 7 uses the contract value unless a price string is stored.
                    If thuephog.chuoigia = "" Then
                        txttienphong.Value = thuephog.giatrihopdong
                    Else
                        Dim tiencu As Integer = 0
                        Dim timengaymoi As Date = thuephog.nhanphong
                        ' After an audit cut, the amount already billed is carried over and
                        ' pricing restarts from the audit time.
                        If thuephog.chotkiemtoan <> 0 Then
                            tiencu = chitietthuephong.tongtien(thuephog.mathuephong)
                            timengaymoi = thuephog.timekiemtoan
                        End If
                        ' The price is recomputed only when there is no audit cut or the audit
                        ' time is already past.
                        If thuephog.chotkiemtoan = 0 Or thuephog.timekiemtoan < frmMAIN.ngaygio Then
                            tp.Set(thuephog.chuoigia, timengaymoi, frmMAIN.ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                            ' For example, 3000000 billed before the cut plus the newly priced
                            ' days gives the room charge.
                            txttienphong.Value = tp.nghingayramuon * setting.nhantien + tiencu
                        End If
                    End If

            End Select
            ' The room charge is scaled by 1.1 when the room-VAT box is checked.
            If ckbvattienphong.Checked Then
                txttienphong.Value = txttienphong.Value * 1.1
            End If
            chuthich()
        Else
            ' Types 1 and 2 (type 2 only without manual karaoke pricing) are priced from check-in
            ' to dtp2, split at the configured time boundaries.
            If (lp.theloai Mod 10 = 2 And setting.suagiakaraokethucong = False) Or lp.theloai Mod 10 = 1 Then


                'luu tien phong tung buoc gio hat
                Dim mang() As Date = phantachgio(thuephog.nhanphong, dtp2.Value, setting.chuoiphantachgiokaraoke, thuephog.hinhthuc)
                ' ReDim gives an upper bound, so n boundary points leave 5 slots for each of the
                ' n-1 segments plus one spare. For example, 18:00, 20:00 and 22:00 give an upper
                ' bound of 10.
                ReDim luutienphongkaraoke((mang.Length - 1) * 5)

                Dim chuoi As String
                Dim tien_ban As Raltavik.Tien_ban
                Dim tam As Integer = 0

                Dim cacthongso() As String = lp.chuoigia.Split(";")
                Dim phutdaugia As Integer = 0
                ' Field 6 of lp.chuoigia defaults to 0 when absent. Field 3 is read with no length
                ' check, so at least four fields are required.
                If cacthongso.Length >= 7 Then
                    phutdaugia = strtoint(cacthongso(6))
                End If

                ' Per-segment pricing is used only when the elapsed minutes exceed field 3, field
                ' 6 is not 2, and there are at least two segments.
                If strtoint(cacthongso(3)) < (dtp2.Value - thuephog.nhanphong).TotalMinutes _
                    And phutdaugia <> 2 And mang.Length > 2 Then
                    Dim i As Integer
                    For i = 0 To mang.Length - 2
                        chuoi = chuoigia(lp, mang(i), mang(i + 1), thuephog.songuoi)
                        ' Each segment gets its own price string for the guest count, passed
                        ' through xoatimetre_karaoke before Tien_ban prices it.
                        tien_ban = New Raltavik.Tien_ban(xoatimetre_karaoke(chuoi), mang(i), mang(i + 1))

                        tam += tien_ban.tienbandalamtrong
                        ' Each segment stores its start, end, minutes, amount and hourly rate for
                        ' the printed invoice.
                        luutienphongkaraoke(i * 5) = mang(i).ToString("HH:mm dd/MM/yyyy") 'them luu tien de in hoa don
                        luutienphongkaraoke(i * 5 + 1) = mang(i + 1).ToString("HH:mm dd/MM/yyyy")
                        luutienphongkaraoke(i * 5 + 2) = tien_ban.sophut
                        luutienphongkaraoke(i * 5 + 3) = tien_ban.tienbandalamtrong
                        luutienphongkaraoke(i * 5 + 4) = tien_ban.gia1h
                    Next
                Else
                    ' The single-span path prices the whole stay at once without
                    ' xoatimetre_karaoke and stores one five-field entry.
                    chuoi = chuoigia(lp, thuephog.nhanphong, dtp2.Value, thuephog.songuoi)
                    tien_ban = New Raltavik.Tien_ban(chuoi, thuephog.nhanphong, dtp2.Value)
                    tam = tien_ban.tienbandalamtrong

                    ReDim luutienphongkaraoke(5)
                    luutienphongkaraoke(0) = thuephog.nhanphong.ToString("HH:mm dd/MM/yyyy")
                    luutienphongkaraoke(1) = dtp2.Value.ToString("HH:mm dd/MM/yyyy")
                    luutienphongkaraoke(2) = tien_ban.sophut
                    luutienphongkaraoke(3) = tien_ban.tienbandalamtrong
                    luutienphongkaraoke(4) = tien_ban.gia1h
                End If
                txttienphong.Value = tam
                chuthich()
            Else
                ' Remaining cases price from check-in to the current clock.
                Dim chuoi As String = chuoigia(lp, thuephog.nhanphong, frmMAIN.ngaygio, thuephog.songuoi)
                ' Karaoke rooms with manual pricing use the stored price string when one exists.
                If lp.theloai Mod 10 = 2 And setting.suagiakaraokethucong And thuephog.chuoigia <> "" Then
                    chuoi = thuephog.chuoigia
                End If
                ' tienban is not declared in this method, so the result is kept after the call,
                ' and the invoice fields below are filled from it.
                tienban = New Raltavik.Tien_ban(chuoi, thuephog.nhanphong, frmMAIN.ngaygio)
                txttienphong.Value = tienban.tienbandalamtrong

                ReDim luutienphongkaraoke(5)
                luutienphongkaraoke(0) = thuephog.nhanphong.ToString("HH:mm dd/MM/yyyy")
                luutienphongkaraoke(1) = frmMAIN.ngaygio.ToString("HH:mm dd/MM/yyyy")
                luutienphongkaraoke(2) = tienban.sophut
                luutienphongkaraoke(3) = tienban.tienbandalamtrong
                luutienphongkaraoke(4) = tienban.gia1h
                chuthich()
            End If

        End If
    End Sub
End Class
