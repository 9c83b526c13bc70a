' Merges several customer records, picked by ticking rows in the customer grid, into one kept
' record. The fill button copies the first ticked row into the edit fields, then fills only
' still-blank fields from the other ticked rows, with custom fields from grid column 23 onward
' mirrored into dgvcustom. The merge button reads those same edit fields, so it is meant to run
' after filling. It saves them under the kept id, calls each Update_gopkhach with every other
' ticked id and the kept id, deletes those customers and removes their rows. Option Compare Text
' makes the string comparisons here, such as the blank-field tests, case-insensitive.
Option Compare Text
Imports DevExpress.XtraCharts
Imports MySql.Data.MySqlClient
Partial Public Class frmkhach
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Sub - Function"
    ''' <summary>
    ''' Walks every row and acts only on ticked ones. The first ticked row sets the kept customer id
    ''' and all fields, and later ticked rows only fill fields the earlier rows left blank.
    ''' </summary>
    Private Sub btndienthongtin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndienthongtin.Click
        If dgvdskhach.Rows.Count > 0 Then
            Dim hasdata As Integer = 0
            For i = 0 To dgvdskhach.Rows.Count - 1
                ' Column 1 is the tick box, and the comparison with True is late-bound on the cell
                ' value.
                If dgvdskhach.Rows(i).Cells(1).Value = True Then
                    ' hasdata turns to 1 after the first ticked row, so grid order decides which
                    ' customer id survives the merge.
                    If hasdata = 0 Then
                        ' Moving the current cell here makes the kept customer's row the selected
                        ' one.
                        dgvdskhach.CurrentCell = dgvdskhach.Rows(i).Cells(2)
                        txtmakhach.Value = dgvdskhach.Rows(i).Cells(2).Value
                        txtcmnd.Text = dgvdskhach.Rows(i).Cells(3).Value.ToString()
                        txttenkh.Text = dgvdskhach.Rows(i).Cells(4).Value.ToString
                        txtdienthoai.Text = dgvdskhach.Rows(i).Cells(5).Value.ToString
                        txtdiachi.Text = dgvdskhach.Rows(i).Cells(6).Value.ToString
                        txtnghenghiep.Text = dgvdskhach.Rows(i).Cells(7).Value.ToString

                        ' An empty or non-date cell makes the cast throw. Clearing the control's
                        ' text then marks the date as blank, so a later ticked row can still
                        ' supply it.
                        Try
                            Me.dtngaycap.Value = CType(dgvdskhach.Rows(i).Cells(8).Value, Date)
                        Catch ex As Exception
                            dtngaycap.Text = ""
                        End Try

                        Try
                            Me.dtngaysinh.Value = CType(dgvdskhach.Rows(i).Cells(9).Value, Date)
                        Catch ex As Exception
                            dtngaysinh.Text = ""
                        End Try

                        Try
                            Me.dtthoihanvisa.Value = CType(dgvdskhach.Rows(i).Cells(15).Value, Date)
                        Catch ex As Exception
                            dtthoihanvisa.Text = ""
                        End Try

                        Try
                            Me.dttamtrutu.Value = CType(dgvdskhach.Rows(i).Cells(17).Value, Date)
                        Catch ex As Exception
                            dttamtrutu.Text = ""
                        End Try

                        Try
                            Me.dttamtruden.Value = CType(dgvdskhach.Rows(i).Cells(18).Value, Date)
                        Catch ex As Exception
                            dttamtruden.Text = ""
                        End Try

                        txtemail.Text = dgvdskhach.Rows(i).Cells(10).Value.ToString
                        cbgioitinh.Text = dgvdskhach.Rows(i).Cells(11).Value.ToString
                        txtghichu.Text = dgvdskhach.Rows(i).Cells(12).Value.ToString
                        cbquoctich.Text = dgvdskhach.Rows(i).Cells(13).Value.ToString
                        txtsovisa.Text = dgvdskhach.Rows(i).Cells(14).Value.ToString
                        txtnguoinhan.Text = dgvdskhach.Rows(i).Cells(16).Value.ToString
                        cbkhachhang.Checked = dgvdskhach.Rows(i).Cells(19).Value
                        cbncc.Checked = dgvdskhach.Rows(i).Cells(20).Value
                        cbdaily.Checked = dgvdskhach.Rows(i).Cells(21).Value
                        cbbnhomkhach.SelectedValue = dgvdskhach.Rows(i).Cells(22).Value

                        ' Columns from 23 upward are custom fields. Column c maps to dgvcustom row
                        ' c - 23, so column 25 goes to row 2, and dgvcustom must have at least
                        ' ColumnCount - 23 rows.
                        If dgvdskhach.ColumnCount > 23 Then
                            For c = 23 To dgvdskhach.ColumnCount - 1
                                dgvcustom.Rows(c - 23).Cells(0).Value = dgvdskhach.Rows(i).Cells(c).Value.ToString()
                            Next
                        End If

                        '----- cap nhat bao cao
                        txtgdkh.Value = (nhom_khach.solanthuephong(txtmakhach.Value) + lohang.solanmuahang(txtmakhach.Value))
                        ' These transaction counts, with the one set just above, are computed for
                        ' the first row's id only, before any merge, so they reflect that
                        ' customer's own history.
                        txtgdncc.Value = lohang.solannhaphang(txtmakhach.Value)
                        txtgdaily.Value = thuephong.solangioithieukhach(txtmakhach.Value)
                        hasdata = 1
                    Else
                        ' Later rows never overwrite a filled field. For example, if the first row
                        ' has no phone and the second has one, the second row's phone is used, but
                        ' a third row's phone is ignored.
                        If txtcmnd.Text = "" Then txtcmnd.Text = dgvdskhach.Rows(i).Cells(3).Value.ToString()
                        If txttenkh.Text = "" Then txttenkh.Text = dgvdskhach.Rows(i).Cells(4).Value.ToString
                        If txtdienthoai.Text = "" Then txtdienthoai.Text = dgvdskhach.Rows(i).Cells(5).Value.ToString
                        If txtdiachi.Text = "" Then txtdiachi.Text = dgvdskhach.Rows(i).Cells(6).Value.ToString
                        If txtnghenghiep.Text = "" Then txtnghenghiep.Text = dgvdskhach.Rows(i).Cells(7).Value.ToString

                        ' Blank date text here means the first row's date was missing or failed to
                        ' convert.
                        If dtngaycap.Text = "" Then
                            Try
                                Me.dtngaycap.Value = CType(dgvdskhach.Rows(i).Cells(8).Value, Date)
                            Catch ex As Exception
                                dtngaycap.Text = ""
                            End Try
                        End If

                        If dtngaysinh.Text = "" Then
                            Try
                                Me.dtngaysinh.Value = CType(dgvdskhach.Rows(i).Cells(9).Value, Date)
                            Catch ex As Exception
                                dtngaysinh.Text = ""
                            End Try
                        End If

                        If dtthoihanvisa.Text = "" Then
                            Try
                                Me.dtthoihanvisa.Value = CType(dgvdskhach.Rows(i).Cells(15).Value, Date)
                            Catch ex As Exception
                                dtthoihanvisa.Text = ""
                            End Try
                        End If

                        If dttamtrutu.Text = "" Then
                            Try
                                Me.dttamtrutu.Value = CType(dgvdskhach.Rows(i).Cells(17).Value, Date)
                            Catch ex As Exception
                                dttamtrutu.Text = ""
                            End Try
                        End If

                        If dttamtruden.Text = "" Then
                            Try
                                Me.dttamtruden.Value = CType(dgvdskhach.Rows(i).Cells(18).Value, Date)
                            Catch ex As Exception
                                dttamtruden.Text = ""
                            End Try
                        End If

                        If txtemail.Text = "" Then txtemail.Text = dgvdskhach.Rows(i).Cells(10).Value.ToString
                        If cbgioitinh.Text = "" Then cbgioitinh.Text = dgvdskhach.Rows(i).Cells(11).Value.ToString
                        If txtghichu.Text = "" Then txtghichu.Text = dgvdskhach.Rows(i).Cells(12).Value.ToString
                        If cbquoctich.Text = "" Then cbquoctich.Text = dgvdskhach.Rows(i).Cells(13).Value.ToString
                        If txtsovisa.Text = "" Then txtsovisa.Text = dgvdskhach.Rows(i).Cells(14).Value.ToString
                        If txtnguoinhan.Text = "" Then txtnguoinhan.Text = dgvdskhach.Rows(i).Cells(16).Value.ToString

                        ' Flags only go from unchecked to checked, so the result is the OR of
                        ' every ticked row's flag.
                        If cbkhachhang.Checked = False Then cbkhachhang.Checked = dgvdskhach.Rows(i).Cells(19).Value
                        If cbncc.Checked = False Then cbncc.Checked = dgvdskhach.Rows(i).Cells(20).Value
                        If cbdaily.Checked = False Then cbdaily.Checked = dgvdskhach.Rows(i).Cells(21).Value
                        ' Unlike the other fields, the customer group is overwritten on every
                        ' ticked row, so the last ticked row's group wins.
                        cbbnhomkhach.SelectedValue = dgvdskhach.Rows(i).Cells(22).Value


                        If dgvdskhach.ColumnCount > 23 Then
                            For a = 23 To dgvdskhach.ColumnCount - 1
                                ' Custom fields follow the same blank-only rule, using the same
                                ' column-to-row offset of 23.
                                If dgvcustom.Rows(a - 23).Cells(0).Value.ToString = "" Then
                                    dgvcustom.Rows(a - 23).Cells(0).Value = dgvdskhach.Rows(i).Cells(a).Value.ToString()
                                End If

                            Next
                        End If
                    End If
                End If
            Next
            ' This message shows whenever the grid has rows, even if none were ticked and nothing
            ' was filled.
            MsgBox("đã điền thông tin xong")
        End If

    End Sub
    ''' <summary>
    ''' Commits the merge into the customer whose id sits in txtmakhach. That record must already
    ''' exist according to khach.kiemtra, or only a notice is shown.
    ''' </summary>
    Private Sub btngopkhach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngopkhach.Click
        If khach.kiemtra(txtmakhach.Value) Then

            Dim customs As String = ""
            If dgvcustom.Rows.Count > 0 Then
                ' Custom fields are packed as index|value pairs joined by semicolons. Two rows
                ' holding "A" and "" give "0|A;1|".
                For i As Integer = 0 To dgvcustom.RowCount - 1 Step 1
                    If i = 0 Then
                        customs = customs & i.ToString & "|" & dgvcustom.Rows(i).Cells(0).Value.ToString
                    Else
                        customs = customs & ";" & i.ToString & "|" & dgvcustom.Rows(i).Cells(0).Value.ToString
                    End If
                Next
            End If
            ' The id comes from txtmakhach, so Update writes the edited fields onto the kept
            ' customer rather than creating a new one.
            Dim kh As New khach(txtcmnd.Text, txttenkh.Text, txtdiachi.Text, txtemail.Text, txtdienthoai.Text, cbgioitinh.Text, cbquoctich.Text,
                               txtghichu.Text, txtsovisa.Text, txtnguoinhan.Text, txtnghenghiep.Text, txtmakhach.Value, dtngaycap.Value, dtngaysinh.Value,
                               dtthoihanvisa.Value, dttamtrutu.Value, dttamtruden.Value, cbdaily.Checked, cbncc.Checked, cbkhachhang.Checked, customs, CInt(cbbnhomkhach.SelectedValue))
            kh.Update()


            If dgvdskhach.Rows.Count > 0 Then
                ' The loop runs backwards because RemoveAt shifts the rows below. A forward loop
                ' would skip the row after each removed one.
                For g = dgvdskhach.Rows.Count - 1 To 0 Step -1
                    ' The kept customer's own row is refreshed from the form, whether or not it is
                    ' ticked.
                    If dgvdskhach.Rows(g).Cells(2).Value = kh.makhach Then
                        update_dgv(g)
                    End If
                    If dgvdskhach.Rows(g).Cells(1).Value = True Then
                        ' Each other ticked customer has its references passed to the kept id
                        ' first and is deleted afterwards. Its grid row goes last, because its id
                        ' is still read from that row for each call.
                        If dgvdskhach.Rows(g).Cells(2).Value <> kh.makhach Then
                            datphong.Update_gopkhach(CInt(dgvdskhach.Rows(g).Cells(2).Value), kh.makhach)
                            lohang.Update_gopkhach(CInt(dgvdskhach.Rows(g).Cells(2).Value), kh.makhach)
                            nhom_khach.Update_gopkhach(CInt(dgvdskhach.Rows(g).Cells(2).Value), kh.makhach)
                            chiphi.Update_gopkhach(CInt(dgvdskhach.Rows(g).Cells(2).Value), kh.makhach)
                            khach.Delete(CInt(dgvdskhach.Rows(g).Cells(2).Value))
                            dgvdskhach.Rows.RemoveAt(g)
                        End If
                    End If
                Next
            End If
            ' Putting the kept name in the search box and choosing search mode 0 lets dgv_find_str
            ' locate and reselect the merged customer.
            txttimkiem.Text = kh.hoten
            cbtimkiem.SelectedIndex = 0
            dgv_find_str(kh.makhach)
        Else
            thongbao("Chưa có khách hàng này")
        End If

    End Sub

    ''' <summary>
    ''' Writes the form fields back into grid row hang, using the same column map as the fill step.
    ''' </summary>
    Private Sub update_dgv(ByVal hang As Integer)
        dgvdskhach.Rows(hang).Cells(2).Value = txtmakhach.Value
        dgvdskhach.Rows(hang).Cells(3).Value = txtcmnd.Text
        dgvdskhach.Rows(hang).Cells(4).Value = txttenkh.Text
        dgvdskhach.Rows(hang).Cells(5).Value = txtdienthoai.Text
        dgvdskhach.Rows(hang).cells(6).value = txtdiachi.text
        dgvdskhach.rows(hang).cells(7).value = txtnghenghiep.text
        ' Dates are written only when the control shows text, so a blank date leaves the cell's
        ' previous value in place.
        If Me.dtngaycap.Text <> "" Then dgvdskhach.Rows(hang).Cells(8).Value = dtngaycap.Value
        If Me.dtngaysinh.Text <> "" Then dgvdskhach.Rows(hang).Cells(9).Value = dtngaysinh.Value
        If Me.dtthoihanvisa.Text <> "" Then dgvdskhach.Rows(hang).Cells(15).Value = dtthoihanvisa.Value
        If Me.dttamtrutu.Text <> "" Then dgvdskhach.Rows(hang).Cells(17).Value = dttamtrutu.Value
        If Me.dttamtruden.Text <> "" Then dgvdskhach.Rows(hang).Cells(18).Value = dttamtruden.Value
        dgvdskhach.rows(hang).cells(10).value = txtemail.text
        dgvdskhach.rows(hang).cells(11).value = cbgioitinh.text
        dgvdskhach.rows(hang).cells(12).value = txtghichu.text
        dgvdskhach.rows(hang).cells(13).value = cbquoctich.text
        dgvdskhach.rows(hang).cells(14).value = txtsovisa.text
        dgvdskhach.rows(hang).cells(16).value = txtnguoinhan.text
        ' Column 22, the customer group, is not written back here.
        dgvdskhach.rows(hang).cells(19).value = cbkhachhang.checked
        dgvdskhach.rows(hang).cells(20).value = cbncc.checked
        dgvdskhach.rows(hang).cells(21).value = cbdaily.checked
        If dgvdskhach.ColumnCount > 23 Then
            For a = 23 To dgvdskhach.ColumnCount - 1
                ' Custom field values are copied back from dgvcustom row a - 23 into column a as
                ' strings.
                dgvdskhach.Rows(hang).Cells(a).Value = CType(dgvcustom.Rows(a - 23).Cells(0).Value.ToString(), String)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Typing an ID number or a name mirrors it into the search box.
    ''' </summary>
    Private Sub txtcmnd_KeyUp(sender As Object, e As KeyEventArgs) Handles txtcmnd.KeyUp
        txttimkiem.Text = txtcmnd.Text
    End Sub

    Private Sub txttenkh_KeyUp(sender As Object, e As KeyEventArgs) Handles txttenkh.KeyUp
        txttimkiem.Text = txttenkh.Text

    End Sub
