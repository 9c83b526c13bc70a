' Handles the payment-side events of this form: customer lookups in the customer grid, converting
' the balance into the chosen currency, redeeming points, recomputing VAT, rebuilding the stock
' grid, barcode search and help. Most handlers do nothing unless the shared run flag is set.
' Several handlers chain together. The points controls call the currency handler, which writes
' txtthanhtoan. The txtthanhtoan handler then recomputes txtkhachno, and that change shows or
' hides btnchuyentien. Option Compare Text makes the string comparisons here case-insensitive,
' including the Select Case below and the barcode match.
Option Compare Text
Imports System.IO
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.ComponentModel
Partial Public Class frmtrabancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Writing columns 2–4 raises this event again for those columns, and each of those passes
    ''' reach the column 7 step. So column 7 is still set to 1 even though the successful lookup
    ''' leaves through Exit Sub.
    ''' </summary>
    Private Sub dgvkhach_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhach.CellValueChanged
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            Dim a As String = dgvkhach.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
            Select Case a
                ' This case matches only when the text is identical to strtoint(a).ToString. Text
                ' that does not come back unchanged from that conversion goes to Case Else and
                ' clears the details.
                Case strtoint(a).ToString
                    If khach.kiemtra(a) Then
                        Dim k As New khach(a)
                        dgvkhach.Rows(e.RowIndex).Cells(2).Value = k.cmnd
                        dgvkhach.Rows(e.RowIndex).Cells(3).Value = k.dienthoai
                        dgvkhach.Rows(e.RowIndex).Cells(4).Value = k.diachi
                        Exit Sub
                    Else
                        dgvkhach.Rows(e.RowIndex).Cells(2).Value = ""
                        dgvkhach.Rows(e.RowIndex).Cells(3).Value = ""
                        dgvkhach.Rows(e.RowIndex).Cells(4).Value = ""
                    End If
                Case Else
                    dgvkhach.Rows(e.RowIndex).Cells(2).Value = ""
                    dgvkhach.Rows(e.RowIndex).Cells(3).Value = ""
                    dgvkhach.Rows(e.RowIndex).Cells(4).Value = ""
            End Select
        End If
        If e.ColumnIndex <> 5 And e.RowIndex >= 0 Then
            dgvkhach.Rows(e.RowIndex).Cells(7).Value = 1
        End If
    End Sub
    ''' <summary>
    ''' Turns off a hardware output. When lp.theloai Mod 10 is not 2, the work goes to the shared
    ''' helper. For example, theloai 12 gives 2 and takes the relay path here.
    ''' </summary>
    Private Function hw_off(bomach As String, cong As String) As Boolean
        If lp.theloai Mod 10 <> 2 Then
            Return Cac_ham_dung_chung.hw_off(bomach, cong)
        Else
            ' Returns success without touching hardware when hardware is disabled in the license
            ' or when no board or port is given.
            If (license.lic.phancung = 0) Or (bomach = 0) Or (cong = 0) Then
                Return True
            Else
                hw_off = HW.ResetDelayRelay(bomach, cong, 15)
                ' Retries once after a one-second pause. This blocks the calling thread.
                If (hw_off = False) Then
                    Threading.Thread.Sleep(1000)
                    hw_off = HW.ResetDelayRelay(bomach, cong, 15)
                End If
            End If
        End If
    End Function
    Private Sub cbbngoaite_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbngoaite.SelectedIndexChanged
        If run Then
            Dim ck As Integer = 0
            ' ck is the points discount, computed as the points used times the rate stored in
            ' txtsudungdiem.Tag.
            If ckbsudungdiem.Checked Then ck = txtsudungdiem.Value * txtsudungdiem.Tag
            ' tygia is a form-level field, and txtthanhtoan_ValueChanged_1 reads it to convert the
            ' payment back.
            tygia = cbbngoaite.SelectedValue
            If ckbcongno.Checked Then
                txtthanhtoan.Value = (txttongtien.Value - txtdattruoc.Value + txtcongno.Value - ck) / tygia
                ' Rounds the foreign amount up so that it covers the balance. For example, with
                ' 80000 due and a rate of 23000, if the control holds 3, then 3×23000=69000 is
                ' less than 80000, so the amount becomes 4.
                If tygia * txtthanhtoan.Value < (txttongtien.Value - txtdattruoc.Value + txtcongno.Value - ck) Then txtthanhtoan.Value += 1
            Else
                txtthanhtoan.Value = (txttongtien.Value - txtdattruoc.Value - ck) / tygia
                If tygia * txtthanhtoan.Value < (txttongtien.Value - txtdattruoc.Value - ck) Then txtthanhtoan.Value += 1
            End If
            ' Setting txtthanhtoan above has already recomputed txtkhachno through its change
            ' handler. This reset comes last, so 0 is the value that stays.
            txtkhachno.Value = 0
        End If
    End Sub
    Private Sub txtthanhtoan_ValueChanged_1(sender As Object, e As EventArgs) Handles txtthanhtoan.ValueChanged
        If run Then
            Dim ck As Integer = 0
            If ckbsudungdiem.Checked Then ck = txtsudungdiem.Value * txtsudungdiem.Tag
            ' The remaining debt is the total, minus the deposit, minus the points discount, minus
            ' the payment converted at tygia. It goes negative when the payment exceeds the
            ' balance. For example, 100000−20000−0−4×23000 gives −12000.
            txtkhachno.Value = txttongtien.Value - txtdattruoc.Value - ck - txtthanhtoan.Value * tygia
            If setting.tichhopLED And run Then LED.viewLED(txtthanhtoan.Value, cbbngoaite.Text)
        End If
    End Sub
    ''' <summary>
    ''' Rebinds dgvkho to the stock table for the selected store type and the current tab, then
    ''' appends an action button column after the data columns.
    ''' </summary>
    Private Sub cbloaikho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbloaikho.SelectedIndexChanged
        If Not run Then Exit Sub
        Dim db As DataTable = chitietlohang.filltbkhoban(cbloaikho.SelectedValue, SuperTabStrip1.SelectedTab.Text, setting.lockho)
        dgvkho.Columns.Clear()
        dgvkho.DataSource = db
        Dim btnthem As New DataGridViewButtonXColumn
        If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
            btnthem.Text = dich("Thuê")
            btnthem.HeaderText = dich("Thuê")
        Else
            btnthem.Text = dich("Thêm")
            btnthem.HeaderText = dich("Thêm")
        End If

        btnthem.Image = My.Resources.add
        ' The button ends up at index 12 only if the table brings columns 0–11. Both the width
        ' setting below and the barcode handler depend on that index.
        dgvkho.Columns.Add(btnthem)
        dgvkho.Columns(0).Visible = False
        dgvkho.Columns(2).Visible = phanquyen2(55)
        dgvkho.Columns(3).Visible = False
        dgvkho.Columns(4).Visible = False
        dgvkho.Columns(5).Visible = False
        dgvkho.Columns(6).Visible = False
        dgvkho.Columns(8).Visible = False
        dgvkho.Columns(9).Visible = False
        dgvkho.Columns(10).Visible = False
        dgvkho.Columns(11).Visible = False
        dgvkho.Columns(7).ReadOnly = True
        dgvkho.Columns(1).ReadOnly = True
        dgvkho.Columns(2).ReadOnly = True
        dgvkho.Columns(7).DefaultCellStyle.Format = "#,###"
        If SuperTabStrip1.SelectedTab.Text = dich("Cho thuê") Then
            dgvkho.Columns(3).Visible = True
            dgvkho.Columns(3).Width = 30
        End If
        set_readonlykho()
        dich(dgvkho)
        dgvkho.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgvkho.AutoResizeRows()
        dgvkho.Columns(12).Width = 50
        ' Reapplies the current search text to the freshly bound rows.
        txttimkiem_TextChanged(sender, e)
    End Sub
    Private Sub ckbcongno_CheckedChanged(sender As Object, e As EventArgs) Handles ckbcongno.CheckedChanged
        If run Then
            If ckbcongno.Checked Then
                txtthanhtoan.Enabled = False
            Else
                txtthanhtoan.Enabled = True
            End If
            ' Reruns the total calculation so that the payable amount reflects whether debt is
            ' included.
            txttongtien_ValueChanged(sender, e)
        End If
    End Sub

    Private Sub txtkhachno_ValueChanged(sender As Object, e As EventArgs) Handles txtkhachno.ValueChanged
        If run Then
            ' The transfer button is shown only while a nonzero balance remains.
            If txtkhachno.Value = 0 Then
                btnchuyentien.Visible = False
            Else
                btnchuyentien.Visible = True
            End If
        End If
    End Sub

    Private Sub txtcongno_DoubleClick(sender As Object, e As EventArgs) Handles txtcongno.DoubleClick
        If txtcongno.Value <> 0 Then
            Dim frm As New frmchitiet
            ' Opens the detail form with selection index 2, filtered by the current rental code,
            ' and disposes it after the modal dialog closes.
            frm.cbb_chon.SelectedIndex = 2
            frm.txtvalue.Text = txtmathuephong.Text
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    Private Sub ckbvatdichvu_CheckedChanged(sender As Object, e As EventArgs) Handles ckbvatdichvu.CheckedChanged
        If Not setting.layvat Then Exit Sub
        ' VAT is 8%. The total-based option takes precedence. For example, with service 100000,
        ' surcharge 10000 and discount 5000, VAT is 8400 and the total is 113400. With only the
        ' service option checked, VAT is 8000 and the total is 113000.
        If ckbvattongtien.Checked Then
            txtvat.Value = (txtdichvu.Value + txtphuthu.Value - txtgiamtru.Value) * 0.08
        ElseIf ckbvatdichvu.Checked Then
            txtvat.Value = txtdichvu.Value * 0.08
        Else
            txtvat.Value = 0
        End If
        txttongtien.Value = txtdichvu.Value + txtvat.Value + txtphuthu.Value - txtgiamtru.Value
    End Sub

    Private Sub ckbvattongtien_CheckedChanged(sender As Object, e As EventArgs) Handles ckbvattongtien.CheckedChanged
        ' Both VAT checkboxes share one calculation, so their order of precedence is defined in
        ' one place.
        ckbvatdichvu_CheckedChanged(sender, e)
    End Sub

    Private Sub dgv_ban_hang_Leave(sender As Object, e As EventArgs) Handles dgv_ban_hang.Leave
        ' Recalculates totals once the user leaves the sales grid, after any edits.
        tong_tien()
    End Sub

    Private Sub btnthemhangmoi_Click(sender As Object, e As EventArgs) Handles btnthemhangmoi.Click
        Dim frm As New frmTaoHangNhanh
        frm.ShowDialog()
        ' The stock list is reloaded only when the quick-create form reports success.
        If frm.OK Then cbloaikho_SelectedIndexChanged(sender, e)
        frm.Dispose()
    End Sub

    Private Sub ckbsudungdiem_CheckedChanged(sender As Object, e As EventArgs) Handles ckbsudungdiem.CheckedChanged
        If Not ckbsudungdiem.Checked Then
            txtsudungdiem.IsInputReadOnly = True
            txtsudungdiem.BackgroundStyle.BackColor = SystemColors.Control
        Else
            txtsudungdiem.IsInputReadOnly = False
            txtsudungdiem.BackgroundStyle.BackColor = Color.White
        End If
        ' Reruns the currency calculation so the points discount is added or removed right away.
        cbbngoaite_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub txtsudungdiem_ValueChanged(sender As Object, e As EventArgs) Handles txtsudungdiem.ValueChanged
        cbbngoaite_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub txttimkiem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttimkiem.KeyPress
        ' Enter triggers a barcode search only when the barcode function is enabled. The first
        ' visible row whose column 11 matches gets its button cell selected and clicked through
        ' the click handler, and then the search box is cleared.
        If e.KeyChar = ChrW(13) And setting.chucnang(setting.type_chucnang.mavach) Then
            If txttimkiem.Text <> "" Then
                For i = 0 To dgvkho.Rows.Count - 1
                    If dgvkho.Rows(i).Visible Then
                        If dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                            Dim c As Object = dgvkho.Rows(i).Cells(12)
                            dgvkho.CurrentCell = c
                            dgvkho_CellContentClick(c, New DataGridViewCellEventArgs(12, i))
                            txttimkiem.Text = ""
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub frmtrabancafe_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' When online, a help page is chosen by license.quanlychinh: 0, 1 and 2 each get their own
        ' page, and any other value gets the same page as 0.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 0 Then
                Process.Start("https://help.example/hdhotel/index.htm#t=Tr%E1%BA%A3_l%E1%BA%BB.htm")
            ElseIf license.quanlychinh = 1 Then
                Process.Start("https://help.example/hdbida/index.htm#t=Tr%E1%BA%A3_l%E1%BA%BB.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://help.example/hdkara/index.htm#t=Tr%E1%BA%A3_l%E1%BA%BB.htm")
            Else
                Process.Start("https://help.example/hdhotel/index.htm#t=Tr%E1%BA%A3_l%E1%BA%BB.htm")
            End If
        Else
            ' When offline, the handler tries the PDF numbered by license.quanlychinh first, then
            ' the general PDF, and shows a message if neither file exists.
            If File.Exists(Application.StartupPath + "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath + "/help" & license.quanlychinh & ".pdf")
            ElseIf File.Exists(Application.StartupPath + "/help.pdf") Then 'kiem tra file pdf genaral
                Process.Start(Application.StartupPath + "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
