' Runs a sales/billing form: the load handler binds rooms, warehouses, currencies, customers,
' invoice templates and service-category tabs from the database, sets run, then fires the
' warehouse and currency handlers once. Every amount box's ValueChanged handler recomputes
' txttongtien as services + room transfer + room charge + VAT + surcharge − deduction. A change to
' txttongtien re-runs the currency handler, and a change to txtthanhtoan recomputes the customer
' debt. Both act only while run is True. loaddv and tong_tien feed the service grids into
' txtdichvu, and the remaining handlers filter and restrict editing in the dgvkho grid. Option
' Compare Text makes every = and <> on strings here case-insensitive.
Option Compare Text

Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Partial Public Class frmphongao
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The order matters: run is set only after all bindings are made, and the two handlers are
    ''' then called by hand so the warehouse and currency data are loaded once with run enabled.
    ''' </summary>
    Private Sub frmtraphong_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dich(SuperTabItem1)
        dich(dgv_ban_hang)
        dich(dgvchothue)
        cbbtenphong.DataSource = db.filltb("select ma_phong, ten_phong from phong")
        cbbtenphong.ValueMember = "ma_phong"
        cbbtenphong.DisplayMember = "ten_phong"
        ' Binding selects the first room by default, so the index is reset to leave no room
        ' chosen.
        cbbtenphong.SelectedIndex = -1
        cbloaikho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho
        ' With no warehouse, Exit Sub skips every later step, including setting run and
        ' translating the form. With exactly one warehouse, the selector and column 7 of
        ' dgv_ban_hang are hidden.
        If cbloaikho.Items.Count = 0 Then
            MsgBox(dich("Xin vui lòng tạo kho trước khi nhập hàng"))
            Exit Sub
        ElseIf cbloaikho.Items.Count = 1 Then
            cbloaikho.Hide()
            dgv_ban_hang.Columns(7).Visible = False
        End If
        '---load giao dien ngoai te va ti gia
        Dim dt As DataTable = db.filltb("select * from hinhthucthanhtoan")
        ' A row is put at index 0 and selected by default: its first column holds setting.loaitien
        ' and its second holds 1.
        Dim dr As DataRow = dt.NewRow
        dr(0) = setting.loaitien : dr(1) = 1
        dt.Rows.InsertAt(dr, 0)
        cbbngoaite.DataSource = dt
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.SelectedIndex = 0
        ' A count of 1 means the table holds only the inserted row, so the currency box is hidden
        ' and the payment box widened to take its place.
        If dt.Rows.Count = 1 Then
            cbbngoaite.Visible = False : txtthanhtoan.Size = New Size(142, 24)
        Else
            txtthanhtoan.DisplayFormat = "#,###" : txtthanhtoan.WatermarkText = ""
        End If

        hoten.DataSource = khach.fillconbobox("")
        hoten.ValueMember = "makhach"
        hoten.DisplayMember = "hoten"
        'load cac tab dich vu
        Dim dt2 As DataTable = db.filltb("select chung_loai from dich_vu where banhang = true group by chung_loai")
        If dt2.Rows.Count > 0 Then
            For i As Integer = 0 To dt2.Rows.Count - 1
                ' Option Compare Text makes these tests case-insensitive. The "Cho thuê" category
                ' gets its tab only from the check below.
                If dt2.Rows(i).Item(0).ToString <> dich("Tất cả") And dt2.Rows(i).Item(0).ToString <> "Cho thuê" Then
                    Dim tab As New DevComponents.DotNetBar.SuperTabItem
                    tab.Text = dt2.Rows(i).Item(0).ToString
                    SuperTabStrip1.Tabs.Add(tab)
                End If
            Next
        End If
        If setting.tabsingleline Then SuperTabStrip1.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.SingleLine 'dong don hoac hang loat
        ' When no service has a ';' in chothue, the whole tab strip is hidden, including any
        ' category tabs added above.
        If db.filltb("select * from dich_vu where chothue like '%;%'").Rows.Count > 0 Then 'load cac tab dich vu cho thue
            Dim tab As New DevComponents.DotNetBar.SuperTabItem
            tab.Text = dich("Cho thuê")
            SuperTabStrip1.Tabs.Add(tab)
        Else
            SuperTabControl1.TabStrip.Visible = False
        End If
        ' Lays the button over the grid's top-left header corner, sized to the row-header width by
        ' the column-header height.
        btnaddkhach.Location = dgvkhach.Location : btnaddkhach.Size = New Size(dgvkhach.RowHeadersWidth, dgvkhach.ColumnHeadersHeight)

        ' nhap hang
        cbmakho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbmakho.ValueMember = danhsachkho._makho
        cbmakho.DisplayMember = danhsachkho._tenkho

        'load in bill
        ckxemtruoc.Checked = setting.xemtruocin
        txtsoban.Value = setting.sobanin
        cbngonngu.DataSource = mauhoadon.filltb
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu

        ' These run after the data sources are bound; dich(Me) comes last so it translates the
        ' finished form.
        run = True
        cbloaikho_SelectedIndexChanged(sender, e) 'load kho
        cbbngoaite_SelectedIndexChanged(sender, e)
        dich(Me)

    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub txtphuthu_Leave(sender As Object, e As System.EventArgs) Handles txtphuthu.Leave
        intergerinput_Leave(txtphuthu)
    End Sub

    Private Sub txtgiamtru_Leave(sender As Object, e As System.EventArgs) Handles txtgiamtru.Leave
        intergerinput_Leave(txtgiamtru)
    End Sub

    ''' <summary>
    ''' The percentage deduction is redone first and then VAT, so the total uses updated values.
    ''' Example: 100000 + 0 + 200000 + 30000 + 10000 − 20000 = 320000.
    ''' </summary>
    Private Sub txtdichvu_ValueChanged(sender As Object, e As System.EventArgs) Handles txtdichvu.ValueChanged
        If setting.giamtruchitiet And txtgiamtrudichvu.Value <> 0 Then txtgiamtruphantram_ValueChanged(sender, e)
        ckbvatdichvu_CheckedChanged(sender, e)
        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txttienphong.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    ''' <summary>
    ''' A thuephog.giamtru above 0 and up to 100 goes through the room-charge deduction handler.
    ''' Zero, negative values and values above 100 go through txtgiamtru_ValueChanged.
    ''' </summary>
    Private Sub txttienphong_ValueChanged(sender As Object, e As System.EventArgs) Handles txttienphong.ValueChanged
        If thuephog.giamtru <= 100 And thuephog.giamtru > 0 Then
            txtgiamtrutienphong_ValueChanged(sender, e)
        Else
            txtgiamtru_ValueChanged(sender, e)
        End If
        ckbvattienphong_CheckedChanged(sender, e)
        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txtvat.Value + txttienphong.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub txtphuthu_ValueChanged(sender As Object, e As System.EventArgs) Handles txtphuthu.ValueChanged
        ckbvattongtien_CheckedChanged(sender, e)
        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txttienphong.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub txtgiamtru_ValueChanged(sender As Object, e As System.EventArgs) Handles txtgiamtru.ValueChanged
        ckbvattongtien_CheckedChanged(sender, e)
        txttongtien.Value = txtdichvu.Value + txtchuyenphong.Value + txttienphong.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub txttongtien_ValueChanged(sender As Object, e As System.EventArgs) Handles txttongtien.ValueChanged
        ' Skips recalculation while the form is still loading.
        If Not run Then Exit Sub
        cbbngoaite_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Debt = total − deposit (+ old debt when ckbcongno is checked) − payment × tygia. Example:
    ''' 500000 − 100000 − 20 × 23000 = −60000.
    ''' </summary>
    Private Sub txtthanhtoan_ValueChanged(sender As Object, e As System.EventArgs) Handles txtthanhtoan.ValueChanged
        If run Then
            If ckbcongno.Checked = True Then
                txtkhachno.Value = txttongtien.Value - txtdattruoc.Value + txtcongno.Value - txtthanhtoan.Value * tygia
            Else
                txtkhachno.Value = txttongtien.Value - txtdattruoc.Value - txtthanhtoan.Value * tygia
            End If
            'led thanh toan
            If setting.tichhopLED Then LED.viewLED(CInt(txtthanhtoan.Value), cbbngoaite.Text)
        End If
    End Sub

    Private Sub dgvkhach_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhach.CellContentClick
        ' The `< Rows.Count - 1` test excludes the grid's last row. Deletion removes CurrentRow,
        ' not the row in e.RowIndex.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1 Then
            dgvkhach.Rows.RemoveAt(dgvkhach.CurrentRow.Index)
        End If
        'them khach
        If e.ColumnIndex = 5 And e.RowIndex >= 0 And e.RowIndex < dgvkhach.Rows.Count - 1 Then 'don pho
            For i As Integer = 0 To dgvkhach.Rows.Count - 2
                If i = e.RowIndex Then
                    dgvkhach.Rows(i).Cells(5).Value = True
                Else
                    dgvkhach.Rows(i).Cells(5).Value = False
                End If
            Next i

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds dgv_ban_hang from chitietlohang.filldv for the current rental code, then loads the
    ''' rental grid and the totals.
    ''' </summary>
    Private Sub loaddv()

        dgv_ban_hang.Rows.Clear()
        Dim dt As DataTable = chitietlohang.filldv(txtmathuephong.Text)
        If dt.Rows.Count > 0 Then


            For i As Integer = 0 To dt.Rows.Count - 1
                ' Rows with a quantity of 0 are skipped. CDbl throws if the quantity text is not
                ' numeric.
                If CDbl(dt.Rows(i).Item(2).ToString) <> 0 Then
                    ' The quantity goes both into column 2 and into column 6. The minus button
                    ' compares against column 6 to tell loaded rows from rows added afterwards.
                    dgv_ban_hang.Rows.Add(dt.Rows(i).Item(0).ToString, dt.Rows(i).Item(1).ToString, dt.Rows(i).Item(2).ToString, dt.Rows(i).Item(3).ToString, dt.Rows(i).Item(4).ToString, dt.Rows(i).Item(5).ToString, dt.Rows(i).Item(2).ToString, dt.Rows(i).Item(6).ToString, "", strtodouble(dt.Rows(i).Item(8).ToString), 0, dt.Rows(i).Item(7).ToString)
                End If
            Next i
        End If
        loadchothue()
        tong_tien()
    End Sub
    ''' <summary>
    ''' Sums column 5 of both grids, hidden rows included. Assigning the sum to txtdichvu fires
    ''' txtdichvu_ValueChanged, which updates the total. Empty grids give 0.
    ''' </summary>
    Private Sub tong_tien()
        ' An Integer accumulator rounds each added cell value, so fractional amounts are lost.
        Dim tong As Integer = 0
        If dgv_ban_hang.Rows.Count > 0 Then
            For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
                tong += dgv_ban_hang.Rows(i).Cells(5).Value
            Next i
        End If
        If dgvchothue.Rows.Count > 0 Then
            For i As Integer = 0 To dgvchothue.Rows.Count - 1
                tong += dgvchothue.Rows(i).Cells(5).Value
            Next i
        End If
        txtdichvu.Value = tong
    End Sub
    Private Sub set_readonlykho()
        dgvkho.Columns(2).Width = 40
        dgvkho.Columns(7).Width = 40
        dgvkho.Columns(8).Width = 40

        If dgvkho.Rows.Count > 0 Then
            For i As Integer = 0 To dgvkho.Rows.Count - 1
                ' Cells 1 and 7 become editable (khaki) only when column 4 is 1 or True and
                ' permission 53 is granted. Otherwise they are read-only (white).
                If (dgvkho.Rows(i).Cells(4).Value = 1 Or dgvkho.Rows(i).Cells(4).Value = True) And phanquyen2(53) Then
                    dgvkho.Rows(i).Cells(7).ReadOnly = False
                    dgvkho.Rows(i).Cells(7).Style.BackColor = Color.Khaki
                    dgvkho.Rows(i).Cells(1).ReadOnly = False
                    dgvkho.Rows(i).Cells(1).Style.BackColor = Color.Khaki
                Else
                    dgvkho.Rows(i).Cells(7).ReadOnly = True
                    dgvkho.Rows(i).Cells(7).Style.BackColor = Color.White
                    dgvkho.Rows(i).Cells(1).ReadOnly = True
                    dgvkho.Rows(i).Cells(1).Style.BackColor = Color.White
                End If
            Next i

        End If
        ' Sorting is turned off so the rows stay in loaded order.
        For Each tgrid As DataGridViewColumn In dgvkho.Columns
            tgrid.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    Private Sub txttimkiem_TextChanged(sender As Object, e As System.EventArgs) Handles txttimkiem.TextChanged
        ' Clears the current cell first because DataGridView throws when the row holding the
        ' current cell is hidden.
        dgvkho.CurrentCell = Nothing
        If txttimkiem.Text <> "" Then
            If dgvkho.RowCount > 0 Then
                For i As Integer = 0 To dgvkho.RowCount - 1
                    ' A row is shown when column 11 equals the search text, or when column 1
                    ' contains it after both are converted without accents and upper-cased. Empty
                    ' text shows every row.
                    If dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                        dgvkho.Rows(i).Visible = True
                    Else
                        If chuyensangkhongdau(dgvkho.Rows(i).Cells(1).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) Then
                            dgvkho.Rows(i).Visible = True
                        Else
                            dgvkho.Rows(i).Visible = False
                        End If
                    End If
                Next
            End If
        Else
            If dgvkho.RowCount > 0 Then
                For i As Integer = 0 To dgvkho.RowCount - 1
                    dgvkho.Rows(i).Visible = True
                Next
            End If
        End If

    End Sub
    Private Sub dgvkho_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
        ' The cast throws if the editing control is not a TextBox.
        Dim tb As TextBox = CType(e.Control, TextBox)
        tb.MaxLength = 7
        ' The editing control is reused between cells, so the handler is removed before it is
        ' added, which keeps it attached only once.
        RemoveHandler tb.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
        AddHandler tb.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
    End Sub
    Private Sub txtdgvDiaryEdit_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim s As Char = e.KeyChar
        ' Accepts only digits and Backspace.
        If IsNumeric(s.ToString) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False ' chi nhan so tu 0 -> 9 va phim backspace
        Else
            e.Handled = True
        End If
        ' Reads the cell's stored Value, not the text being typed; Len of Nothing is 0. A
        ' two-character value moves focus to the next cell with Tab.
        If Len(dgvkho.Rows(dgvkho.CurrentRow.Index).Cells(dgvkho.CurrentCell.ColumnIndex).Value) = 2 Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub dgv_ban_hang_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_ban_hang.CellContentClick
        ' Column 8 lowers the quantity by one. At 0, a row whose loaded quantity (column 6) was 0
        ' is removed; otherwise the row is only hidden, so it stays in the grid.
        If e.ColumnIndex = 8 And e.RowIndex >= 0 Then 'giam bot so luong
            dgv_ban_hang.CurrentRow.Cells(2).Value = dgv_ban_hang.CurrentRow.Cells(2).Value - 1
            If dgv_ban_hang.CurrentRow.Cells(2).Value = 0 And dgv_ban_hang.CurrentRow.Cells(6).Value = 0 Then
                dgv_ban_hang.Rows.RemoveAt(e.RowIndex)
            ElseIf dgv_ban_hang.CurrentRow.Cells(2).Value = 0 Then ' dich vu ko do luong
                dgv_ban_hang.Rows(e.RowIndex).Visible = False

            End If
            tong_tien()
        End If
    End Sub

End Class
