' Handles the retail sales form's reactions to changes: stock and warehouse-type selection reload
' the stock grid, currency and payment changes recompute the remainder, customer and new-item
' dialogs refresh their lists, and barcode entry adds a matching stock row. The untyped field run
' gates several handlers, so they do nothing until it is set. Option Compare Text makes every
' string comparison here case-insensitive, including the barcode match.
Option Compare Text
Imports System.ComponentModel
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmBanHang
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents txt_con_no As DevComponents.Editors.IntegerInput
    Friend WithEvents txt_tong_tien As DevComponents.Editors.IntegerInput
    Friend WithEvents cbbmathuephong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnaddkhach As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbtenkh As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbloaikho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents SuperTabStrip1 As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents dgvkho As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents cbbngoaite As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtthanhtoan As DevComponents.Editors.IntegerInput

    Private run
    ''' <summary>
    ''' The grid reuses its editing TextBox, so the handler is removed before it is added again;
    ''' without that, each edit would attach one more copy and the KeyPress logic would run several
    ''' times.
    ''' </summary>
    Private Sub dgvkho_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
        Dim txtbox As TextBox = e.Control
        txtbox.MaxLength = 7
        RemoveHandler txtbox.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
        AddHandler txtbox.KeyPress, AddressOf txtdgvDiaryEdit_Keypress
    End Sub

    Private Sub txtdgvDiaryEdit_Keypress(sender As Object, e As KeyPressEventArgs)
        Dim number As Char = e.KeyChar
        ' Only characters IsNumeric accepts and backspace (Chr(8)) reach the cell; anything else
        ' is swallowed.
        If IsNumeric(number.ToString) Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        ' This reads the current cell's stored Value, not the text being typed, and tabs to the
        ' next cell once that value is two characters long.
        If Len(dgvkho.Rows(dgvkho.CurrentRow.Index).Cells(dgvkho.CurrentCell.ColumnIndex).Value) = 2 Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub btnaddkhach_Click(sender As Object, e As EventArgs) Handles btnaddkhach.Click
        Dim f As New frmkhach
        f.khachhang = True
        f.chonkhach = True
        f.ShowDialog()
        ' The list is reloaded and the picked customer (cell 2 of the dialog's grid: makhach) selected.
        If f.OK Then
            Dim dt = filltb("select * from khach")
            cbtenkh.DataSource = dt
            cbtenkh.ValueMember = "makhach"
            cbtenkh.DisplayMember = "hoten"
            Dim dtt = filltb("select * from khach where makhach = @str", f.dgvdskhach.CurrentRow.Cells(2).Value.ToString)
            If dtt.Rows.Count > 0 Then
                cbtenkh.SelectedValue = dtt.Rows(0).Item("makhach")
            End If
        End If
        ' ShowDialog does not dispose the form, so it is released here after its grid has been
        ' read.
        f.Dispose()
    End Sub

    Private Sub SuperTabStrip1_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabStrip1.SelectedTabChanged
        ' Switching tabs reloads the stock grid for the new tab's text; any error is shown rather
        ' than thrown.
        Try
            cbloaikho_SelectedIndexChanged(sender, e)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub txtthanhtoan_ValueChanged(sender As Object, e As EventArgs) Handles txtthanhtoan.ValueChanged
        ' The currency combo's value acts as a rate that converts the payment into the total's
        ' unit, e.g. total 100000, payment 5, rate 23000 gives 100000 - 115000 = -15000.
        txt_con_no.Value = txt_tong_tien.Value - (txtthanhtoan.Value * cbbngoaite.SelectedValue)
    End Sub

    Private Sub cbloaikho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbloaikho.SelectedIndexChanged
        If Not run Then Return
        Dim dt = chitietlohang.filltbkhoban(cbloaikho.SelectedValue, SuperTabStrip1.SelectedTab.Text, lockho)
        ' Clearing the columns first stops the button column below from being added again on every
        ' reload.
        dgvkho.Columns.Clear()
        dgvkho.DataSource = dt
        Dim c1 As New DataGridViewButtonXColumn
        c1.Text = dich("Thêm")
        c1.HeaderText = dich("Thêm")
        c1.Image = My.Resources.add
        ' The button column is appended after the bound columns; the barcode search treats it as
        ' column 12.
        dgvkho.Columns.Add(c1)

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
        ' Groups thousands in column 7, so 1500000 is shown as 1,500,000, using the current
        ' culture's separator.
        dgvkho.Columns(7).DefaultCellStyle.Format = "#,###"
        dgvkho.AutoResizeColumns()
        set_readonlykho()
        dich(dgvkho)
        ' Re-runs the search box handler so the freshly loaded rows are checked against the
        ' current search text.
        txttimkiem_TextChanged(sender, e)

    End Sub


    Private Sub cbbmathuephong_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbmathuephong.SelectedIndexChanged
        If Not run Then Return
        loaddv()
        ' Index 0 shows the customer picker and clears its selection; any other index hides it
        ' along with the add-customer button.
        If cbbmathuephong.SelectedIndex <> 0 Then
            cbtenkh.Visible = False
            btnaddkhach.Visible = False
        Else
            cbtenkh.Visible = True
            cbtenkh.SelectedIndex = -1
            btnaddkhach.Visible = True
        End If

    End Sub

    Private Sub cbbngoaite_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbngoaite.SelectedIndexChanged
        If run Then
            Dim num As Double = cbbngoaite.SelectedValue
            ' Both operands of \ are turned into Long before dividing, so the rate is rounded to a
            ' whole number. For example, a total of 100000 at rate 23000 gives 4, and since 4 *
            ' 23000 = 92000 is short, the payment is raised to 5. A rate of 0 makes the division
            ' throw.
            txtthanhtoan.Value = (txt_tong_tien.Value \ num)
            If (txtthanhtoan.Value * num) < txt_tong_tien.Value Then
                txtthanhtoan.Value += 1
            End If
            ' Right after a currency switch the payment is at least the total, so the remainder is
            ' zero or the amount overpaid.
            txt_con_no.Value = txt_tong_tien.Value - (txtthanhtoan.Value * num)
        End If
    End Sub

    Private Sub btnthemhangmoi_Click(sender As Object, e As EventArgs) Handles btnthemhangmoi.Click
        Dim f As New frmTaoHangNhanh
        f.ShowDialog()
        ' The stock grid is reloaded only when the quick-item dialog reports success.
        If f.OK Then
            cbloaikho_SelectedIndexChanged(sender, e)
        End If
        f.Dispose()
    End Sub

    Private Sub txttimkiem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttimkiem.KeyPress
        ' Enter acts as a barcode submit only when the barcode feature is enabled.
        If e.KeyChar = Chr(13) And chucnang(setting.type_chucnang.mavach) Then
            If txttimkiem.Text <> "" Then
                For i As Integer = 0 To dgvkho.Rows.Count - 1
                    ' Only rows the search left visible are checked, and the loop stops at the
                    ' first match.
                    If dgvkho.Rows(i).Visible Then
                        If dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                            Dim r As Object = dgvkho.Rows(i).Cells(12)
                            dgvkho.CurrentCell = r
                            ' Makes the button cell current and calls the click handler directly,
                            ' as if the add button had been pressed for that row.
                            dgvkho_CellContentClick(r, New DataGridViewCellEventArgs(12, i))
                            txttimkiem.Text = ""
                            Exit For
                        End If
                    End If
                Next
            End If

        End If
    End Sub
    Private Sub frmBanHang_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' Online, the help page depends on license.quanlychinh: 1 and 2 each have their own page,
        ' and any other value opens the third.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://help.example/hdbida/index.htm#t=B%C3%A1n_h%C3%A0ng_l%E1%BA%BB.htm")
            ElseIf license.quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://help.example/hdkara/index.htm#t=B%C3%A1n_h%C3%A0ng_l%E1%BA%BB.htm")
            Else
                System.Diagnostics.Process.Start("https://help.example/hdhotel/index.htm#t=B%C3%A1n_h%C3%A0ng_l%E1%BA%BB.htm")
            End If
        Else
            ' Offline, the file named after the license value is tried first, then the general
            ' help.pdf; if neither exists, a message box is shown.
            If IO.File.Exists(Application.StartupPath + "/help" & license.quanlychinh & ".pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath + "/help" & license.quanlychinh & ".pdf")
            ElseIf IO.File.Exists(Application.StartupPath + "/help.pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath + "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
