' Settles the cash each staff account holds. Load binds the selectors, builds a chronological
' ledger through loaddgvquy and then runs cbbnv_SelectedIndexChanged, which reloads the totals
' through the tien* functions and shows running balances for the chosen account or for everyone.
' Confirming in btnthanhtoan_Click stores the remaining debt, writes the logs and flags the
' account's pending records as settled; the ledger and totals are then rebuilt so those records
' drop out. Option Compare Text makes the string = and <> tests here case-insensitive, including
' the account matching in the grid loops.
Option Compare Text
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Public Class frm_gd_noi_bo
    ''' <summary>
    ''' Stays False until Load has built the ledger, so the SelectedIndexChanged events raised while
    ''' cbbnv is being filled and bound return at once instead of querying totals or touching a grid
    ''' that has no DataSource yet.
    ''' </summary>
    Dim run As Boolean = False
    Private Sub frm_gd_noi_bo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without right 22, both the settle button and the button that opens frmthutienthe are
        ' disabled.
        If Not phanquyen2(22) Then
            btnthanhtoan.Enabled = False
            ButtonX1.Enabled = False
        End If
        cbngonngu.DataSource = mauhoadon.filltb()
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu
        txtsoban.Value = sobanin
        ckxemtruoc.Checked = xemtruocin
        cbbnv.SelectedIndex = 0
        ' A blank-account row is inserted at index 0 under the translated "all" label. Throughout
        ' the form, index 0 means every account, and the "" value sends each tien* function down
        ' its unfiltered branch.
        Dim dt As DataTable = nguoidung.filltb()
        Dim _row As DataRow = dt.NewRow
        _row(0) = ""
        _row(1) = dich("Tất cả")
        dt.Rows.InsertAt(_row, 0)
        cbbnv.DataSource = dt
        cbbnv.DisplayMember = nguoidung._tennguoidung
        cbbnv.ValueMember = nguoidung._taikhoan
        ' Without right 21, the user is locked to their own entry, found by matching the combo's
        ' display text exactly against their user name.
        If Not phanquyen2(21) Then
            cbbnv.SelectedIndex = cbbnv.FindStringExact(taikhoan.tennguoidung)
            cbbnv.Enabled = False
        Else
            cbbnv.SelectedIndex = 0
        End If
        ' The ledger must exist before run is set. The handler is then called by hand because
        ' every selection event during binding was ignored.
        loaddgvquy()
        run = True
        cbbnv_SelectedIndexChanged(sender, e)

    End Sub
    ''' <summary>
    ''' Rebuilds the ledger from scratch. Every row carries an account, a time, a description and a
    ''' Thu or Chi amount. Quỹ is left at 0 here and filled in later by cbbnv_SelectedIndexChanged,
    ''' in display order.
    ''' </summary>
    Sub loaddgvquy()
        Dim dt As New DataTable
        dt.Columns.Add("Tài khoản", GetType(System.String))
        dt.Columns.Add("Thời gian", GetType(System.DateTime))
        dt.Columns.Add("Nội dung", GetType(System.String))
        dt.Columns.Add("Thu", GetType(System.Int32))
        dt.Columns.Add("Chi", GetType(System.Int32))
        dt.Columns.Add("Quỹ", GetType(System.Int32))

        ' Each user whose carried-over balance con_lai is nonzero gives an opening row: the
        ' balance is the Thu amount, dated at chot_cong_no.
        Dim nguon As DataTable = db.filltb("select tai_khoan as [Tài khoản], chot_cong_no as [Thời gian], 'Còn tồn ' as [Nội dung] , con_lai as [Thu], 0 as [Chi], 0 as [Quỹ] from nguoi_dung where con_lai <> 0 ")
        If nguon.Rows.Count > 0 Then
            For index8 As Integer = 0 To nguon.Rows.Count - 1
                dt.Rows.Add((nguon.Rows(index8)(0)), (nguon.Rows(index8)(1)), (nguon.Rows(index8)(2)), (nguon.Rows(index8)(3)), (nguon.Rows(index8)(4)), (nguon.Rows(index8)(5)))
            Next
        End If

        ' Unsettled invoices (tt = 0) whose payment method has loaitien 0 or matches no row in the
        ' left join. The description is the note followed by the invoice code, and the paid amount
        ' is income. tienthu sums this same set.
        nguon = db.filltb("SELECT nhan_vien, date, ghi_chu , ma_hd , tien_thanh_toan FROM hoa_don_tra_phong left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite  where tt = 0 and  ( loaitien = 0 or loaitien is null ) ")
        If nguon.Rows.Count > 0 Then
            For index8 As Integer = 0 To nguon.Rows.Count - 1
                dt.Rows.Add((nguon.Rows(index8)(0)), (nguon.Rows(index8)(1)), nguon.Rows(index8)(2) & " " & nguon.Rows(index8)(3), nguon.Rows(index8)(4), 0, 0)
            Next
        End If
        ' Unsettled expense rows put thungoai under Thu and chiphi under Chi, matching what
        ' tienthungoai and tienchi sum.
        nguon = db.filltb("SELECT nv, date, noi_dung , thungoai , chiphi  FROM chi_phi where tt = 0")
        If nguon.Rows.Count > 0 Then
            For index8 As Integer = 0 To nguon.Rows.Count - 1
                dt.Rows.Add((nguon.Rows(index8)(0)), (nguon.Rows(index8)(1)), (nguon.Rows(index8)(2)), nguon.Rows(index8)(3), nguon.Rows(index8)(4), 0)
            Next
        End If

        ' A handover pending on either side gives up to two rows. If tt1 is unset, the giver gets
        ' the amount as Chi; if tt2 is unset, the receiver gets it as Thu. For example, 500,000
        ' handed from A to B with neither flag set gives A a 500,000 Chi row and B a 500,000 Thu
        ' row, which cancel out in the all-accounts balance.
        nguon = db.filltb("select date, nv_giao, nv_nhan, so_tien, tt1, tt2 from giao_ca where tt1 = 0 or tt2 = 0")
        If nguon.Rows.Count > 0 Then
            For index8 As Integer = 0 To nguon.Rows.Count - 1
                If nguon.Rows(index8)(4) = False Then
                    dt.Rows.Add((nguon.Rows(index8)(1)), nguon.Rows(index8)(0), nguon.Rows(index8)(1) & " giao ca cho " & nguon.Rows(index8)(2), 0, (nguon.Rows(index8)(3)), 0)
                End If
                If nguon.Rows(index8)(5) = False Then
                    dt.Rows.Add((nguon.Rows(index8)(2)), nguon.Rows(index8)(0), nguon.Rows(index8)(2) & " nhận giao ca từ " & nguon.Rows(index8)(1), (nguon.Rows(index8)(3)), 0, 0)
                End If
            Next
        End If

        ' Every running balance depends on row order. Sorting the view by time and making every
        ' column unsortable keeps the grid in chronological order, so clicking a header cannot
        ' reorder the rows.
        dt.DefaultView.Sort = "[Thời gian] asc"
        dgvquy.DataSource = dt
        dgvquy.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvquy.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
    End Sub
    ''' <summary>
    ''' Sums the same cash invoices that loaddgvquy lists. SUM over no rows returns NULL, whose
    ''' ToString is empty text, and that text is what reaches strtodouble.
    ''' </summary>
    Function tienthu(tendangnhap As String) As Double
        If tendangnhap = "" Then
            Return strtodouble(db.filltb("select sum(tien_thanh_toan) from hoa_don_tra_phong left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite  where tt = 0 and  ( loaitien = 0 or loaitien is null ) ").Rows(0)(0).ToString)
        Else
            Return strtodouble(db.filltb("select sum(tien_thanh_toan) from hoa_don_tra_phong  left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite  where nhan_vien = '" & tendangnhap.Replace("'", "''") & "' and tt = 0 and   ( loaitien = 0 or loaitien is null ) ").Rows(0)(0).ToString)
        End If
    End Function
    ''' <summary>
    ''' The carried-over debt comes from nguoidung.tinhtonno, either for every user or for the named
    ''' account.
    ''' </summary>
    Function tienno(tendangnhap As String) As Double
        If tendangnhap = "" Then
            Return nguoidung.tinhtonno()
        Else
            Return nguoidung.tinhtonno(tendangnhap)
        End If
    End Function
    ''' <summary>
    ''' Totals the unsettled expenses (tt = 0) for everyone, or for the account in nv.
    ''' </summary>
    Function tienchi(tendangnhap As String) As Integer
        If tendangnhap = "" Then
            Return strtoint(db.filltb("select sum(chiphi) from chi_phi where tt=0").Rows(0)(0).ToString)
        Else
            Return strtoint(db.filltb("select sum(chiphi) from chi_phi where nv = '" & tendangnhap.Replace("'", "''") & "' and tt=0").Rows(0)(0).ToString)
        End If
    End Function
    ''' <summary>
    ''' Totals the unsettled outside receipts, filtered the same way as tienchi.
    ''' </summary>
    Function tienthungoai(tendangnhap As String) As Double
        If tendangnhap = "" Then
            Return strtodouble(db.filltb("select sum(thungoai) from chi_phi where tt=0").Rows(0)(0).ToString)
        Else
            Return strtodouble(db.filltb("select sum(thungoai) from chi_phi where nv = '" & tendangnhap.Replace("'", "''") & "' and tt=0").Rows(0)(0).ToString)
        End If
    End Function
    ''' <summary>
    ''' Totals handovers received whose receiving side (tt2) is still unsettled. These raise what
    ''' the account owes.
    ''' </summary>
    Private Function tiennhancatruoc(tendangnhap As String) As Double
        Dim t As Integer = 0
        If tendangnhap = "" Then
            t = strtodouble(db.filltb("select sum(so_tien) from giao_ca where tt2=0").Rows(0)(0).ToString)
        Else
            t = strtoint(db.filltb("select sum(so_tien) from giao_ca where nv_nhan = '" & tendangnhap.Replace("'", "''") & "' and tt2=0").Rows(0)(0).ToString)
        End If
        Return t
    End Function
    ''' <summary>
    ''' Totals handovers given whose giving side (tt1) is still unsettled. These lower what the
    ''' account owes.
    ''' </summary>
    Private Function tiengiaocasau(tendangnhap As String) As Double
        Dim t As Integer = 0
        If tendangnhap = "" Then
            t = strtodouble(db.filltb("select sum(so_tien) from giao_ca where tt1=0").Rows(0)(0).ToString)
        Else
            t = strtodouble(db.filltb("select sum(so_tien) from giao_ca where nv_giao = '" & tendangnhap.Replace("'", "''") & "' and tt1=0").Rows(0)(0).ToString)
        End If
        Return t
    End Function
    ''' <summary>
    ''' Remaining debt is total minus collected, plus received handovers, minus given handovers,
    ''' minus expenses, plus outside receipts. Take debt 100,000 and revenue 900,000, so the total
    ''' is 1,000,000, with 300,000 received, 150,000 given, 200,000 expenses and 50,000 receipts.
    ''' Collecting 800,000 leaves 200,000 owing.
    ''' </summary>
    Private Sub btnthanhtoan_Click(sender As Object, e As EventArgs) Handles btnthanhtoan.Click

        tb.Text = ""

        txtconno.Value = txttongtien.Value - txtthu.Value + txtnhancatruoc.Value - txtgiaocasau.Value - txtchiphi.Value + txttienthungoai.Value
        ' Refuses to settle when the collected amount, the carried debt and the total are all
        ' zero.
        If txtthu.Value = 0 And txtsonoconton.Value = 0 And txttongtien.Value = 0 Then
            tb.Text = dich("Số tiền thu không hợp lệ")
            Exit Sub
        End If
        If MsgBox(dich("Bạn muốn thanh khoản số tiền " & themdau(txtthu.Value) & " của " & cbbnv.Text & " phải không ?"), vbYesNo + vbQuestion, dich("Đồng ý")) = vbNo Then Exit Sub
        Dim dt As New DataTable
        ' For a single account, the new debt is stored with the current time and both journals are
        ' written. That account's expenses, cash invoices and handovers are then flagged settled,
        ' so the next ledger build and the sums leave them out.
        If cbbnv.SelectedIndex <> 0 Then
            nguoidung.Settonno(cbbnv.SelectedValue, txtconno.Value, frmMAIN.ngaygio)
            nhatkythutien.Insert(frmMAIN.ngaygio, txtsonoconton.Value, txttogdoanhthu.Value, txtthu.Value, cbbnv.SelectedValue, txtconno.Value, taikhoan.taikhoan)
            Dim nguoithunhan As String = cbbnv.Text
            nhatky.Insert(taikhoan.taikhoan, "Thu tiền từ tài khoản " & cbbnv.SelectedValue & " số tiền = " & txtthu.Value, frmMAIN.ngaygio, 0, "", -1)
            chiphi.Updatett(cbbnv.SelectedValue)
            hoadontraphong.Updatett_tienmat(cbbnv.SelectedValue)

            giaoca.Updatett(cbbnv.SelectedValue)

            tb.Text = dich("Thanh khoản thành công")
            If ckinhoadon.Checked = True Then
                InHoaDon_Thanhkhoan("hoadon_thanhkhoan.html", frmMAIN.ngaygio, taikhoan, nguoithunhan, txtsonoconton.Value, txttogdoanhthu.Value, txtthu.Value, txtconno.Value, ckxemtruoc.Checked, txtsoban.Value, cbngonngu.SelectedValue)
            End If
        Else
            ' For every account, Settonno gets only the time, and the collection journal records
            ' the combo text instead of an account. txtthu is read-only in this mode, so the
            ' amount collected is always the suggested one.
            nguoidung.Settonno(frmMAIN.ngaygio)
            nhatkythutien.Insert(frmMAIN.ngaygio, txtsonoconton.Value, txttogdoanhthu.Value, txtthu.Value, cbbnv.Text, txtconno.Value, taikhoan.taikhoan)
            ' The printed receipt names the payer with this untranslated literal.
            Dim tatca As String = "Tất cả"
            nhatky.Insert(taikhoan.taikhoan, "Thu tiền tất cả số tiền = " & txtthu.Value, frmMAIN.ngaygio, 0, "", -1)
            chiphi.Updatett()
            hoadontraphong.Updatett_tienmat()

            giaoca.Updatett()

            tb.Text = dich("Thanh khoản thành công")
            If ckinhoadon.Checked = True Then
                InHoaDon_Thanhkhoan("hoadon_thanhkhoan.html", frmMAIN.ngaygio, taikhoan, tatca, txtsonoconton.Value, txttogdoanhthu.Value, txtthu.Value, txtconno.Value, ckxemtruoc.Checked, txtsoban.Value, cbngonngu.SelectedValue)
            End If
        End If
        ' The selector returns to "all" only for users allowed to change it. Rebuilding the ledger
        ' before the refresh makes the newly settled rows disappear.
        If phanquyen2(21) Then cbbnv.SelectedIndex = 0
        loaddgvquy()
        cbbnv_SelectedIndexChanged(sender, e)
        MsgBox("Thanh khoản thành công")

    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' After the typed amount is normalised, the remaining debt is recomputed with the same formula
    ''' as the settle button.
    ''' </summary>
    Private Sub txtthu_Leave(sender As Object, e As EventArgs) Handles txtthu.Leave
        intergerinput_Leave(txtthu)
        txtconno.Value = txttongtien.Value - txtthu.Value + txtnhancatruoc.Value - txtgiaocasau.Value - txtchiphi.Value + txttienthungoai.Value
    End Sub

    ''' <summary>
    ''' The view is rebuilt from the database on every change. Index 0 passes "" for all accounts;
    ''' any other index passes the account value. The suggested collection is total minus expenses,
    ''' plus receipts and received handovers, minus given handovers. With that suggestion the
    ''' remaining debt is 0, which is the value shown.
    ''' </summary>
    Private Sub cbbnv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbnv.SelectedIndexChanged
        If run = False Then Exit Sub
        If cbbnv.SelectedIndex = 0 Then
            txtthu.IsInputReadOnly = True
            txtthu.BackgroundStyle.BackColor = System.Drawing.Color.WhiteSmoke
            txtsonoconton.Value = tienno("")
            txttogdoanhthu.Value = tienthu("")
            txtchiphi.Value = tienchi("")
            txttienthungoai.Value = tienthungoai("")
            txtnhancatruoc.Value = tiennhancatruoc("")
            txtgiaocasau.Value = tiengiaocasau("")
            txttongtien.Value = txtsonoconton.Value + txttogdoanhthu.Value
            txtthu.Value = txttongtien.Value - txtchiphi.Value + txttienthungoai.Value + txtnhancatruoc.Value - txtgiaocasau.Value
            txtconno.Value = "0"
        Else
            txtthu.IsInputReadOnly = False
            txtthu.BackgroundStyle.BackColor = System.Drawing.Color.White
            txtsonoconton.Value = tienno(cbbnv.SelectedValue)
            txttogdoanhthu.Value = tienthu(cbbnv.SelectedValue)
            txtchiphi.Value = tienchi(cbbnv.SelectedValue)
            txttienthungoai.Value = tienthungoai(cbbnv.SelectedValue)
            txtnhancatruoc.Value = tiennhancatruoc(cbbnv.SelectedValue)
            txtgiaocasau.Value = tiengiaocasau(cbbnv.SelectedValue)
            txttongtien.Value = txtsonoconton.Value + txttogdoanhthu.Value
            txtthu.Value = txttongtien.Value - txtchiphi.Value + txttienthungoai.Value + txtnhancatruoc.Value - txtgiaocasau.Value
            txtconno.Value = "0"

        End If
        ' Selecting this tab raises SelectedTabChanged when it was not already the selected tab,
        ' and that rebuilds the embedded reports through changertab.
        SuperTabControl1.SelectedTab = SuperTabItem5
        ' The empty filter set below for a user without ledger rows is lifted on every change.
        CType(dgvquy.DataSource, DataTable).DefaultView.RowFilter = ""
        ' The all-accounts balance runs over every row: the first row is Thu minus Chi, and each
        ' later row adds its own Thu minus Chi to the previous balance. Rows with Thu/Chi of
        ' 100/0, 0/30 and 50/0 give 100, 70 and 120.
        If cbbnv.SelectedIndex = 0 Then
            If dgvquy.Rows.Count > 0 Then
                For index As Integer = 0 To dgvquy.Rows.Count - 1

                    dgvquy.Rows(index).Visible = True
                    If index = 0 Then
                        dgvquy.Rows(index).Cells(5).Value = dgvquy.Rows(index).Cells(3).Value - dgvquy.Rows(index).Cells(4).Value
                    Else
                        dgvquy.Rows(index).Cells(5).Value = dgvquy.Rows(index - 1).Cells(5).Value + dgvquy.Rows(index).Cells(3).Value - dgvquy.Rows(index).Cells(4).Value
                    End If

                Next
            End If
        Else
            ' The per-account balance accumulates only that account's rows. The current cell moves
            ' along with each match, so it ends on the account's last row, which the check below
            ' relies on.
            Dim quydong As Integer = 0

            If dgvquy.Rows.Count > 0 Then
                For index As Integer = 0 To dgvquy.Rows.Count - 1
                    ' Matching compares text, so it is case-insensitive under Option Compare Text.
                    If dgvquy.Rows(index).Cells(0).Value.ToString = cbbnv.SelectedValue.ToString Then
                        dgvquy.Rows(index).Visible = True
                        quydong += dgvquy.Rows(index).Cells(3).Value - dgvquy.Rows(index).Cells(4).Value
                        dgvquy.Rows(index).Cells(5).Value = quydong
                        dgvquy.CurrentCell = dgvquy.Rows(index).Cells(0)
                    End If
                Next
                ' The bound grid cannot hide the row at its list position either, and only a
                ' row of this user can take it: with none, as after settling, the list is
                ' filtered empty.
                If dgvquy.CurrentCell Is Nothing OrElse dgvquy.CurrentRow.Cells(0).Value.ToString <> cbbnv.SelectedValue.ToString Then CType(dgvquy.DataSource, DataTable).DefaultView.RowFilter = "1 = 0"
                ' The visibility set here decides which rows btnxuatexcel_Click exports. The
                ' current cell is cleared before each hide because the grid will not hide its
                ' current row.
                For index As Integer = 0 To dgvquy.Rows.Count - 1
                    If dgvquy.Rows(index).Cells(0).Value.ToString <> cbbnv.SelectedValue.ToString Then
                        dgvquy.CurrentCell = Nothing
                        dgvquy.Rows(index).Visible = False
                    End If
                Next
            End If

        End If
        dich(Me)
    End Sub
    ''' <summary>
    ''' Disposes any form already embedded in the panel, walking backwards because each disposal
    ''' removes the form from Controls. The new form is made borderless and maximised, and TopLevel
    ''' is set to False before Parent, because a top-level form cannot be placed inside a control.
    ''' </summary>
    Private Sub showfrmintab(frm As Windows.Forms.Form, tab As SuperTabControlPanel)
        For i As Integer = tab.Controls.Count - 1 To 0 Step -1
            If TypeOf tab.Controls(i) Is Windows.Forms.Form Then tab.Controls(i).Dispose()
        Next
        tab.Controls.Clear()
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frm.WindowState = FormWindowState.Maximized
        frm.TopLevel = False
        frm.Parent = tab
        frm.Show()
    End Sub

    Private Sub SuperTabControl1_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        changertab()
    End Sub
    ''' <summary>
    ''' Four report forms are created fresh on each call and embedded in panels 1 to 4. For a single
    ''' account, each gets nv set to that account, and the income/expense report switches loaibaocao
    ''' from 1 to 2.
    ''' </summary>
    Private Sub changertab()
        If cbbnv.SelectedIndex = 0 Then
            Dim f1 As New frmbaocao_doanhthu
            f1.loaibaocao = 3
            showfrmintab(f1, SuperTabControlPanel1)

            Dim f21 As New frmbaocaothuchi
            f21.loaibaocao = 1
            showfrmintab(f21, SuperTabControlPanel2)

            Dim f3 As New frmbaocaogiaoca
            f3.loaibaocao = 0
            showfrmintab(f3, SuperTabControlPanel3)

            Dim f4 As New frmbaocaogiaoca
            f4.loaibaocao = 1
            showfrmintab(f4, SuperTabControlPanel4)
        Else
            Dim f1 As New frmbaocao_doanhthu
            f1.loaibaocao = 3
            f1.nv = cbbnv.SelectedValue
            showfrmintab(f1, SuperTabControlPanel1)

            Dim f21 As New frmbaocaothuchi
            f21.loaibaocao = 2
            f21.nv = cbbnv.SelectedValue
            showfrmintab(f21, SuperTabControlPanel2)

            Dim f3 As New frmbaocaogiaoca
            f3.loaibaocao = 0
            f3.nv = cbbnv.SelectedValue
            showfrmintab(f3, SuperTabControlPanel3)

            Dim f4 As New frmbaocaogiaoca
            f4.loaibaocao = 1
            f4.nv = cbbnv.SelectedValue
            showfrmintab(f4, SuperTabControlPanel4)
        End If
    End Sub

    ''' <summary>
    ''' After the dialog closes, the totals and the grid filter are refreshed through the selection
    ''' handler. The ledger itself is not rebuilt here.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Dim frm As New frmthutienthe
        frm.ShowDialog()
        frm.Dispose()
        cbbnv_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Runs for each cell painted and sets column-wide styles. Integer and Double columns get
    ''' thousands grouping with up to three decimals and show null as 0, so 1234567 appears as
    ''' 1,234,567 under a culture using commas. Date columns show hour, minute, day, month and a
    ''' two-digit year. The row header gets the 1-based row number.
    ''' </summary>
    Private Sub dgvquy_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvquy.CellFormatting
        Dim columindex = e.ColumnIndex
        If dgvquy.Columns(columindex).ValueType = System.Type.GetType("System.Int32") Or dgvquy.Columns(columindex).ValueType = System.Type.GetType("System.Double") Then
            dgvquy.Columns(columindex).DefaultCellStyle.Format = "#,##0.###"
            dgvquy.Columns(columindex).DefaultCellStyle.NullValue = "0"
        End If
        If dgvquy.Columns(columindex).ValueType = System.Type.GetType("System.DateTime") Then
            dgvquy.Columns(columindex).DefaultCellStyle.Format = "HH:mm dd/MM/yy"
        End If
        dgvquy.Rows(e.RowIndex).HeaderCell.Value = CStr(e.RowIndex + 1)
    End Sub
    ''' <summary>
    ''' Copies only the visible rows, so exporting while one account is selected gives just that
    ''' account's rows with their running balances. The header lines are the title, the export time
    ''' and three global text values.
    ''' </summary>
    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        Dim dt As DataTable = New DataTable
        dt.Columns.Add("taikhoan", GetType(System.String))
        dt.Columns.Add("thoigian", GetType(System.DateTime))
        dt.Columns.Add("noidung", GetType(System.String))
        dt.Columns.Add("thu", GetType(System.Int32))
        dt.Columns.Add("chi", GetType(System.Int32))
        dt.Columns.Add("quy", GetType(System.Int32))
        For index As Integer = 0 To dgvquy.Rows.Count - 1
            If dgvquy.Rows(index).Visible Then
                dt.Rows.Add(dgvquy.Rows(index).Cells(0).Value, dgvquy.Rows(index).Cells(1).Value, dgvquy.Rows(index).Cells(2).Value, dgvquy.Rows(index).Cells(3).Value, dgvquy.Rows(index).Cells(4).Value, dgvquy.Rows(index).Cells(5).Value)
            End If
        Next
        exportxls.export("baocaoquy.xls", dt, {dich("Báo cáo quỹ"), dich("Thời gian") & " " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"), tennhanghi, diachinn, sdt}, New Integer() {}, True, True, "")
    End Sub

    ''' <summary>
    ''' Cancelling the event stops the default help behaviour. When online, a help page chosen by
    ''' quanlychinh (1, 2 or any other value) is opened. When offline, help&lt;quanlychinh&gt;.pdf
    ''' is tried first, then help.pdf, and otherwise a not-found message is shown.
    ''' </summary>
    Private Sub frm_gd_noi_bo_HelpButtonClicked(sender As Object, e As ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        e.Cancel = True
        If IsConnectedToInternet() Then
            If quanlychinh = 1 Then
                Process.Start("https://help.example/hdbida/index.htm#t=Thu_l%E1%BA%A1i_ti%E1%BB%81n_t%E1%BB%AB_nh%C3%A2n_vi%C3%AAn.htm")
            ElseIf quanlychinh = 2 Then
                Process.Start("https://help.example/hdkara/index.htm#t=Thu_l%E1%BA%A1i_ti%E1%BB%81n_t%E1%BB%AB_nh%C3%A2n_vi%C3%AAn.htm")
            Else
                Process.Start("https://help.example/hdhotel/index.htm#t=Ho%E1%BA%A1ch_to%C3%A1n_s%E1%BB%91_ti%E1%BB%81n_nh%C3%A2n_vi%C3%AAn_gi%E1%BB%AF.htm&rhsearch=th%C3%AAm%20t%E1%BB%A7%20gi%C3%A1&rhsyns=%20")
            End If
        Else
            If IO.File.Exists(Application.StartupPath & "/help" & quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & quanlychinh & ".pdf")
            ElseIf IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
