' Loads the form that settles the bill for a group booking and prices each of its occupied rooms.
' The load handler fills the booking, currency and print-template lists, then sets run to True
' before calling loaddatphong, which only rebuilds the grid while run is True. loaddatphong adds
' one row per room, using tinhtien for the room charge, and then calls tongtien to sum the ticked
' rows into the total boxes. Editing the surcharge or deduction cells recomputes that row's
' balance and the totals. Grid columns are used by index: 2 tick, 4 room, 5 services, 6 transfer,
' 7 surcharge, 8 deduction, 9 deposit, 10 balance, 12 debt.
Option Compare Text
Imports Raltavik
Imports System.IO.Ports
Imports DevComponents.DotNetBar
Partial Public Class frmtradoan
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub frmtradatphong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbtendoan.DataSource = phong.filltendoan_dango()
        cbtendoan.ValueMember = "madatphong"
        cbtendoan.DisplayMember = "tendoan"

        If license.lic.phancung <> 0 Then dgvphong.Columns(18).Visible = True

        ' With no bookings the form closes and Exit Sub stops the rest of the load from running
        ' against an empty selector. When madatphong is 0 the first booking is chosen and its key
        ' stored back into madatphong; otherwise the given booking is preselected.
        If cbtendoan.Items.Count = 0 Then
            thongbao("Chưa có đặt phòng")
            Me.Close()
            Exit Sub
        ElseIf madatphong = 0 Then
            cbtendoan.SelectedIndex = 0
            madatphong = cbtendoan.SelectedValue
        Else
            cbtendoan.SelectedValue = madatphong
        End If

        If phanquyen2(Chuc_nang.Cho_phep_thay_doi_giam_tru) Then
            txtgiamtru.Enabled = True
            txtgiamtru.IsInputReadOnly = False
            txtgiamtru.BackgroundStyle.BackColor = Color.White
        End If
        If setting.layvat = False Then

            ckbvatdichvu.Visible = False
            ckbvattienphong.Visible = False
            grpvat.Visible = False
            GroupPanel1.Height -= 28
        End If

        Dim table As DataTable = db.filltb("select * from hinhthucthanhtoan")
        Dim newrow As DataRow
        newrow = table.NewRow
        ' The default currency is inserted at position 0 with rate 1, so index 0 is always the
        ' base currency. If the table holds only this row, the currency picker is hidden and the
        ' payment box widened.
        newrow(0) = setting.loaitien
        newrow(1) = 1
        table.Rows.InsertAt(newrow, 0)
        cbbngoaite.DataSource = table
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.SelectedIndex = 0
        If table.Rows.Count = 1 Then
            cbbngoaite.Visible = False
            txtthanhtoan.Size = New Size(135, 24)
        Else
            txtthanhtoan.DisplayFormat = "#,###"
            txtthanhtoan.WatermarkText = "Chuyển khoản"
        End If
        ckinhoadon.Checked = setting.inhoadon
        ckxemtruoc.Checked = setting.xemtruocin
        txtsoban.Value = setting.sobanin
        cbngonngu.DataSource = mauhoadon.filltb()
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu
        If license.tichhopkhoatu() And setting.loaikhoatu <> 0 Then dgvphong.Columns(14).Visible = True
        ' run must be True before loaddatphong or it skips the rebuild; cbtatca is ticked
        ' afterwards so the new rows are selected.
        run = True
        loaddatphong()
        cbtatca.Checked = True
        dich(Me)
    End Sub

    Private Sub loaddatphong()
        If run Then
            ' ngaygio is taken once from the main form, and every charge in tinhtien is measured
            ' up to this instant.
            ngaygio = frmMAIN.ngaygio
            tb.Text = ""
            tb.Hide()

            Dim dtable As DataTable = db.filltb("select * from dat_phong where ma_dat_phong = " & cbtendoan.SelectedValue)
            txtghichu.Text = dtable.Rows(0)("ghi_chu")

            ' Sums the payments recorded against this booking whose ma_hd is empty; the sum's text
            ' goes through strtoint before display.
            dtable = db.filltb("select sum(tien_thanh_toan) from hoa_don_tra_phong where madatphong = " & cbtendoan.SelectedValue & " and ma_hd = ''")

            txtdoandat.Value = strtoint(dtable.Rows(0)(0).ToString)

            dgvphong.Rows.Clear()

            ' Only rooms with status 1 or 4 that are linked through their rental record to this
            ' booking are read.
            dtable = db.filltb("select phong.ma_phong, phong.ma_hd, trang_thai from  phong inner join thue_phong on phong.ma_hd = thue_phong.hd_thue where madatphong = " & cbtendoan.SelectedValue & " and ( trang_thai = 1 or trang_thai = 4 )")
            Dim p As phong, lp As loaiphong, lt As thuephong, so_the As Integer, strtheodoi As String, trangthaidien As String, tientrongphong As Long, tiendv As Integer
            If dtable.Rows.Count > 0 Then
                For i As Integer = 0 To dtable.Rows.Count - 1
                    Dim ma As Object = dtable.Rows(i)(0)
                    p = New phong(ma)
                    lt = New thuephong(p.mathuephong)
                    lp = New loaiphong(p.maloaiphong)
                    so_the = 0
                    If license.tichhopkhoatu() And setting.loaikhoatu > 0 Then so_the = thetu.kiemtra_tongsothe_condung(p.mathuephong)
                    strtheodoi = ""
                    If so_the > 0 Then strtheodoi = "Xóa thẻ"
                    trangthaidien = ""
                    If p.trangthai = 1 Then
                        trangthaidien = "Tắt điện"
                    Else
                        trangthaidien = "Mở điện"
                    End If

                    If p.trangthai = 1 Or p.trangthai = 4 Then
                        tientrongphong = tinhtien(p, lp, lt)
                        tiendv = lohang.gettiendichvu(lt.mathuephong)
                        ' A deduction from 1 to 100 is read as a percentage of room plus services:
                        ' 10 with a room charge of 500000 and services of 100000 becomes 60000.
                        ' Values above 100 are kept as an amount.
                        If lt.giamtru > 0 And lt.giamtru <= 100 Then lt.giamtru = lt.giamtru * (tientrongphong + tiendv) / 100

                        ' Balance = room + services + rental items + transfer + surcharge −
                        ' deduction − deposit. The same formula is applied again when cell 7 or 8
                        ' is edited.
                        dgvphong.Rows.Add(p.mathuephong, p.maphong, False, p.tenphong, tientrongphong, tiendv, lt.chuyenphong, lt.phuthu, lt.giamtru, hoadontraphong.gettiendattruoc(lt.mathuephong), tientrongphong + lohang.gettiendichvu(lt.mathuephong) + thuedo.tinhtienthuedo(lt.mathuephong) + lt.chuyenphong + lt.phuthu - lt.giamtru - hoadontraphong.gettiendattruoc(lt.mathuephong), lt.ghichu, lt.Get_congno, so_the, strtheodoi, lt.nhanphong, lp.tenloaiphong, p.trangthai, trangthaidien)

                    End If
                Next
            End If
            txtdichvu.Value = 0

            txttienphong.Value = 0
            txtchuyenphong.Value = 0
            txtphuthu.Value = 0
            txtgiamtru.Value = 0
            txttongtien.Value = 0
            txtdattruoc.Value = 0
            txtthanhtoan.Value = 0
            cbtatca.Checked = False
            ' Switching cbtatca off and then on makes CheckedChanged fire even if it was already
            ' ticked, so every new row gets ticked.
            cbtatca.Checked = True
            txtcongno.Value = 0
        End If
        tongtien()
        ' The debt box is only ever ticked here, never cleared.
        If txtcongno.Value > 0 Then ckbcongno.Checked = True
    End Sub

    ''' <summary>
    ''' Prices one room up to ngaygio. The branch depends on lp.theloai Mod 10: 0 uses Tien_phong
    ''' day and night pricing, 1 or 2 uses time-split Tien_ban pricing, and any other value uses a
    ''' single Tien_ban over the whole stay.
    ''' </summary>
    Private Function tinhtien(ByVal phong As phong, ByVal lp As loaiphong, ByVal tp As thuephong) As Long
        If lp.theloai Mod 10 = 0 Then
            ' With chotkiemtoan 0 the whole stay is priced from nhanphong. Mode 7 uses the
            ' rental's own price string, or the fixed giatrihopdong when that string is empty.
            If tp.chotkiemtoan = 0 Then
                If tp.hinhthuc = 7 Then
                    If tp.chuoigia = "" Then Return tp.giatrihopdong
                    Dim t As New Raltavik.Tien_phong
                    t.set(tp.chuoigia, tp.nhanphong, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                    Return t.nghingay() * setting.nhantien
                Else
                    Dim chuoigia As String = Cac_ham_dung_chung.chuoigia(lp, tp.nhanphong, ngaygio, tp.songuoi)
                    Dim t As New Raltavik.Tien_phong
                    t.set(chuoigia, tp.nhanphong, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                    ' If t.theloai rejects the stored mode, or the mode is "0", t.auto chooses one
                    ' and writes it back into tp.hinhthuc.
                    If Not t.theloai(tp.hinhthuc) Or tp.hinhthuc = "0" Then tp.hinhthuc = t.auto
                    Return t.tinhtien(tp.hinhthuc) * setting.nhantien
                End If
            Else

                'Đã được check
                Dim t As Long = chitietthuephong.tongtien(tp.mathuephong)
                ' After an audit, pricing starts from the audited total and adds only the time
                ' since timekiemtoan. If that time is not earlier than ngaygio, the audited total
                ' is returned unchanged. In mode 7 with an empty price string, t is replaced by
                ' giatrihopdong rather than added to.
                If tp.timekiemtoan < ngaygio Then

                    If tp.hinhthuc = 7 Then
                        If tp.chuoigia <> "" Then


                            Dim kt As New Raltavik.Tien_phong
                            kt.set(tp.chuoigia, tp.timekiemtoan, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                            ' If the multiplication throws, a message naming the room is shown and
                            ' t keeps the audited total.
                            Try
                                t += kt.nghingayramuon() * setting.nhantien
                            Catch ex As Exception
                                MsgBox("loi so tien qua lon " & phong.tenphong)
                            End Try
                        Else
                            t = tp.giatrihopdong
                        End If
                    Else
                        Dim chuoigia As String = Cac_ham_dung_chung.chuoigia(lp, tp.timekiemtoan, ngaygio, tp.songuoi)
                        Dim kt As New Raltavik.Tien_phong
                        kt.set(chuoigia, tp.timekiemtoan, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                        Try
                            t += kt.nghingayramuon() * setting.nhantien
                        Catch ex As Exception
                            MsgBox("loi so tien qua lon " & phong.tenphong)
                        End Try
                    End If
                End If
                Return t
            End If
        ElseIf lp.theloai Mod 10 = 2 Or lp.theloai Mod 10 = 1 Then
            ' phantachgio cuts the stay into time boundaries using
            ' setting.chuoiphantachgiokaraoke.
            Dim gio As DateTime() = phantachgio(tp.nhanphong, ngaygio, setting.chuoiphantachgiokaraoke, tp.hinhthuc)
            Dim tientrongphong As Integer = 0
            Dim chuoigia() As String = lp.chuoigia.Split(";")
            Dim phanbacxe As Integer = 0

            If chuoigia.Length >= 7 Then
                phanbacxe = strtoint(chuoigia(6))
            End If
            ' Per-segment pricing is used only when all of these hold: the stay in minutes exceeds
            ' field 3 of the room type's price string, field 6 is not 2, and there are at least
            ' two segments. Segment k runs from gio(k) to gio(k+1).
            If strtoint(chuoigia(3)) < (ngaygio - tp.nhanphong).TotalMinutes And phanbacxe <> 2 And gio.Length > 2 Then

                For k As Integer = 0 To gio.Length - 2
                    Dim s As String = Cac_ham_dung_chung.chuoigia(lp, gio(k), gio(k + 1), tp.songuoi)
                    tientrongphong += New Raltavik.Tien_ban(xoatimetre_karaoke(s), gio(k), gio(k + 1)).tienbandalamtrong
                Next
            Else
                Dim s As String = Cac_ham_dung_chung.chuoigia(lp, tp.nhanphong, ngaygio, tp.songuoi)
                tientrongphong += New Raltavik.Tien_ban(s, tp.nhanphong, ngaygio).tienbandalamtrong
            End If
            Return tientrongphong
        Else

            Dim chuoigia As String = Cac_ham_dung_chung.chuoigia(lp, tp.nhanphong, ngaygio, tp.songuoi)
            Dim ttp As New Raltavik.Tien_ban(chuoigia, tp.nhanphong, ngaygio)
            Return ttp.tienbandalamtrong
        End If
    End Function
    ''' <summary>
    ''' Changing column 2 in each row raises CellValueChanged, so tongtien runs again after each
    ''' change.
    ''' </summary>
    Private Sub cbtatca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtatca.CheckedChanged
        If cbtatca.Checked Then
            For i As Integer = 0 To dgvphong.RowCount - 1
                dgvphong.Rows(i).Cells(2).Value = True
            Next
        Else
            For i As Integer = 0 To dgvphong.RowCount - 1
                dgvphong.Rows(i).Cells(2).Value = False
            Next
        End If
    End Sub
    Private Sub dgvphong_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvphong.CellValueChanged
        ' Changes to the header row, which has index -1, are ignored.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        If e.ColumnIndex = 7 Or e.ColumnIndex = 8 Then
            ' Works on CurrentRow. A surcharge or deduction that is not a multiple of 1000 and
            ' lies strictly within ±2147483 is multiplied by setting.nhantien. For example, 50
            ' becomes 50 × setting.nhantien, while 50000 is left as typed.
            If Not (dgvphong.CurrentRow.Cells(e.ColumnIndex).Value Mod 1000 = 0) And dgvphong.CurrentRow.Cells(e.ColumnIndex).Value > -2147483 And dgvphong.CurrentRow.Cells(e.ColumnIndex).Value < 2147483 Then dgvphong.CurrentRow.Cells(e.ColumnIndex).Value *= setting.nhantien
            dgvphong.CurrentRow.Cells(10).Value = dgvphong.CurrentRow.Cells(4).Value + dgvphong.CurrentRow.Cells(5).Value + thuedo.tinhtienthuedo(dgvphong.CurrentRow.Cells(0).Value) + dgvphong.CurrentRow.Cells(6).Value + dgvphong.CurrentRow.Cells(7).Value - dgvphong.CurrentRow.Cells(8).Value - dgvphong.CurrentRow.Cells(9).Value
        End If

        tongtien()
    End Sub
    Private Sub tongtien()
        ' Every box is zeroed and then summed from ticked rows only. Deposit and debt are summed
        ' but are not part of txttongtien.
        txtdichvu.Value = 0
        txttienphong.Value = 0
        txtchuyenphong.Value = 0
        txtphuthu.Value = 0
        txtgiamtru.Value = 0
        txttongtien.Value = 0
        txtdattruoc.Value = 0
        txtthanhtoan.Value = 0
        txtcongno.Value = 0



        For i As Integer = 0 To dgvphong.Rows.Count - 1
            If dgvphong.Rows(i).Cells(2).Value = True Then
                txtdichvu.Value += dgvphong.Rows(i).Cells(5).Value
                txttienphong.Value += dgvphong.Rows(i).Cells(4).Value
                txtchuyenphong.Value += dgvphong.Rows(i).Cells(6).Value
                txtphuthu.Value += dgvphong.Rows(i).Cells(7).Value
                txtgiamtru.Value += dgvphong.Rows(i).Cells(8).Value

                txtdattruoc.Value += dgvphong.Rows(i).Cells(9).Value
                txtcongno.Value += dgvphong.Rows(i).Cells(12).Value

            End If
        Next
        ' The VAT handler is called directly so that txtvat is current before the total is formed.
        ' When VAT is off, txtvat keeps its existing value.
        If setting.layvat Then ckbvattongtien_CheckedChanged(New Object, New EventArgs)
        txttongtien.Value = txtdichvu.Value + txttienphong.Value + txtvat.Value + txtchuyenphong.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntraphong.Click
        ' thanhtoansau must be cleared before thanhtoan runs.
        thanhtoansau = False
        thanhtoan()
    End Sub

End Class
