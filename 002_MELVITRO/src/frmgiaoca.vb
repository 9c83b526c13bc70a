Option Compare Text
Public Class frmgiaoca
    ''' <summary>
    ''' run stays False while Load fills the controls, so txtsotien_ValueChanged does not recompute
    ''' txtcon from half-set values; Load sets it to True only after all amounts and the grid are
    ''' loaded.
    ''' </summary>
    Dim run = False
    ''' <summary>
    ''' ftonkho and ftinhtrang hold the report form currently embedded in each tab, so the tab
    ''' handler can dispose the previous instance before it creates a new one.
    ''' </summary>
    Dim ftonkho As frmbaocaotonkho
    Dim ftinhtrang As frmbaocaotinhtrangphong
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; every query here that uses the account name passes it through this first.
    ''' </summary>
    Private Function chuoisql(s As String) As String
        Return Replace(s, "'", "''")
    End Function

    Private Sub frmgiaoca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If license.quanlychinh = 4 Then tinhtrangphong.Text = dich("Các bàn hiện tại")
        ' When setting.suatiengiaoca is False the amount box is read-only, so the handed-over
        ' amount stays the computed one.
        txtsotien.IsInputReadOnly = Not setting.suatiengiaoca
        ' The receiver list holds every account in nguoi_dung; its text is cleared so no receiver
        ' is preselected.
        cbbnvnhan.DataSource = db.filltb("select tai_khoan from nguoi_dung")
        cbbnvnhan.ValueMember = "tai_khoan"
        cbbnvnhan.DisplayMember = "tai_khoan"
        cbbnvnhan.Text = ""

        ' Sums tien_thanh_toan of this account's invoices with tt = 0 whose payment type has
        ' loaitien 0 or has no match in the left join.
        Dim tiendathanhtoan = strtodouble(db.filltb("select sum(tien_thanh_toan) from hoa_don_tra_phong left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite where nhan_vien = '" & chuoisql(taikhoan.taikhoan) & "' and tt = 0 and ( loaitien = 0 or loaitien is null ) ").Rows(0)(0).ToString)
        ' Above 1,000,000,000 the settle-on-handover setting is switched on in memory and saved
        ' through Update_value2, so the settlement branch in btngiaoca_Click runs for this
        ' handover.
        If tiendathanhtoan > 1000000000 And Not setting.thanhkhoankhigiaoca Then
            setting.thanhkhoankhigiaoca = True
            setting.Update_value2(76, 1)
        End If
        ' giaocho sums handovers this account gave that still have tt1 = 0; nhandugiao sums
        ' handovers it received that still have tt2 = 0.
        Dim giaocho = strtodouble(db.filltb("select sum(so_tien) from giao_ca where nv_giao = '" & chuoisql(taikhoan.taikhoan) & "' and tt1=0").Rows(0)(0).ToString)
        Dim nhandugiao = strtodouble(db.filltb("select sum(so_tien) from giao_ca where nv_nhan = '" & chuoisql(taikhoan.taikhoan) & "' and tt2=0").Rows(0)(0).ToString)
        Dim tienthu = frm_gd_noi_bo.tienthungoai(taikhoan.taikhoan)
        Dim tienchi = frm_gd_noi_bo.tienchi(taikhoan.taikhoan)
        txtnvgiao.Text = taikhoan.taikhoan

        ' Expected cash is tinhtonno + paid invoices − given + received + tienthu − tienchi, e.g.
        ' 500,000 + 2,000,000 − 300,000 + 100,000 + 50,000 − 20,000 = 2,330,000.
        txtsotien.Value = nguoidung.tinhtonno(taikhoan.taikhoan) + tiendathanhtoan - giaocho + nhandugiao + tienthu - tienchi
        ' txtquy keeps the computed total and txtcon starts at 0; because run is still False these
        ' assignments do not trigger the recompute in txtsotien_ValueChanged.
        txtquy.Value = txtsotien.Value
        txtcon.Value = 0
        cbngonngu.DataSource = mauhoadon.filltb()
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu
        txtsoban.Value = setting.sobanin
        ckxemtruoc.Checked = setting.xemtruocin
        bctonkho.Visible = phanquyen2(55)
        ' The ledger is loaded before run becomes True, and dich(Me) runs last so it covers all
        ' controls.
        loaddgvquy()
        run = True
        dich(Me)

    End Sub

    Private Sub btngiaoca_Click(sender As Object, e As EventArgs) Handles btngiaoca.Click
        tb.Text = ""
        ' Both accounts are checked with the md5 of the typed password; the first failure shows a
        ' message in tb and stops before anything is written.
        If Not nguoidung.kiemtra(txtnvgiao.Text, mahoa.md5(txtpassnvgiao.Text)) Then
            tb.Text = dich("Nhân viên giao ca không hợp lệ")
            Exit Sub
        End If
        If Not nguoidung.kiemtra(cbbnvnhan.Text, mahoa.md5(txtpassnvnhan.Text)) Then
            tb.Text = dich("Nhân viên nhận giao ca không hợp lệ")
            Exit Sub
        End If
        If MsgBox(dich("Bạn muốn giao số tiền " & themdau(txtsotien.Value) & " cho " & cbbnvnhan.Text & " phải không ?"), MsgBoxStyle.Question + vbYesNo, dich("Đồng ý")) = MsgBoxResult.No Then Exit Sub
        Dim gc As giaoca
        ' The record stores the giver, receiver, handed amount, fund total and remainder, stamped
        ' with frmMAIN.ngaygio.
        gc = New giaoca(frmMAIN.ngaygio, txtnvgiao.Text, cbbnvnhan.Text, txtsotien.Value, txtquy.Value, txtcon.Value)
        gc.Insert()
        ' In settle mode the giver's open records are marked settled and txtcon is stored as the
        ' remaining balance; the log entry uses taikhoan before the session switches below.
        If setting.thanhkhoankhigiaoca Then
            giaoca.Updatett()
            nguoidung.Settonno(txtnvgiao.Text, txtcon.Value, frmMAIN.ngaygio)
            chiphi.Updatett(txtnvgiao.Text)
            hoadontraphong.Updatett_tienmat(txtnvgiao.Text)
            nhatky.Insert(taikhoan.taikhoan, "Thanh khoản khi giao ca từ tài khoản " & txtnvgiao.Text, frmMAIN.ngaygio, 0, "", -1)
        End If
        nhatky.Insert(txtnvgiao.Text, txtnvgiao.Text & " giao ca cho " & cbbnvnhan.Text & " số tiền = " & themdau(txtsotien.Value), frmMAIN.ngaygio, 0, "", -1)
        ' The session passes to the receiver: taikhoan and nhomtaikhoan are replaced, the main
        ' label is rebuilt and permissions are reapplied, so later code and log entries run as the
        ' receiver.
        taikhoan = New nguoidung(cbbnvnhan.Text)
        nhomtaikhoan = New nhomnguoidung(taikhoan.manhomnguoidung)
        frmMAIN.lblChuChay.Text = dich("Tên người dùng") & ": " & taikhoan.tennguoidung & " - " & dich("Thuộc nhóm") & ": " & nhomtaikhoan.tennhom
        nhatky.Insert(taikhoan.taikhoan, "Đăng nhập hệ thống tự động sau giao ca", frmMAIN.ngaygio, 0, "", -1)
        frmMAIN.phan_cap_quyen()
        If setting.guimailgiaoca Then
            Try
                ' With dates sorted newest first, Rows(1) is the handover before the one just
                ' inserted and starts the mailed period; with fewer than two rows, or any mail
                ' error, the empty Catch skips sending without a message.
                Dim ngay1 = CDate(db.filltb("select date from giao_ca order by date desc").Rows(1)(0))
                gui_mai.sentmailgiaoca(ngay1, frmMAIN.ngaygio, txtnvgiao.Text, CInt(txtsotien.Value), cbbnvnhan.Text)
            Catch ex As Exception

            End Try
        End If
        MsgBox("Giao ca thành công")
        ' Printing and the zalo notice run after Close and read the controls and gc.thoigian;
        ' Dispose at the end releases the form.
        Me.Close()
        If ckinhoadon.Checked Then taohoadon.InHoaDon_Giaoca("hoadon_giaoca.html", New nguoidung(txtnvgiao.Text), New nguoidung(cbbnvnhan.Text), txtquy.Value, txtsotien.Value, txtcon.Value, gc.thoigian, ckxemtruoc.Checked, txtsoban.Value, New String() {cbngonngu.SelectedValue})
        ' CInt rounds the fund and handed amounts to whole numbers for the notice.
        zalo.tbgiaoca(txtnvgiao.Text, cbbnvnhan.Text, CInt(txtquy.Value), CInt(txtsotien.Value))
        Me.Dispose()
    End Sub

    Private Sub txtsotien_Leave(sender As Object, e As EventArgs) Handles txtsotien.Leave
        intergerinput_Leave(txtsotien)
    End Sub

    Private Sub SuperTabControl1_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        ' Every time the stock tab is selected, the old report is disposed and a new borderless,
        ' maximized child form is shown in its panel; any other tab rebuilds the room-status
        ' report the same way, so reports reload on each switch.
        If SuperTabControl1.SelectedTab Is (bctonkho) Then
            If ftonkho IsNot Nothing Then ftonkho.Dispose()
            Dim f As New frmbaocaotonkho
            ftonkho = f
            f.TopLevel = False
            f.FormBorderStyle = FormBorderStyle.None
            f.Parent = SuperTabControlPanel1
            f.WindowState = FormWindowState.Maximized
            f.Show()
        Else
            If ftinhtrang IsNot Nothing Then ftinhtrang.Dispose()
            Dim f As New frmbaocaotinhtrangphong
            ftinhtrang = f
            f.TopLevel = False
            f.FormBorderStyle = FormBorderStyle.None
            f.Parent = SuperTabControlPanel2
            f.WindowState = FormWindowState.Maximized
            f.Show()
        End If
    End Sub

    Private Sub txtsotien_ValueChanged(sender As Object, e As EventArgs) Handles txtsotien.ValueChanged
        If run Then
            ' Remainder = fund − handed amount, e.g. 2,330,000 − 2,000,000 = 330,000 kept by the
            ' giver; CInt rounds it.
            txtcon.Value = CInt(txtquy.Value - txtsotien.Value)
        End If
    End Sub

    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        Dim tb As New DataTable
        tb.Columns.Add("taikhoan", GetType(String))
        tb.Columns.Add("thoigian", GetType(DateTime))
        tb.Columns.Add("noidung", GetType(String))
        tb.Columns.Add("thu", GetType(Integer))
        tb.Columns.Add("chi", GetType(Integer))
        tb.Columns.Add("quy", GetType(Integer))
        ' Rows are copied from the grid in displayed order, so the export keeps the time sorting
        ' and the running Quỹ values.
        For i = 0 To dgvquy.Rows.Count - 1
            tb.Rows.Add(dgvquy.Rows(i).Cells(0).Value, dgvquy.Rows(i).Cells(1).Value, dgvquy.Rows(i).Cells(2).Value, dgvquy.Rows(i).Cells(3).Value, dgvquy.Rows(i).Cells(4).Value, dgvquy.Rows(i).Cells(5).Value)
        Next
        exportxls.export("baocaoquy.xls", tb, {dich("Báo cáo quỹ"), dich("Thời gian") & " " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {}, True, True, "")
    End Sub

    ''' <summary>
    ''' Builds a ledger of the current account's unsettled cash movements from four sources, then
    ''' fills a running balance; Load calls it before the form is shown.
    ''' </summary>
    Public Sub loaddgvquy()
        Dim tb0 As New DataTable
        tb0.Columns.Add("Tài khoản", GetType(String))
        tb0.Columns.Add("Thời gian", GetType(Date))
        tb0.Columns.Add("Nội dung", GetType(String))
        tb0.Columns.Add("Thu", GetType(Integer))
        tb0.Columns.Add("Chi", GetType(Integer))
        tb0.Columns.Add("Quỹ", GetType(Integer))

        ' A non-zero con_lai becomes an opening Thu row dated chot_cong_no.
        Dim tb = db.filltb("select tai_khoan as [Tài khoản], chot_cong_no as [Thời gian], 'Còn tồn ' as [Nội dung] , con_lai as [Thu], 0 as [Chi], 0 as [Quỹ] from nguoi_dung where con_lai <> 0 and tai_khoan = '" & chuoisql(taikhoan.taikhoan) & "'")
        If tb.Rows.Count > 0 Then
            For k = 0 To tb.Rows.Count - 1
                tb0.Rows.Add(tb.Rows(k)(0), tb.Rows(k)(1), tb.Rows(k)(2), tb.Rows(k)(3), tb.Rows(k)(4), tb.Rows(k)(5))
            Next
        End If
        ' Unsettled invoices use the same filter as the Load total, so the ledger and the expected
        ' amount agree; the note joins ghi_chu and ma_hd.
        tb = db.filltb("SELECT nhan_vien, date, ghi_chu , ma_hd , tien_thanh_toan FROM hoa_don_tra_phong left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite  where tt = 0 and  ( loaitien = 0 or loaitien is null ) and nhan_vien = '" & chuoisql(taikhoan.taikhoan) & "'")
        If tb.Rows.Count > 0 Then
            For k = 0 To tb.Rows.Count - 1
                tb0.Rows.Add(tb.Rows(k)(0), tb.Rows(k)(1), tb.Rows(k)(2) & " " & tb.Rows(k)(3), tb.Rows(k)(4), 0, 0)
            Next
        End If

        ' Unsettled chi_phi rows add thungoai as Thu and chiphi as Chi.
        tb = db.filltb("SELECT nv, date, noi_dung , thungoai , chiphi  FROM chi_phi where tt = 0 and nv = '" & chuoisql(taikhoan.taikhoan) & "'")
        If tb.Rows.Count > 0 Then
            For k = 0 To tb.Rows.Count - 1
                tb0.Rows.Add(tb.Rows(k)(0), tb.Rows(k)(1), tb.Rows(k)(2), tb.Rows(k)(3), tb.Rows(k)(4), 0)
            Next
        End If


        ' A row can match as giver or as receiver, so each side is checked again before it is
        ' added: giving is Chi, receiving is Thu.
        tb = db.filltb("select date, nv_giao, nv_nhan, so_tien, tt1, tt2 from giao_ca where ( tt1 = 0 and nv_giao = '" & chuoisql(taikhoan.taikhoan) & "' ) or ( tt2 = 0 and nv_nhan = '" & chuoisql(taikhoan.taikhoan) & "' ) ")
        If tb.Rows.Count > 0 Then
            For k = 0 To tb.Rows.Count - 1
                If tb.Rows(k)(4) = False And tb.Rows(k)(1).ToString = taikhoan.taikhoan Then tb0.Rows.Add(tb.Rows(k)(1), tb.Rows(k)(0), tb.Rows(k)(1) & " giao ca cho " & tb.Rows(k)(2), 0, tb.Rows(k)(3), 0)
                If tb.Rows(k)(5) = False And tb.Rows(k)(2).ToString = taikhoan.taikhoan Then tb0.Rows.Add(tb.Rows(k)(2), tb.Rows(k)(0), tb.Rows(k)(2) & " nhận giao ca từ " & tb.Rows(k)(1), tb.Rows(k)(3), 0, 0)
            Next
        End If

        ' Sorting goes through DefaultView, so the grid shows rows by time while tb0 keeps its
        ' insertion order.
        tb0.DefaultView.Sort = "[Thời gian] asc"
        dgvquy.DataSource = tb0
        ' Column sorting is disabled because the running balance below is computed in the
        ' displayed order and a re-sort would leave stale totals.
        dgvquy.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
        ' First row Quỹ = Thu − Chi, each later row = previous Quỹ + Thu − Chi; Thu 500,000, Chi
        ' 200,000, Thu 100,000 give 500,000, 300,000, 400,000.
        If dgvquy.Rows.Count > 0 Then
            For i = 0 To dgvquy.Rows.Count - 1
                If i = 0 Then
                    dgvquy.Rows(i).Cells(5).Value = dgvquy.Rows(i).Cells(3).Value - dgvquy.Rows(i).Cells(4).Value
                Else
                    dgvquy.Rows(i).Cells(5).Value = dgvquy.Rows(i - 1).Cells(5).Value + dgvquy.Rows(i).Cells(3).Value - dgvquy.Rows(i).Cells(4).Value
                End If
            Next
        End If
    End Sub

    Private Sub dgvquy_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvquy.CellFormatting
        Dim sIndex As Integer = e.ColumnIndex
        ' Integer and Double columns get thousands separators and show 0 for nulls; the style is
        ' set per column on each formatting event.
        If dgvquy.Columns(sIndex).ValueType = Type.GetType("System.Int32") Or dgvquy.Columns(sIndex).ValueType = Type.GetType("System.Double") Then
            dgvquy.Columns(sIndex).DefaultCellStyle.Format = "#,##0.###"
            dgvquy.Columns(sIndex).DefaultCellStyle.NullValue = "0"
        End If
        If dgvquy.Columns(sIndex).ValueType = Type.GetType("System.DateTime") Then
            dgvquy.Columns(sIndex).DefaultCellStyle.Format = "HH:mm dd/MM/yy"
        End If
        ' The row header shows a 1-based row number.
        dgvquy.Rows(e.RowIndex).HeaderCell.Value = CStr(e.RowIndex + 1)
    End Sub


    Private Sub frmgiaoca_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' Cancelling stops the default help cursor; when online a help page is chosen by
        ' license.quanlychinh, otherwise help<quanlychinh>.pdf then help.pdf is opened from the
        ' startup folder, and a message appears if neither exists.
        e.Cancel = True
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                Process.Start("https://help.example/hdbida/index.htm?#rhsyns=%20&t=Giao_ca.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://help.example/hdbida/index.htm?#rhsyns=%20&t=Giao_ca.htm")
            Else
                Process.Start("https://help.example/hdhotel/index.htm?#rhsyns=%20&t=Giao_ca.htm")
            End If
        Else
            If IO.File.Exists(Application.StartupPath + "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath + "/help" & license.quanlychinh & ".pdf")
            ElseIf IO.File.Exists(Application.StartupPath + "/help.pdf") Then
                Process.Start(Application.StartupPath + "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If

    End Sub
End Class
