' Shows a report of income and expense records between the two date pickers, optionally narrowed
' by nv, in the main grid dgv and in two summary grids, dgvchi and dgvthu. The time-range combo
' sets dtp1 and dtp2 from presets based on frmMAIN.ngaygio and saved settings, and then reloads
' through btn_xem_Click; leaving a picker or choosing a shift also reloads. Totals come from dgv
' columns 3 and 4. Double-clicking a summary row filters dgv by column 8, column 0 opens an
' editor, column 12 prints a slip, and export picks its file and title from loaibaocao. The caller
' must set loaibaocao and nv before the form loads, because Load and every query read them.
Option Compare Text
Imports DevComponents.DotNetBar
Public Class frmbaocaothuchi
    ''' <summary>
    ''' Passed to every chiphi query and used by the export Select Case, which handles 2, 3, 0, 1
    ''' and -1. When it equals bcType.baocaogiaodichthuchi (1), Load locks the range controls.
    ''' </summary>
    Public loaibaocao As Integer = 0
    ''' <summary>
    ''' The members take the values 0 and 1, and those values are what loaibaocao is compared
    ''' against.
    ''' </summary>
    Enum bcType
        baocaothuchi
        baocaogiaodichthuchi
    End Enum
    ''' <summary>
    ''' Passed to every chiphi query. In export cases 2 and 3, an empty value selects the all-staff
    ''' title line instead of the staff name.
    ''' </summary>
    Public nv As String = ""
    ''' <summary>
    ''' Assigning SelectedIndex raises SelectedIndexChanged when the index actually changes, so a
    ''' preset range and a first query can already run here, before the account lists are bound. The
    ''' explicit call further down makes sure the range and grid are set even if the index did not
    ''' change.
    ''' </summary>
    Private Sub frmBaoCao_chuyen_phong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cbbchonthoigian.SelectedIndex = setting.chonthoigian_index
        ' With range, staff and view controls disabled, the only data shown is what the restored
        ' preset produces during Load.
        If loaibaocao = bcType.baocaogiaodichthuchi Then
            dtp1.Enabled = False
            dtp2.Enabled = False
            cbbchonthoigian.Enabled = False
            cbbnhanvien.Enabled = False
            cbbchonthoigian.Enabled = False
            btn_xem.Enabled = False
        End If
        ckxemtruoc.Checked = setting.xemtruocin
        txtsoban.Value = setting.sobanin
        '--load ngôn ngữ
        cbngonngu.DataSource = mauhoadon.filltb
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu

        '--load tai khoan
        cbtaikhoan.DataSource = nguoidung.filltb
        cbtaikhoan.ValueMember = nguoidung._taikhoan
        cbtaikhoan.DisplayMember = nguoidung._tennguoidung

        ' This staff list is shown only for preset 16, and choosing from it fills the shift-start
        ' list in cbbnhanvien_DropDownClosed.
        cbbnhanvien.DataSource = nguoidung.filltb()
        cbbnhanvien.ValueMember = nguoidung._taikhoan
        cbbnhanvien.DisplayMember = nguoidung._tennguoidung
        cbbchonthoigian_SelectedIndexChanged(sender, e)
        ' This is the same permission check that gates editing in dgv_CellContentClick_1, so the
        ' edit icon on the ID column appears only when clicking it will open the editor.
        If phanquyen2(30) Then
            ID.Image = My.Resources.edit
        End If


        dich(Me)
    End Sub

    ''' <summary>
    ''' Central reload, called by most other handlers. It rebuilds dgv from the query, recomputes
    ''' the three totals, and rebinds the summary grids. Because it clears all rows, it also undoes
    ''' any filtering left by the double-click handlers.
    ''' </summary>
    Private Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_xem.Click
        dgv.Rows.Clear()
        Dim dt = chiphi.filltb(dtp1.Value, dtp2.Value, loaibaocao, nv)

        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                ' Copies columns 0 to 11 by position, so the query must return at least 12
                ' columns. The 13th cell gets the text "In", which is the column dgv_CellClick
                ' reacts to.
                dgv.Rows.Add(dt.Rows(i)(0), dt.Rows(i)(1), dt.Rows(i)(2), dt.Rows(i)(3), dt.Rows(i)(4), dt.Rows(i)(5), dt.Rows(i)(6), dt.Rows(i)(7), dt.Rows(i)(8), dt.Rows(i)(9), dt.Rows(i)(10), dt.Rows(i)(11), "In")
            Next
        End If
        ' Totals are reset before summing, so an empty result shows zeros instead of the previous
        ' figures.
        txtchiphi.Value = 0
        txtthungoai.Value = 0
        txtcon.Value = 0
        If dgv.Rows.Count > 0 Then
            For i As Integer = 0 To dgv.Rows.Count - 1
                ' Column 4 is summed as expense and column 3 as outside income. For example, rows
                ' (3: 500, 4: 0) and (3: 0, 4: 200) give txtchiphi 200, txtthungoai 500 and txtcon
                ' 300. Row headers are numbered from 1.
                txtchiphi.Value = txtchiphi.Value + strtoint(dgv.Rows(i).Cells(4).Value.ToString())
                txtthungoai.Value = txtthungoai.Value + strtoint(dgv.Rows(i).Cells(3).Value.ToString())
                dgv.Rows(i).HeaderCell.Value = (i + 1).ToString
            Next

            txtcon.Value = txtthungoai.Value - txtchiphi.Value
        End If
        ' Both summary grids use the same range, type and staff as dgv. Their column 0 is compared
        ' with dgv column 8 in the double-click handlers.
        dgvchi.DataSource = chiphi.filltbchi(dtp1.Value, dtp2.Value, loaibaocao, nv)
        dgvthu.DataSource = chiphi.filltbthu(dtp1.Value, dtp2.Value, loaibaocao, nv)

        '--combobox chọn cột cần tìm
        choncot(cbbcot, dgv, txttimkiem, False)
    End Sub

    ''' <summary>
    ''' Builds a DataTable with the grid's header texts. Column 1 is typed DateTime so the sheet
    ''' receives real dates.
    ''' </summary>
    Private Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxuatexcel.Click
        Dim dt As New DataTable
        For i As Integer = 0 To dgv.ColumnCount - 1
            If i = 1 Then
                dt.Columns.Add(dgv.Columns(i).HeaderText, Type.GetType("System.DateTime"))
            Else
                dt.Columns.Add(dgv.Columns(i).HeaderText)
            End If

        Next
        If dgv.Rows.Count > 0 Then
            For i = 0 To dgv.Rows.Count - 1
                Dim userRow As DataRow
                userRow = dt.NewRow()
                For j As Integer = 0 To dgv.ColumnCount - 1
                    If j = 1 Then
                        ' A value that CDate cannot convert leaves the cell as DBNull instead of
                        ' aborting the whole export.
                        Try
                            userRow(j) = CDate(dgv.Rows(i).Cells(j).Value)
                        Catch ex As Exception
                        End Try
                    Else
                        userRow(j) = dgv.Rows(i).Cells(j).Value
                    End If
                Next
                dt.Rows.Add(userRow)
            Next
        End If
        ' Cases 2 and 3 put the staff name, or the all-staff text when nv is empty, on the second
        ' title line. Cases 0, 1 and -1 show the range as "HH:mm dd/MM/yy". Any other loaibaocao
        ' exports nothing.
        Select Case loaibaocao
            Case 2
                If nv = "" Then
                    exportxls.export("baocaochiphichuathu.xls", dt, {"Báo cáo chi phí chưa thu", "Tất cả nhân viên", setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 5}, True, True, "")
                Else
                    exportxls.export("baocaochiphichuathu.xls", dt, {"Báo cáo chi phí chưa thu", "Nhân viên : " & nv, setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 5}, True, True, "")
                End If

            Case 3
                If nv = "" Then
                    exportxls.export("baocaothungoaichuachi.xls", dt, {"Báo cáo thu ngoài chưa chi", "Tất cả nhân viên", setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 5}, True, True, "")
                Else
                    exportxls.export("baocaothungoaichuachi.xls", dt, {"Báo cáo thu ngoài chưa chi", "Nhân viên : " & nv, setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 5}, True, True, "")
                End If
            Case 0
                exportxls.export("baocaochiphi.xls", dt, {"Báo cáo chi phí", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 5}, True, True, "")
            Case 1
                exportxls.export("baocaothungoai.xls", dt, {"Báo cáo thu ngoài", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 5}, True, True, "")
            Case -1
                exportxls.export("baocaothuchi.xls", dt, {"Báo cáo thu ngoài", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 5}, True, True, "")

        End Select
    End Sub

    ''' <summary>
    ''' Every exit from the picker reloads. The value is stored in setting.chondate1 only under
    ''' preset 0, because that is the only preset that reads it back, so a custom range survives the
    ''' next time the form opens.
    ''' </summary>
    Private Sub dtp1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp1.Leave
        btn_xem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate1 = dtp1.Value
            setting.Update_value1(31, setting.chondate1.ToString("HH:mm dd/MM/yyyy"))
        End If

    End Sub

    ''' <summary>
    ''' Mirrors dtp1_Leave for the end of the range, storing into setting.chondate2.
    ''' </summary>
    Private Sub dtp2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp2.Leave
        btn_xem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate2 = dtp2.Value
            setting.Update_value2(31, setting.chondate2.ToString("HH:mm dd/MM/yyyy"))
        End If

    End Sub

    ''' <summary>
    ''' Hides the staff and shift combos first, so only preset 16 shows them. Each preset then sets
    ''' dtp1 and dtp2 relative to frmMAIN.ngaygio, after which the grid reloads and the choice is
    ''' saved.
    ''' </summary>
    Private Sub cbbchonthoigian_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbchonthoigian.SelectedIndexChanged
        cbbnhanvien.Visible = False
        cbbbatdauca.Visible = False
        Select Case cbbchonthoigian.SelectedIndex
            Case 0
                dtp1.Value = setting.chondate1
                dtp2.Value = setting.chondate2
            Case 1
                ' setting.mailngay_chot must be in "HH:mm" form so that, with " dd/MM/yyyy"
                ' appended, ParseExact accepts it; any other form throws FormatException. With a
                ' cutoff of 06:00 at 14:00 on the 13th, today's cutoff has passed, so the range is
                ' 06:00 on the 14th back to 06:00 on the 13th.
                Dim mailtime As String = setting.mailngay_chot & (frmMAIN.ngaygio.ToString(" dd/MM/yyyy"))
                dtp2.Value = DateTime.ParseExact(mailtime, "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value < frmMAIN.ngaygio Then
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 2
                ' This is the last cutoff not after now. With a cutoff of 06:00 at 14:00 on the
                ' 13th, the range is 06:00 on the 12th to 06:00 on the 13th.
                Dim mailtime As String = setting.mailngay_chot & (frmMAIN.ngaygio.ToString(" dd/MM/yyyy"))
                dtp2.Value = DateTime.ParseExact(mailtime, "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value > frmMAIN.ngaygio Then
                    dtp2.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
                End If
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 3
                dtp1.Value = frmMAIN.ngaygio.Date
                ' The end is one minute past now, so records stamped in the current minute fall
                ' inside the range.
                dtp2.Value = frmMAIN.ngaygio + New TimeSpan(0, 1, 0)
            Case 4

                dtp2.Value = frmMAIN.ngaygio
                ' A rolling 24 hours ending now.
                dtp1.Value = frmMAIN.ngaygio - New TimeSpan(24, 0, 0)

            Case 5
                ' From midnight yesterday to midnight today.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio.Date

            Case 6
                ' Starts from yesterday, so the walk back finds a Sunday strictly before today. On
                ' Wednesday the 13th, it goes from Tuesday the 12th to Sunday the 10th, and the
                ' range ends now.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio
                While dtp1.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
            Case 7
                ' On a Monday, the start steps from Sunday back to the Monday seven days earlier,
                ' not to today.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio
                While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
            Case 8
                ' Seven whole days ending at midnight today.
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(7, 0, 0, 0)
            Case 9
                ' Both ends start seven days back. The start walks back to Sunday and the end
                ' walks forward from the day after to the next Sunday at 00:00. From Wednesday 13th this gives Sunday
                ' 3rd to Sunday 10th.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
                While dtp1.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
                While dtp2.Value.DayOfWeek <> DayOfWeek.Sunday
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                End While
            Case 10
                ' The Monday version of preset 9. From Wednesday the 13th, dtp1 goes from the 6th
                ' back to Monday the 4th, and dtp2 goes from the 7th forward to Monday the 11th.
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
                While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
                While dtp2.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                End While
            Case 11
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                ' The end starts on the same day and walks forward to Saturday. From Wednesday the
                ' 13th, the range is Monday the 4th to 00:00 on Saturday the 9th.
                dtp2.Value = dtp1.Value
                While dtp1.Value.DayOfWeek <> DayOfWeek.Monday
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
                While dtp2.Value.DayOfWeek <> DayOfWeek.Saturday
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                End While
            Case 12
                dtp2.Value = frmMAIN.ngaygio.Date
                ' Fourteen days ending at midnight today.
                dtp1.Value = dtp2.Value - New TimeSpan(14, 0, 0, 0)
            Case 13
                dtp2.Value = frmMAIN.ngaygio
                ' From the first of the current month to now.
                dtp1.Value = New DateTime(dtp2.Value.Year, dtp2.Value.Month, 1)
            Case 14
                dtp2.Value = frmMAIN.ngaygio.Date
                ' Thirty days ending at midnight today.
                dtp1.Value = dtp2.Value - New TimeSpan(30, 0, 0, 0)
            Case 15
                ' The previous calendar month. On 13 March, the end is 1 March, the start steps
                ' back to 28 or 29 February and then snaps to 1 February. In January, the start
                ' crosses into December of the previous year.
                dtp2.Value = New DateTime(frmMAIN.ngaygio.Year, frmMAIN.ngaygio.Month, 1)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0, 0)
                dtp1.Value = New DateTime(dtp1.Value.Year, dtp1.Value.Month, 1)
            Case 16
                ' The pickers are left unchanged, and clearing the text means no staff member
                ' appears selected. The real range is set later, when a shift is chosen.
                cbbnhanvien.Visible = True
                cbbnhanvien.Text = Nothing
        End Select
        btn_xem_Click(sender, e)
        ' Saved so that Load restores the same preset the next time the form opens.
        setting.chonthoigian_index = cbbchonthoigian.SelectedIndex
        setting.Update_dk(31, cbbchonthoigian.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Loads the chosen account's shift start times. The same giaoca._thoigian column is used for
    ''' both display and value, so SelectedValue is the start time itself. With no selection, the
    ''' shift list is hidden.
    ''' </summary>
    Private Sub cbbnhanvien_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbnhanvien.DropDownClosed
        If cbbnhanvien.SelectedIndex >= 0 Then
            cbbbatdauca.DataSource = giaoca.filltb(cbbnhanvien.SelectedValue)
            cbbbatdauca.DisplayMember = giaoca._thoigian
            cbbbatdauca.ValueMember = giaoca._thoigian
            cbbbatdauca.Visible = True
            cbbbatdauca.Text = Nothing
        Else
            cbbbatdauca.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The chosen shift start becomes dtp1, and giaoca.thoigianhetca supplies the matching end. The
    ''' reload runs even when no shift was picked.
    ''' </summary>
    Private Sub cbbbatdauca_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbbatdauca.DropDownClosed
        If cbbbatdauca.SelectedIndex >= 0 Then
            dtp1.Value = cbbbatdauca.SelectedValue
            dtp2.Value = giaoca.thoigianhetca(cbbnhanvien.SelectedValue, dtp1.Value)
        End If

        btn_xem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps visible only the dgv rows whose column 8 text equals the clicked summary row's column
    ''' 0 and whose expense column 4 is non-zero. All other rows are hidden until the next reload.
    ''' </summary>
    Private Sub dgvchi_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvchi.CellDoubleClick
        If e.RowIndex > -1 Then
            For i As Integer = 0 To dgv.Rows.Count - 1
                If dgv.Rows(i).Cells(8).Value.ToString() = dgvchi.CurrentRow.Cells(0).Value.ToString() And dgv.Rows(i).Cells(4).Value <> 0 Then
                    dgv.Rows(i).Visible = True
                Else
                    dgv.Rows(i).Visible = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same filter as dgvchi_CellDoubleClick, but for income: it tests column 3 instead of column
    ''' 4.
    ''' </summary>
    Private Sub dgvthu_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvthu.CellDoubleClick
        If e.RowIndex > -1 Then
            For i As Integer = 0 To dgv.Rows.Count - 1
                If dgv.Rows(i).Cells(8).Value.ToString() = dgvthu.CurrentRow.Cells(0).Value.ToString() And dgv.Rows(i).Cells(3).Value <> 0 Then
                    dgv.Rows(i).Visible = True
                Else
                    dgv.Rows(i).Visible = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Column 0 holds the record id. The editor is modal, so the reload runs only after it closes
    ''' and then shows any saved change. Without permission 30, clicking does nothing.
    ''' </summary>
    Private Sub dgv_CellContentClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            If phanquyen2(30) = True Then
                Dim frm As New frmsuathuchi
                frm.thuchi = New chiphi(dgv.Rows(e.RowIndex).Cells(0).Value)
                frm.ShowDialog()
                frm.Dispose()
                btn_xem_Click(sender, e)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Column 12 is the "In" cell added in btn_xem_Click. The record is loaded again by id, and thu
    ''' = 0 selects the expense template instead of the income one. The preview flag, copy count and
    ''' an array of the language value and maloaichiphi are passed through.
    ''' </summary>
    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick

        If e.ColumnIndex = 12 And e.RowIndex >= 0 Then
            Dim tc As New chiphi(dgv.CurrentRow.Cells(0).Value)
            If tc.thu = 0 Then
                '-----In Phiếu Chi
                InPhieuThuChi("phieuchi.html", tc, ckxemtruoc.Checked, txtsoban.Value, {cbngonngu.SelectedValue, tc.maloaichiphi})

            Else
                '-----In Phiếu Thu
                InPhieuThuChi("phieuthu.html", tc, ckxemtruoc.Checked, txtsoban.Value, {cbngonngu.SelectedValue, tc.maloaichiphi})

            End If

        End If
    End Sub

    Private Sub frmbaocaothuchi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyValue = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub txttimkiem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttimkiem.TextChanged
        ' Reruns the search over dgv on every keystroke, using the column chosen in cbbcot.
        timkiem(cbbcot, dgv, txttimkiem)
    End Sub

    Private Sub frmbaocaothuchi_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form as soon as it closes.
        Dispose()
    End Sub
 
End Class