#End Region
#Region "tim kiem"

#End Region

    ''' <summary>
    ''' A right-click moves the current cell under the pointer and opens the context menu. Clicking
    ''' outside any cell gives index -1, so the indexing throws, the empty catch swallows it and no
    ''' menu appears.
    ''' </summary>
    Private Sub dgvdskhach_MouseClick(sender As Object, e As MouseEventArgs) Handles dgvdskhach.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then ' Mở Menu chuốt phải
            Try
                Dim hit As DataGridView.HitTestInfo = dgvdskhach.HitTest(e.X, e.Y)
                dgvdskhach.CurrentCell = dgvdskhach.Rows(hit.RowIndex).Cells(hit.ColumnIndex)

                ContextMenuStrip1.Show(dgvdskhach, New System.Drawing.Point(e.X, e.Y))
            Catch ex As Exception
            End Try
        Else
            ContextMenuStrip1.Hide()
        End If
    End Sub

    Private Sub Menuxemthongtinkhach_Click(sender As Object, e As EventArgs) Handles Menuxemthongtinkhach.Click
        ' The customer id is taken from column 2 of the current row, which the right-click handler
        ' has just set.
        Dim makh As String = dgvdskhach.CurrentRow.Cells(2).Value.ToString
        Dim fr As New frmchitietkhach()
        fr.makhach = CInt(makh)
        fr.ShowDialog()
        fr.Dispose()
    End Sub

    Private Sub btnaddnhomkhach_Click(sender As Object, e As EventArgs) Handles btnaddnhomkhach.Click
        Dim fr As New frmnhomkhach()
        fr.ShowDialog()
        fr.Dispose()
        ' The group list is reloaded after the dialog closes, so groups added there show up in the
        ' combo box.
        cbbnhomkhach.DataSource = db.filltb("select manhomkhach, tennhomkhach from nhomkhach")
        cbbnhomkhach.ValueMember = "manhomkhach"
        cbbnhomkhach.DisplayMember = "tennhomkhach"
    End Sub

    ''' <summary>
    ''' A customer must be loaded, meaning the id is nonzero, and the webcam form is given the
    ''' folder "kh\" followed by that id.
    ''' </summary>
    Private Sub LabelX22_Click(sender As Object, e As EventArgs) Handles LabelX22.Click
        If txtmakhach.Value <> 0 Then

            Dim fr As New frmwebcam()
            fr.fordel = "kh\" & txtmakhach.Value
            fr.ShowDialog()
            fr.Dispose()

        Else
            MsgBox("Vui lòng chọn kh")
        End If
    End Sub

    ''' <summary>
    ''' With only tatca set, the members take the values 0, 1, 2 and 3 in declaration order.
    ''' </summary>
    Public Enum timkiemType
        tatca = 0
        khachhang
        nhacungcap
        daily
    End Enum


End Class
