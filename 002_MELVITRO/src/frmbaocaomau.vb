Option Compare Text
''' <summary>
''' The report forms of a period share this form: period presets (cbbchonthoigian, dtp1, dtp2 and the
''' shift of an employee), the grid with its column search, the totals panel (GroupPanel2, where each
''' report puts its own totals) and the excel export. Each report overrides btn_xem_Click with its query
''' and totals, and btnxuatexcel_Click with its file, title and summed columns.
''' </summary>
Public Class frmbaocaomau
    Private Sub frmbaocaomau_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbbnhanvien.DataSource = nguoidung.filltb()
        cbbnhanvien.ValueMember = nguoidung._taikhoan
        cbbnhanvien.DisplayMember = nguoidung._tennguoidung
        batdau()
        dich(Me)
    End Sub

    ''' <summary>
    ''' On opening: the saved period preset, which sets the range and loads the grid.
    ''' </summary>
    Protected Overridable Sub batdau()
        cbbchonthoigian.SelectedIndex = setting.chonthoigian_index
    End Sub

    Protected Overridable Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_xem.Click
    End Sub

    Protected Overridable Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxuatexcel.Click
    End Sub

    ''' <summary>
    ''' Exports the grid's table under the report title, the period (or dong2) and the hotel's name,
    ''' address and phone; cot are the columns (1-based) summed at the bottom.
    ''' </summary>
    Protected Sub xuatexcel(ByVal tenfile As String, ByVal tieude As String, ByVal cot As Integer(), Optional ByVal dong2 As String = Nothing)
        Dim dt = DirectCast(dgv.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        If dong2 Is Nothing Then dong2 = "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy")
        exportxls.export(tenfile, dt, {tieude, dong2, setting.tennhanghi, setting.diachinn, setting.sdt}, cot, True, True, "")
    End Sub

    ''' <summary>
    ''' Sum of a column over the rows that pass loc, 0 for none.
    ''' </summary>
    Protected Shared Function tong(ByVal dt As DataTable, ByVal cot As String, Optional ByVal loc As String = "") As Double
        Return strtodouble(dt.Compute("Sum([" & cot & "])", loc).ToString)
    End Function

    ''' <summary>
    ''' Period presets, as in frmbaocaothuchi: index 0 is the saved custom range, 16 picks a shift.
    ''' </summary>
    Private Sub cbbchonthoigian_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbchonthoigian.SelectedIndexChanged
        cbbnhanvien.Visible = False
        cbbbatdauca.Visible = False
        If cbbchonthoigian.SelectedIndex = 16 Then
            cbbnhanvien.Visible = True
            cbbnhanvien.Text = Nothing
        Else
            chonthoigian(cbbchonthoigian.SelectedIndex, dtp1, dtp2)
        End If
        btn_xem_Click(sender, e)
        setting.chonthoigian_index = cbbchonthoigian.SelectedIndex
        setting.Update_dk(31, cbbchonthoigian.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Sets dtp1 and dtp2 to the range of period preset chon (0 the saved custom range, 1 and 2 the
    ''' mail cutoff, 3 to 15 days, weeks and months counted from frmMAIN.ngaygio); other values
    ''' leave them. frmbaocao_doanhthu uses it too.
    ''' </summary>
    Public Shared Sub chonthoigian(ByVal chon As Integer, ByVal dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput, ByVal dtp2 As DevComponents.Editors.DateTimeAdv.DateTimeInput)
        Select Case chon
            Case 0
                dtp1.Value = setting.chondate1
                dtp2.Value = setting.chondate2
            Case 1
                dtp2.Value = DateTime.ParseExact(setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy"), "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value < frmMAIN.ngaygio Then dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 2
                dtp2.Value = DateTime.ParseExact(setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy"), "HH:mm dd/MM/yyyy", Nothing)
                If dtp2.Value > frmMAIN.ngaygio Then dtp2.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
            Case 3
                dtp1.Value = frmMAIN.ngaygio.Date
                dtp2.Value = frmMAIN.ngaygio + New TimeSpan(0, 1, 0)
            Case 4
                dtp2.Value = frmMAIN.ngaygio
                dtp1.Value = frmMAIN.ngaygio - New TimeSpan(24, 0, 0)
            Case 5
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio.Date
            Case 6, 7
                Dim thu As DayOfWeek = If(chon = 6, DayOfWeek.Sunday, DayOfWeek.Monday)
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(1, 0, 0, 0)
                dtp2.Value = frmMAIN.ngaygio
                While dtp1.Value.DayOfWeek <> thu
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
            Case 8
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(7, 0, 0, 0)
            Case 9, 10, 11
                ' Last week: Sunday to Sunday, Monday to Monday, or Monday to Saturday 00:00.
                Dim thu1 As DayOfWeek = If(chon = 9, DayOfWeek.Sunday, DayOfWeek.Monday)
                Dim thu2 As DayOfWeek = If(chon = 11, DayOfWeek.Saturday, thu1)
                dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(7, 0, 0, 0)
                dtp2.Value = dtp1.Value
                While dtp1.Value.DayOfWeek <> thu1
                    dtp1.Value = dtp1.Value - New TimeSpan(1, 0, 0, 0)
                End While
                While dtp2.Value.DayOfWeek <> thu2
                    dtp2.Value = dtp2.Value + New TimeSpan(1, 0, 0, 0)
                End While
            Case 12
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(14, 0, 0, 0)
            Case 13
                dtp2.Value = frmMAIN.ngaygio
                dtp1.Value = New DateTime(dtp2.Value.Year, dtp2.Value.Month, 1)
            Case 14
                dtp2.Value = frmMAIN.ngaygio.Date
                dtp1.Value = dtp2.Value - New TimeSpan(30, 0, 0, 0)
            Case 15
                dtp2.Value = New DateTime(frmMAIN.ngaygio.Year, frmMAIN.ngaygio.Month, 1)
                dtp1.Value = dtp2.Value - New TimeSpan(1, 0, 0, 0)
                dtp1.Value = New DateTime(dtp1.Value.Year, dtp1.Value.Month, 1)
        End Select
    End Sub

    Private Sub dtp1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp1.Leave
        btn_xem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate1 = dtp1.Value
            setting.Update_value1(31, setting.chondate1.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    Private Sub dtp2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp2.Leave
        btn_xem_Click(sender, e)
        If cbbchonthoigian.SelectedIndex = 0 Then
            setting.chondate2 = dtp2.Value
            setting.Update_value2(31, setting.chondate2.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    Private Sub cbbnhanvien_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbnhanvien.DropDownClosed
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

    Private Sub cbbbatdauca_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbbatdauca.DropDownClosed
        If cbbbatdauca.SelectedIndex >= 0 Then
            dtp1.Value = cbbbatdauca.SelectedValue
            dtp2.Value = giaoca.thoigianhetca(cbbnhanvien.SelectedValue, dtp1.Value)
        End If
        btn_xem_Click(sender, e)
    End Sub

    Private Sub txttimkiem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttimkiem.TextChanged
        timkiem(cbbcot, dgv, txttimkiem)
    End Sub

    Private Sub btnthoat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmbaocaomau_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyValue = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
