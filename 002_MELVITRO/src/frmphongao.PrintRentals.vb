' Turns the current room rental into checkout invoice data, keeps the form's tab strip in step
' with its tab control, and manages and saves the rental-item grid. The button handler builds two
' tables. The first holds time-charge rows from tp, luutienphongkaraoke or the contract value. The
' second holds service rows from a database query and the dgv_ban_hang and dgvchothue grids. It
' then picks a customer, writes a log entry and passes everything to taohoadon.InHoaDon_TraPhong.
' Option Compare Text makes every string comparison here case-insensitive, including the
' translated button captions.
Option Compare Text
Imports Google.Apis.Drive.v3.Data
Imports MySql.Data.MySqlClient

Partial Public Class frmphongao
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs on btntraphong clicks and returns at once when no room is selected in cbbtenphong.
    ''' </summary>
    Private Sub btnintamtinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntraphong.Click
        If cbbtenphong.SelectedIndex = -1 Then Return
        Dim dt_tq As New DataTable
        ' Time-charge table: one row per billed period, with kieu marking the period kind and
        ' thanhtien and dongia as integers.
        dt_tq.Columns.Add("mathuephong", Type.GetType("System.String"))
        dt_tq.Columns.Add("date1", Type.GetType("System.DateTime"))
        dt_tq.Columns.Add("date2", Type.GetType("System.DateTime"))
        dt_tq.Columns.Add("kieu", Type.GetType("System.Int32"))
        dt_tq.Columns.Add("soluong", Type.GetType("System.Double"))
        dt_tq.Columns.Add("thanhtien", Type.GetType("System.Int32"))
        dt_tq.Columns.Add("dongia", Type.GetType("System.Int32"))
        ' VB's And does not short-circuit, so both sides are always evaluated. For example,
        ' theloai 20 gives Mod 10 = 0, so with hinhthuc 3 the early, normal and late periods of tp
        ' are used.
        If lp.theloai Mod 10 = 0 And (thuephog.hinhthuc <> 7 Or thuephog.chuoigia <> "") Then
            ' Each tp array holds the amount at index 0, start at 1, end at 2 and quantity at 3.
            ' Only the start is tested for blank, so the end must also parse in the exact
            ' "HH:mm:ss dd/MM/yyyy" format or ParseExact throws.
            If tp.som(1) <> "" Then
                Dim batdau As DateTime = DateTime.ParseExact(tp.som(1), "HH:mm:ss dd/MM/yyyy", Nothing)
                Dim ketthuc As DateTime = DateTime.ParseExact(tp.som(2), "HH:mm:ss dd/MM/yyyy", Nothing)
                ' The early period gets kieu -1, and its amount is scaled by setting.nhantien.
                dt_tq.Rows.Add(thuephog.mathuephong, batdau, ketthuc, -1, Cac_ham_dung_chung.strtoint(tp.som(3)), Cac_ham_dung_chung.strtoint(tp.som(0)) * setting.nhantien, 0)
            End If
            If tp.tien(1) <> "" Then
                Dim batdau As DateTime = DateTime.ParseExact(tp.tien(1), "HH:mm:ss dd/MM/yyyy", Nothing)
                Dim ketthuc As DateTime = DateTime.ParseExact(tp.tien(2), "HH:mm:ss dd/MM/yyyy", Nothing)
                ' The normal period gets kieu 0.
                dt_tq.Rows.Add(thuephog.mathuephong, batdau, ketthuc, 0, Cac_ham_dung_chung.strtoint(tp.tien(3)), Cac_ham_dung_chung.strtoint(tp.tien(0)) * setting.nhantien, 0)
            End If
            If tp.muon(1) <> "" Then
                Dim batdau As DateTime = DateTime.ParseExact(tp.muon(1), "HH:mm:ss dd/MM/yyyy", Nothing)
                Dim ketthuc As DateTime = DateTime.ParseExact(tp.muon(2), "HH:mm:ss dd/MM/yyyy", Nothing)
                ' The late period gets kieu 1.
                dt_tq.Rows.Add(thuephog.mathuephong, batdau, ketthuc, 1, Cac_ham_dung_chung.strtoint(tp.muon(3)), Cac_ham_dung_chung.strtoint(tp.muon(0)) * setting.nhantien, 0)
            End If

        Else
            ' hinhthuc 7 with no chuoigia bills the whole contract as one row spanning the two
            ' date pickers.
            If thuephog.hinhthuc = 7 And lp.theloai Mod 10 = 0 And thuephog.chuoigia = "" Then
                dt_tq.Rows.Add(thuephog.mathuephong, dtp1.Value, dtp2.Value, 0, 0, thuephog.giatrihopdong, 0)
            Else
                If lp.theloai Mod 10 <> 0 Then 'luu karaoke
                    If luutienphongkaraoke.Length > 0 Then
                        ' The saved array is read in groups of five: start, end, quantity, total
                        ' and unit price. With 10 entries, i takes 0 and 5, giving kieu 0 and 1
                        ' from i \ 5.
                        For i As Integer = 0 To luutienphongkaraoke.Length - 2 Step 5
                            Dim batdau As DateTime = DateTime.ParseExact(luutienphongkaraoke(i), "HH:mm:ss dd/MM/yyyy", Nothing)
                            Dim ketthuc As DateTime = DateTime.ParseExact(luutienphongkaraoke(i + 1), "HH:mm:ss dd/MM/yyyy", Nothing)
                            dt_tq.Rows.Add(thuephog.mathuephong, batdau, ketthuc, i \ 5, Cac_ham_dung_chung.strtoint(luutienphongkaraoke(i + 2)), Cac_ham_dung_chung.strtoint(luutienphongkaraoke(i + 3)), Cac_ham_dung_chung.strtoint(luutienphongkaraoke(i + 4)))
                        Next

                    End If
                End If
            End If

        End If

        ' Service table: the columns are untyped except for the two times and loai, where loai 0
        ' marks sold items and 1 marks rented items.
        Dim dt_tn As New DataTable
        dt_tn.Columns.Add("Tên DV")
        dt_tn.Columns.Add("Đơn giá")
        dt_tn.Columns.Add("Số lượng")
        dt_tn.Columns.Add("Thành tiền")
        dt_tn.Columns.Add("donvi")
        dt_tn.Columns.Add("thoigian", Type.GetType("System.DateTime"))
        dt_tn.Columns.Add("batdau", Type.GetType("System.DateTime"))
        dt_tn.Columns.Add("loai", Type.GetType("System.Int32"))
        If setting.chitiethoadon Then
            ' Pulls unprinted lot lines for this rental (lot name equals mathuephong, tllohang 2).
            ' Single quotes are doubled so the id can sit inside the SQL literal, and now() fills
            ' batdau.
            Dim tmp As DataTable = db.filltb("select chi_tiet_lo_hang.ten_dich_vu as [Tên dịch vụ], chi_tiet_lo_hang.don_gia as [Đơn giá], so_luong as [Số lượng], thanh_tien as [Thành Tiền], chi_tiet_lo_hang.don_vi , date , now() , 0 from ( lo_hang inner join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where inhoadon = 0 and lo_hang.ten_lo_hang = '" & Replace(thuephog.mathuephong, "'", "''") & "' and tllohang = 2")
            If tmp.Rows.Count > 0 Then
                For i As Integer = 0 To tmp.Rows.Count - 1
                    dt_tn.Rows.Add(tmp.Rows(i)(0), tmp.Rows(i)(1), tmp.Rows(i)(2), tmp.Rows(i)(3), tmp.Rows(i)(4), tmp.Rows(i)(5), tmp.Rows(i)(6), tmp.Rows(i)(7))
                Next
            End If

        End If
        If dgv_ban_hang.Rows.Count > 0 Then
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                If setting.chitiethoadon Then
                    ' With detailed invoices, only the quantity left after subtracting cell 6 from
                    ' cell 2 is billed. For example, 5 - 3 = 2 at a unit price of 10000 gives
                    ' 20000.
                    If dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value <> 0 Then
                        dt_tn.Rows.Add(dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(4).Value, dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value, dgv_ban_hang.Rows(i).Cells(4).Value * (dgv_ban_hang.Rows(i).Cells(2).Value - dgv_ban_hang.Rows(i).Cells(6).Value), dgv_ban_hang.Rows(i).Cells(3).Value, frmMAIN.ngaygio, frmMAIN.ngaygio, 0)
                    End If
                Else
                    ' Without detailed invoices, the full quantity in cell 2 is billed with the
                    ' total already in cell 5.
                    If dgv_ban_hang.Rows(i).Cells(2).Value <> 0 Then
                        dt_tn.Rows.Add(dgv_ban_hang.Rows(i).Cells(1).Value, dgv_ban_hang.Rows(i).Cells(4).Value, dgv_ban_hang.Rows(i).Cells(2).Value, dgv_ban_hang.Rows(i).Cells(5).Value, dgv_ban_hang.Rows(i).Cells(3).Value, frmMAIN.ngaygio, frmMAIN.ngaygio, 0)
                    End If

                End If

            Next
        End If
        If dgvchothue.Rows.Count > 0 Then
            For i As Integer = 0 To dgvchothue.Rows.Count - 1
                ' A database lookup runs for every row. Rows are listed only when the service's
                ' inhoadon flag is false and the row total in cell 5 is non-zero.
                If Not db.filltb("select inhoadon from dich_vu where ma_dich_vu = " & dgvchothue.Rows(i).Cells(0).Value).Rows(0)(0) And dgvchothue.Rows(i).Cells(5).Value <> 0 Then
                    dt_tn.Rows.Add(dgvchothue.Rows(i).Cells(1).Value, dgvchothue.Rows(i).Cells(3).Value, dgvchothue.Rows(i).Cells(2).Value, dgvchothue.Rows(i).Cells(5).Value, dgvchothue.Rows(i).Cells(4).Value, dgvchothue.Rows(i).Cells(7).Value, dgvchothue.Rows(i).Cells(6).Value, 1)
                End If
            Next
        End If


        ' Defaults to the translated walk-in customer when the guest grid gives nothing better.
        Dim kh As New khach(Cac_ham_dung_chung.dich("Khách lẻ"), "", "", "", "")
        If dgvkhach.Rows.Count > 1 Then
            Dim j As Integer = 0
            ' Only the first guest row is used. If its cell 1 parses to an id that khach.kiemtra
            ' accepts, the stored customer is loaded; otherwise one is built from cells 1 to 4.
            If khach.kiemtra(Cac_ham_dung_chung.strtoint(Convert.ToString(dgvkhach.Rows(j).Cells(1).Value))) Then kh = New khach(Cac_ham_dung_chung.strtoint(Convert.ToString(dgvkhach.Rows(j).Cells(1).Value))) Else kh = New khach(Convert.ToString(dgvkhach.Rows(j).Cells(1).Value), Convert.ToString(dgvkhach.Rows(j).Cells(2).Value), Convert.ToString(dgvkhach.Rows(j).Cells(3).Value), Convert.ToString(dgvkhach.Rows(j).Cells(4).Value), "")
        End If
        ' The log entry is written before printing, so it exists even if invoice generation fails.
        nhatky.Insert(asset.taikhoan.taikhoan, "In phòng ảo " & phong.tenphong, frmMAIN.ngaygio, phong.maphong, thuephog.mathuephong, -1)
        ' Surcharge, discount and note are copied onto thuephog because the printer reads them
        ' from that object.
        thuephog.phuthu = txtphuthu.Value
        thuephog.giamtru = txtgiamtru.Value
        thuephog.ghichu = txtghichu.Text
        ' The language, room category and room type go in as a string array, and ckxemtruoc
        ' decides whether a preview is shown.
        taohoadon.InHoaDon_TraPhong("hoadon1.html", New hoadontraphong(Cac_ham_dung_chung.dich("PA00199"), thuephog.mathuephong, "", "", cbbngoaite.Text, "", txtthanhtoan.Value, txttienphong.Value, txtdichvu.Value, txtdattruoc.Value, txttongtien.Value, txtcongno.Value, 0, txtvat.Value, 0, 0, 0, frmMAIN.ngaygio, False, 4), phong, kh, thuephog, dt_tn, ckxemtruoc.Checked, txtsoban.Value, lp, {CStr(cbngonngu.SelectedValue), CStr(lp.theloai), CStr(lp.maloaiphong)}, dt_tq)
    End Sub

    ''' <summary>
    ''' Keeps SuperTabStrip1 matched to the tab control, and any exception is discarded.
    ''' </summary>
    Private Sub SuperTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        Try


            If SuperTabControl1.SelectedTab Is tabchothue Then
                ' Steps forward until the strip tab captioned "Cho thuê" is selected.
                Do While SuperTabStrip1.SelectedTab.Text <> "Cho thuê"
                    SuperTabStrip1.SelectNextTab()
                Loop
            Else
                SuperTabStrip1.SelectedTabIndex = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Column 8 is a button that cycles a rental row's state, and tong_tien then recomputes the
    ''' totals.
    ''' </summary>
    Private Sub dgvchothue_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvchothue.CellContentClick
        If e.ColumnIndex = 8 And e.RowIndex >= 0 Then
            ' "Hủy" only removes the row from the grid; nothing is written to the database here.
            If dgvchothue.CurrentRow.Cells(8).Value.ToString() = Cac_ham_dung_chung.dich("Hủy") Then
                dgvchothue.Rows.RemoveAt(e.RowIndex)
            Else
                If dgvchothue.CurrentRow.Cells(8).Value.ToString() = Cac_ham_dung_chung.dich("Trả đồ") Then
                    dgvchothue.CurrentRow.Cells(8).Value = Cac_ham_dung_chung.dich("Hủy trả")
                    ' Cell 12 marks the row for luuchothue, and cell 10 carries the returned state
                    ' into the saved thuedo.
                    dgvchothue.CurrentRow.Cells(12).Value = True
                    dgvchothue.CurrentRow.Cells(10).Value = 1
                Else
                    If dgvchothue.CurrentRow.Cells(8).Value.ToString() = Cac_ham_dung_chung.dich("Hủy trả") Then
                        dgvchothue.CurrentRow.Cells(8).Value = Cac_ham_dung_chung.dich("Trả đồ")
                        dgvchothue.CurrentRow.Cells(12).Value = False
                        dgvchothue.CurrentRow.Cells(10).Value = 0
                    End If
                End If
            End If
            tong_tien()
        End If
    End Sub
    ''' <summary>
    ''' Saves rental rows flagged in cell 12, creating a lot only when something actually needs a
    ''' lot line.
    ''' </summary>
    Private Sub luuchothue()
        Dim luu As Boolean = False
        If dgvchothue.Rows.Count > 0 Then
            For i As Integer = 0 To dgvchothue.Rows.Count - 1
                If CBool(dgvchothue.Rows(i).Cells(12).Value) Then
                    ' An empty cell 11 means the rental has no stored id yet and must be inserted.
                    If dgvchothue.Rows(i).Cells(11).Value.ToString = "" Then
                        luu = True
                        Exit For
                    ElseIf dgvchothue.Rows(i).Cells(8).Value.ToString = Cac_ham_dung_chung.dich("Hủy trả") Then
                        luu = True
                        Exit For
                    End If


                End If


            Next
        End If
        If luu Then
            ' A single lot of type 5 labelled "Cho thuê" groups every line written in this save.
            Dim lohang As New lohang(0, thuephog.mathuephong, 0, 0, "Cho thuê", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 5, phong.maphong)
            lohang.Insert()
            For i As Integer = 0 To dgvchothue.Rows.Count - 1
                If CBool(dgvchothue.Rows(i).Cells(12).Value) Then
                    ' Every flagged row becomes a thuedo, whether it is new or already stored.
                    Dim td As New thuedo(0, dgvchothue.Rows(i).Cells(0).Value, dgvchothue.Rows(i).Cells(2).Value, dgvchothue.Rows(i).Cells(3).Value, dgvchothue.Rows(i).Cells(13).Value, dgvchothue.Rows(i).Cells(1).Value, dgvchothue.Rows(i).Cells(4).Value, thuephog.mathuephong, dgvchothue.Rows(i).Cells(6).Value, dgvchothue.Rows(i).Cells(7).Value, dgvchothue.Rows(i).Cells(10).Value, 0, dgvchothue.Rows(i).Cells(5).Value, dgvchothue.Rows(i).Cells(14).Value)

                    If dgvchothue.Rows(i).Cells(11).Value.ToString = "" Then
                        td.Insert()
                        ' A new rental adds a lot line with -1, using lohang.malohang as read
                        ' after lohang.Insert.
                        Dim ctlh As New chitietlohang(td.madichvu, 1, 0, lohang.malohang, 0, dgvchothue.Rows(i).Cells(13).Value, 0, td.tendichvu, td.donvi, dgvchothue.Rows(i).Cells(13).Value, -1, 0)
                        ctlh.Insert()
                    Else
                        ' An existing rental reuses its id from cell 11 and is updated rather than
                        ' inserted.
                        td.mathue = dgvchothue.Rows(i).Cells(11).Value
                        td.Update()
                        ' Reversing a return adds a lot line with 1. Flagged rows without that
                        ' caption are only updated and add no lot line.
                        If dgvchothue.Rows(i).Cells(8).Value.ToString = Cac_ham_dung_chung.dich("Hủy trả") Then
                            Dim ctlh As New chitietlohang(td.madichvu, 1, 0, lohang.malohang, 0, dgvchothue.Rows(i).Cells(13).Value, 0, td.tendichvu, td.donvi, dgvchothue.Rows(i).Cells(13).Value, 1, 0)
                            ctlh.Insert()
                        End If

                    End If

                End If
            Next
        End If
    End Sub

End Class
