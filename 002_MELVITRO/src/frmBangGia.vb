' Edits the price settings of one room type, which are stored as a single delimited string. On
' load the type list is bound, and dientt reads the selected type's string, passes it to a
' Tien_phong object, and spreads its giacung fields over the form's inputs and its per-slot arrays
' over the grid rows. btnluu_Click rebuilds the string from the same controls in the same
' positional order. It does this through the getgiatri overloads, which all append to the shared
' chuoigia field, and then saves the string with a log entry. The CheckedChanged handlers only
' enable or disable dependent inputs.
Option Compare Text

Imports DevComponents.DotNetBar

Public Class frmBangGia
 
    ''' <summary>
    ''' -1 lets the user pick any type. Any other value, set before the form loads, preselects that
    ''' type, locks the combo box and makes a successful save close the form.
    ''' </summary>
    Public maloaiphong As Integer = -1
    Private tp As Raltavik.Tien_phong
    Private Sub frmBanggia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '--Load danh sách loại phòng
        cbbmaloaiphong.DataSource = loaiphong.filltb("where theloai Mod 10 = 0")
        cbbmaloaiphong.ValueMember = loaiphong._maloaiphong
        cbbmaloaiphong.DisplayMember = loaiphong._tenloaiphong
        ' dientt reads row 0 of a lookup, so it is only called when at least one type exists; with
        ' none, saving is disabled instead.
        If cbbmaloaiphong.Items.Count > 0 Then
            If maloaiphong <> -1 Then
                cbbmaloaiphong.SelectedValue = maloaiphong
                cbbmaloaiphong.Enabled = False
            End If

            dientt()
        Else
            btnluu.Enabled = False
            thongbao("Chưa có loại phòng nào. Vui lòng thêm loại phòng trước khi cài giá")
            cbbmaloaiphong.Enabled = False

        End If
        ' nhantien is a multiplier on entered amounts. At 1 only the unit name is shown; otherwise
        ' the label shows the multiplier followed by the unit in brackets.
        If setting.nhantien = 1 Then
            Label19.Text = dich("Đơn vị tiền là ") & setting.loaitien
        Else
            Label19.Text = dich("Đơn vị tiền * ") & setting.nhantien & " ( " & setting.loaitien & " )"
        End If
        dich(Me)
    End Sub

    Private Sub btnthoat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
    Private Sub setgiatri(ByVal txt As DevComponents.Editors.IntegerInput, ByVal str As String)
        txt.Value = CInt(str)
    End Sub

    Private Sub setgiatri(ByVal ck As CheckBox, ByVal str As String)
        ' Any nonzero number checks the box, so a stored 2 reads the same as 1, and a non-numeric
        ' string throws.
        If Convert.ToInt64(str) = 0 Then
            ck.Checked = False
        Else
            ck.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Shared buffer: dientt holds the loaded string here, and btnluu_Click resets it and the
    ''' getgiatri overloads build the new string into it.
    ''' </summary>
    Private chuoigia As String = ""

    Private Sub dientt()
        ' SelectedValue is concatenated into the filter, and Rows(0) assumes the type still exists
        ' in the table.
        Dim dt As DataTable = loaiphong.filltb("where ma_loai_phong = " & cbbmaloaiphong.SelectedValue)

        chuoigia = dt.Rows(0).Item(loaiphong._chuoigia).ToString

        tp = New Raltavik.Tien_phong
        tp.set(chuoigia, Now, Now, setting.thoigiantrongio, setting.thoigiantre)
        ' Each giacung index read here is the position the same control is written to in
        ' btnluu_Click; for example, index 6 is the seventh comma-separated value.
        setgiatri(txtnghidem, tp.giacung(6))
        setgiatri(txtnghingay, tp.giacung(9))
        setgiatri(txtnghituan, tp.giacung(10))
        setgiatri(txtnghithang, tp.giacung(11))

        ''nghi giờ
        setgiatri(cbphuthunghigio, tp.giacung(15))
        nudvaosau.Value = tp.giacung(16)
        nudvaotruoc.Value = tp.giacung(17)
        txtthuthem.Value = tp.giacung(18)
        ' Setting the box raises CheckedChanged only when its state changes, so an already
        ' unchecked box would leave GroupBox1 enabled; this covers that case.
        If cbphuthunghigio.Checked = False Then
            GroupBox1.Enabled = False
        End If
        ' Any of the three ban flags (indexes 0, 13 and 14) turns the ban on. Its handler clears
        ' all three radio buttons when it goes off, so the flags are applied only after this.
        If tp.giacung(0) + tp.giacung(13) + tp.giacung(14) > 0 Then
            cbcamnghigio.Checked = True
         
        Else
            cbcamnghigio.Checked = False
           
        End If

        nudgiocamnghibatdau.Value = tp.giacung(1)
        nudcamnghigioketthuc.Value = tp.giacung(2)
        If tp.giacung(0) = 1 Then
            rbcamnghitrung.Checked = True
        End If
        If tp.giacung(13) = 1 Then
            rbcamnghinhan.Checked = True
        End If
        If tp.giacung(14) = 1 Then
            rbcamnghitra.Checked = True
        End If
      
        ''nghi đêm
        setgiatri(cbmocchotnghidem, tp.giacung(3)) 'moc chot
        nudchotdembatdau.Value = tp.giacung(4)
        nudchotdemketthuc.Value = tp.giacung(5)
        nudthoigian1dem.Value = tp.giacung(12)

        ''nghi ngày
        setgiatri(cbchotngay, tp.giacung(7))
        nudmocchotngay.Value = tp.giacung(8)
        nudgiotraphong.Value = tp.giacung(19)
        If tp.giacung(20) = 1 Then
            ckbphuthuphantram.Checked = True
        Else
            ckbphuthuphantram.Checked = False
        End If

        dgv_tien.Rows.Clear()
        For i = 0 To 23
            ' Only slots with at least one nonzero value among the ten become rows, so a slot of
            ' all zeros is dropped and the following rows close up.
            If tp.hgio(i) + tp.tiengio(i) + tp.hdemsom(i) + tp.tiendemsom(i) + tp.hdemmuon(i) + tp.tiendemmuon(i) + tp.hngaysom(i) + tp.tienngaysom(i) + tp.hngaymuon(i) + tp.tienngaymuon(i) > 0 Then
                dgv_tien.Rows.Add(tp.hgio(i), tp.tiengio(i), tp.hdemsom(i), tp.tiendemsom(i), tp.hdemmuon(i), tp.tiendemmuon(i), tp.hngaysom(i), tp.tienngaysom(i), tp.hngaymuon(i), tp.tienngaymuon(i))
            End If
        Next
    End Sub


    Private Sub dgv_tien_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dgv_tien.KeyPress
        ' Digits and control keys such as Backspace pass; every other character is swallowed.
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) Then Return
        e.Handled = Not Char.IsDigit(e.KeyChar)
    End Sub

    Private Sub dgv_tien_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_tien.CellContentClick
        ' Column 10 is the one past the ten data columns. The last row is the grid's new-row
        ' placeholder and is excluded.
        If e.ColumnIndex = 10 And e.RowIndex >= 0 And e.RowIndex < dgv_tien.RowCount - 1 Then
            dgv_tien.Rows.RemoveAt(dgv_tien.CurrentRow.Index)
        End If

    End Sub

    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        ' This is reset first, since every getgiatri overload appends to it.
        chuoigia = ""


        ' The 21 head values are written in giacung index order 0 to 20, separated by commas, with
        ' '@' after the last.
        getgiatri(rbcamnghitrung, ",")
        chuoigia += nudgiocamnghibatdau.Value.ToString & ","
        chuoigia += nudcamnghigioketthuc.Value.ToString & ","

        getgiatri(cbmocchotnghidem, ",")
        chuoigia += nudchotdembatdau.Value.ToString & ","
        chuoigia += nudchotdemketthuc.Value.ToString & ","

        getgiatri(txtnghidem, ",")
        getgiatri(cbchotngay, ",")
        chuoigia += nudmocchotngay.Value.ToString & ","
        getgiatri(txtnghingay, ",")
        getgiatri(txtnghituan, ",")
        getgiatri(txtnghithang, ",")

        chuoigia += nudthoigian1dem.Value.ToString & ","
        getgiatri(rbcamnghinhan, ",")
        getgiatri(rbcamnghitra, ",")

        getgiatri(cbphuthunghigio, ",")
        chuoigia += nudvaosau.Value.ToString & ","
        chuoigia += nudvaotruoc.Value.ToString & ","
        chuoigia += txtthuthem.Value.ToString & ","
        chuoigia += nudgiotraphong.Value.ToString & ","
        If ckbphuthuphantram.Checked = True Then
            chuoigia += "1@"
        Else
            chuoigia += "0@"
        End If

        Dim tmp As String

        ' The grid is written column by column: for each of the ten columns, the values of all
        ' data rows are joined by commas and closed by '@'. For example, two rows holding 3 and 5
        ' in column 0 give "3,5@".
        For j = 0 To 9
            ' Count - 2 stops before the new-row placeholder.
            For i = 0 To dgv_tien.Rows.Count - 2
                Try
                    ' An empty cell or non-numeric text ends up in the Catch and is stored as 0.
                    tmp = Convert.ToInt64(dgv_tien.Rows(i).Cells(j).Value.ToString)
                Catch ex As Exception
                    tmp = "0"

                End Try
                If i < dgv_tien.Rows.Count - 2 Then
                    chuoigia += tmp & ","
                Else
                    chuoigia += tmp & "@"
                End If
            Next

        Next
        ' With only the placeholder row the loops append nothing, so a run of '@' separators is
        ' written instead.
        If dgv_tien.RowCount = 1 Then
            chuoigia += "@@@@@@@@@@@@@@@"
        End If
        loaiphong.Update(cbbmaloaiphong.SelectedValue, chuoigia)
        nhatky.Insert(asset.taikhoan.taikhoan, "Sửa giá phòng : loại phòng " & cbbmaloaiphong.SelectedValue & " - " & cbbmaloaiphong.Text, frmMAIN.ngaygio, 0, "", -1)
       
        thongbao("Cập nhật giá thành công")
        ' A form opened for a fixed type closes after saving; otherwise it stays open for the next
        ' type.
        If maloaiphong <> -1 Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Appends the value and the given separator to chuoigia. The overloads differ only in how a
    ''' control becomes text.
    ''' </summary>
    Sub getgiatri(ByVal txt As DevComponents.Editors.IntegerInput, ByVal str As String)
        chuoigia += txt.Value & str
    End Sub

    ''' <summary>
    ''' Checked writes 1 and unchecked writes 0, which setgiatri reads back as nonzero or zero.
    ''' </summary>
    Sub getgiatri(ByVal ck As CheckBox, ByVal str As String)
        If ck.Checked Then
            chuoigia += "1" & str
        Else
            chuoigia += "0" & str
        End If
    End Sub
    Sub getgiatri(ByVal rb As RadioButton, ByVal str As String)
        If rb.Checked Then
            chuoigia += "1" & str
        Else
            chuoigia += "0" & str
        End If
    End Sub

    ''' <summary>
    ''' Turning the ban off also clears the three ban kinds, so the save writes 0 for each.
    ''' </summary>
    Private Sub cbcamnghigio_CheckedChanged(sender As Object, e As EventArgs) Handles cbcamnghigio.CheckedChanged
        If cbcamnghigio.Checked = True Then
            grb_cam_nghi_gio.Enabled = True
        Else
            grb_cam_nghi_gio.Enabled = False
            rbcamnghitrung.Checked = False
            rbcamnghinhan.Checked = False
            rbcamnghitra.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' A night cutoff window and a fixed night length are used as alternatives, so one set of
    ''' inputs is disabled whenever the other is active.
    ''' </summary>
    Private Sub cbmocchotnghidem_CheckedChanged(sender As Object, e As EventArgs) Handles cbmocchotnghidem.CheckedChanged

        If cbmocchotnghidem.Checked = True Then
            grb_moc_nghi_dem.Enabled = True
            nudthoigian1dem.Enabled = False
            Label17.Enabled = False
            Label16.Enabled = False
        Else
            grb_moc_nghi_dem.Enabled = False
            nudthoigian1dem.Enabled = True
            Label17.Enabled = True
            Label16.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The day cutoff hour and the checkout hour are editable only while the day cutoff is on.
    ''' </summary>
    Private Sub cbchotngay_CheckedChanged(sender As Object, e As EventArgs) Handles cbchotngay.CheckedChanged
        If cbchotngay.Checked = True Then
            Label15.Enabled = True
            nudmocchotngay.Enabled = True
            nudgiotraphong.Enabled = True
        Else
            Label15.Enabled = False
            nudmocchotngay.Enabled = False
            nudgiotraphong.Enabled = False
        End If
    End Sub

    Private Sub cbphuthunghigio_CheckedChanged(sender As Object, e As EventArgs) Handles cbphuthunghigio.CheckedChanged
        If cbphuthunghigio.Checked = True Then
            GroupBox1.Enabled = True
        Else
            GroupBox1.Enabled = False
        End If
    End Sub

    Private Sub LabelX2_Click(sender As Object, e As EventArgs) Handles LabelX2.Click
        ' The dialog is shown modally and disposed once it closes.
        Dim f As New frmCopygiaphong
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub LabelX4_Click(sender As Object, e As EventArgs) Handles LabelX4.Click
        Dim f As New frmgiathoidiem
        f.ShowDialog()
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Reloads from the stored string even when the same type is picked again, so unsaved edits are
    ''' discarded.
    ''' </summary>
    Private Sub cbbmaloaiphong_DropDownClosed(sender As Object, e As EventArgs) Handles cbbmaloaiphong.DropDownClosed
        dientt()
    End Sub

    Private Sub cbbmaloaiphong_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbmaloaiphong.SelectedIndexChanged
        ' The arrow keys and the mouse wheel change the type with the list closed, and Mono raises
        ' no SelectionChangeCommitted for them. The binding in Load runs while the box has no focus.
        If cbbmaloaiphong.Focused Then dientt()
    End Sub
End Class
