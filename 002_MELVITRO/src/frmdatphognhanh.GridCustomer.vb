' Keeps the totals of a quick-booking form in step with two grids: dgvloaiphong, where a number of
' rooms is booked per room type, and dgvphong, where single rooms are ticked. Cell events on each
' grid recompute a row's net amount and then rebuild the footer boxes from the rows. Prices come
' from the list price column, or from the contract price column when it is nonzero. With cbgiahd
' at 0, a contract price is priced through the room type's price string, returnchuoigia and
' Tien_phong over dt1 to dt2. The contract-price checkbox and the contract value box switch that
' mode and then hand over to btnxem_Click, while the remaining handlers fill the customer fields
' and marshal dgvphongdat onto the UI thread.
Option Compare Text
Imports Raltavik
Partial Public Class frmdatphognhanh
    Inherits DevComponents.DotNetBar.OfficeForm

    'ngày giờ bắt đầu, ngày giờ kết thúc


    Private Sub dgvcheck_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvloaiphong.CellValueChanged

        ' Only a contract price in column 4 is scaled: when cbgiahd is 0 and the value is not a
        ' whole multiple of 1000, it is multiplied by setting.nhantien. Writing the cell raises
        ' this event again for column 4, and the Mod 1000 test then decides whether it is scaled
        ' once more.
        If e.ColumnIndex = 4 And e.RowIndex >= 0 Then
            If dgvloaiphong.Rows(e.RowIndex).Cells(4).Value Mod 1000 <> 0 And cbgiahd = 0 Then
                dgvloaiphong.Rows(e.RowIndex).Cells(4).Value = dgvloaiphong.Rows(e.RowIndex).Cells(4).Value * setting.nhantien
            End If

        End If
        ' Recomputes the net of the current row from its quantity (column 3), list price (column
        ' 2), contract price (column 4) and per-room commission (column 5), using CurrentRow for
        ' all reads and writes.
        If (e.ColumnIndex = 5 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4) And e.RowIndex >= 0 Then
            Dim tongtien As Integer = 0
            If dgvloaiphong.CurrentRow.Cells(4).Value <> 0 Then
                If cbgiahd = 0 Then
                    Dim lp As loaiphong = New loaiphong(dgvloaiphong.CurrentRow.Cells(0).Value)
                    ' The contract value selects a price string from the room type's chuoigia.
                    ' Tien_phong then prices the stay from dt1 to dt2 with the configured grace
                    ' times, and nghingay is scaled by quantity and setting.nhantien.
                    Dim chuoi As String = returnchuoigia(lp.chuoigia, dgvloaiphong.CurrentRow.Cells(4).Value)
                    Dim tp As New Tien_phong
                    tp.set(chuoi, dt1, dt2, setting.thoigiantrongio, setting.thoigiantre)
                    tongtien = tp.nghingay() * dgvloaiphong.CurrentRow.Cells(3).Value * setting.nhantien

                Else
                    ' With cbgiahd nonzero, the contract value is taken as a flat price per room.
                    tongtien = dgvloaiphong.CurrentRow.Cells(3).Value * dgvloaiphong.CurrentRow.Cells(4).Value

                End If

            Else
                ' With no contract price, the charge is the list price times the quantity.
                tongtien = dgvloaiphong.CurrentRow.Cells(3).Value * dgvloaiphong.CurrentRow.Cells(2).Value
            End If

            ' Commission is per room, so it is multiplied by quantity. Example: 2 rooms at 300000
            ' with 20000 commission give 600000 - 40000 = 560000.
            dgvloaiphong.CurrentRow.Cells(6).Value = tongtien - (dgvloaiphong.CurrentRow.Cells(5).Value * dgvloaiphong.CurrentRow.Cells(3).Value)

        End If
        If (e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5) And e.RowIndex >= 0 Then

            ' A negative quantity is reset to 0, and that write re-raises this event, so the row
            ' net above is recomputed with the clamped value.
            If dgvloaiphong.CurrentRow.Cells(3).Value < 0 Then dgvloaiphong.CurrentRow.Cells(3).Value = 0
            ' The footer totals are rebuilt from zero over every row rather than adjusted, so
            ' repeated edits cannot make them drift.
            txttongtien.Value = 0
            txtsophong3.Value = 0
            txthoahong.Value = 0
            txtthucthu.Value = 0
            ' Each row is priced by the same three cases as the single-row step and summed into
            ' the footer. txtthucthu adds the stored column 6 values instead of recomputing them.
            For i As Integer = 0 To dgvloaiphong.RowCount - 1
                If dgvloaiphong.Rows(i).Cells(4).Value <> 0 Then
                    If cbgiahd = 0 Then

                        Dim lp As loaiphong = New loaiphong(dgvloaiphong.Rows(i).Cells(0).Value)
                        Dim chuoi As String = returnchuoigia(lp.chuoigia, dgvloaiphong.Rows(i).Cells(4).Value)
                        Dim tp As New Tien_phong
                        tp.set(chuoi, dt1, dt2, setting.thoigiantrongio, setting.thoigiantre)
                        txtsophong3.Value += dgvloaiphong.Rows(i).Cells(3).Value
                        txttongtien.Value += tp.nghingay() * dgvloaiphong.Rows(i).Cells(3).Value * setting.nhantien

                    Else
                        txtsophong3.Value += dgvloaiphong.Rows(i).Cells(3).Value
                        txttongtien.Value += dgvloaiphong.Rows(i).Cells(3).Value * dgvloaiphong.Rows(i).Cells(4).Value


                    End If

                Else
                    txtsophong3.Value += dgvloaiphong.Rows(i).Cells(3).Value
                    txttongtien.Value += dgvloaiphong.Rows(i).Cells(3).Value * dgvloaiphong.Rows(i).Cells(2).Value


                End If
                txthoahong.Value += dgvloaiphong.Rows(i).Cells(5).Value * dgvloaiphong.Rows(i).Cells(3).Value
                txtthucthu.Value += dgvloaiphong.Rows(i).Cells(6).Value
            Next

        End If

    End Sub


    ''' <summary>
    ''' Only ticked rooms (column 2) count. A nonzero contract price is charged through tiengiahd; otherwise
    ''' the list price in column 1 is used. The commission and net totals are not touched here.
    ''' </summary>
    Private Sub dgvdatnhanh_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvphong.CellEndEdit
        txttongtien2.Value = 0
        txtsophong2.Value = 0

        For i As Integer = 0 To dgvphong.RowCount - 1
            If dgvphong.Rows(i).Cells(2).Value = True Then
                If dgvphong.Rows(i).Cells(4).Value <> 0 Then
                    txttongtien2.Value += tiengiahd(i)
                Else
                    txttongtien2.Value += dgvphong.Rows(i).Cells(1).Value

                End If
                txtsophong2.Value += 1
            End If

        Next


    End Sub
    ''' <summary>
    ''' Same rebuild as CellEndEdit, repeated here on leaving the grid, so the price and count
    ''' totals are refreshed from every ticked row.
    ''' </summary>
    Private Sub dgvdatnhanh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvphong.Leave
        txttongtien2.Value = 0
        txtsophong2.Value = 0

        For i As Integer = 0 To dgvphong.RowCount - 1
            If dgvphong.Rows(i).Cells(2).Value = True Then

                If dgvphong.Rows(i).Cells(4).Value <> 0 Then
                    txttongtien2.Value += tiengiahd(i)
                Else
                    txttongtien2.Value += dgvphong.Rows(i).Cells(1).Value
                End If
                txtsophong2.Value += 1
            End If
        Next


    End Sub

    ''' <summary>
    ''' Clicking any cell, including the tick box in column 2, triggers the same rebuild of the
    ''' price and count totals.
    ''' </summary>
    Private Sub dgvdatnhanh_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvphong.CellMouseClick
        txttongtien2.Value = 0
        txtsophong2.Value = 0

        For i As Integer = 0 To dgvphong.RowCount - 1
            If dgvphong.Rows(i).Cells(2).Value = True Then

                If dgvphong.Rows(i).Cells(4).Value <> 0 Then
                    txttongtien2.Value += tiengiahd(i)
                Else
                    txttongtien2.Value += dgvphong.Rows(i).Cells(1).Value
                End If
                txtsophong2.Value += 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Cell validation rebuilds the totals once more, again leaving the commission and net totals
    ''' untouched.
    ''' </summary>
    Private Sub dgvdatnhanh_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvphong.CellValidated

        txttongtien2.Value = 0
        txtsophong2.Value = 0

        For i As Integer = 0 To dgvphong.RowCount - 1
            If dgvphong.Rows(i).Cells(2).Value = True Then

                If dgvphong.Rows(i).Cells(4).Value <> 0 Then
                    txttongtien2.Value += tiengiahd(i)
                Else
                    txttongtien2.Value += dgvphong.Rows(i).Cells(1).Value
                End If
                txtsophong2.Value += 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns the charge for row i of dgvphong priced from its contract value. With cbgiahd at 0,
    ''' the room's type is found through phong, its price string is chosen by the contract value and
    ''' priced over dt1 to dt2, then scaled by setting.nhantien. Otherwise the contract cell is
    ''' returned as it stands. Every caller here reaches it only when column 4 is nonzero.
    ''' </summary>
    Private Function tiengiahd(ByVal i As Integer) As Object
        If cbgiahd = 0 Then
            Dim p As phong = New phong(dgvphong.Rows(i).Cells(0).Value)
            Dim lp As loaiphong = New loaiphong(p.maloaiphong)
            Dim chuoi As String = returnchuoigia(lp.chuoigia, dgvphong.Rows(i).Cells(4).Value)
            Dim tp As New Tien_phong
            tp.set(chuoi, dt1, dt2, setting.thoigiantrongio, setting.thoigiantre)
            Return tp.nghingay() * setting.nhantien
        End If
        Return dgvphong.Rows(i).Cells(4).Value
    End Function

    ''' <summary>
    ''' Ticking switches to contract pricing: the people count is locked, and the contract chooser,
    ''' the value box and column 4 of both grids are shown. Unticking reverses each of these.
    ''' </summary>
    Private Sub ckbgiatheohd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbgiatheohd.CheckedChanged
        If ckbgiatheohd.Checked Then

            cbsonguoi.Enabled = False
            cbbchonhd.Visible = True
            txtgiatrihd.Visible = True
            dgvloaiphong.Columns(4).Visible = True
            dgvphong.Columns(4).Visible = True
        Else
            cbsonguoi.Enabled = True
            cbbchonhd.Visible = False
            txtgiatrihd.Visible = False
            dgvloaiphong.Columns(4).Visible = False
            dgvphong.Columns(4).Visible = False
        End If
        ' Both branches hand over to btnxem_Click afterwards, passing this event's arguments.
        btnxem_Click(sender, e)

    End Sub

    Private Sub txtgiatrihd_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgiatrihd.Leave
        ' The value box is first passed through intergerinput_Leave, then btnxem_Click runs with
        ' this event's arguments.
        intergerinput_Leave(txtgiatrihd)
        btnxem_Click(sender, e)

    End Sub

    Private Sub dgvdatnhanh_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvphong.CellValueChanged

        ' Toggling the tick in column 2 swaps the caption in column 3 between the texts dich
        ' returns for "Hủy Chọn" and "Chọn".
        If e.ColumnIndex = 2 And e.RowIndex >= 0 Then
            If dgvphong.Rows(e.RowIndex).Cells(2).Value = True Then
                dgvphong.Rows(e.RowIndex).Cells(3).Value = dich("Hủy Chọn")
            Else : dgvphong.Rows(e.RowIndex).Cells(3).Value = dich("Chọn")
            End If
        End If



        ' A commission edit in column 5 recomputes this room's net in column 6. Unlike the
        ' room-type grid, the commission is subtracted once, because each row is a single room.
        If e.ColumnIndex = 5 And e.RowIndex >= 0 Then
            Dim tongtien As Integer = 0
            If dgvphong.CurrentRow.Cells(4).Value <> 0 Then
                If cbgiahd = 0 Then
                    Dim p As phong = New phong(dgvphong.CurrentRow.Cells(0).Value)
                    Dim lp As loaiphong = New loaiphong(p.maloaiphong)
                    Dim chuoi As String = returnchuoigia(lp.chuoigia, dgvphong.CurrentRow.Cells(4).Value)
                    Dim tp As New Tien_phong
                    tp.set(chuoi, dt1, dt2, setting.thoigiantrongio, setting.thoigiantre)
                    tongtien = tp.nghingay() * setting.nhantien
                Else
                    tongtien = dgvphong.CurrentRow.Cells(4).Value
                End If
            Else
                tongtien = dgvphong.CurrentRow.Cells(1).Value
            End If
            dgvphong.CurrentRow.Cells(6).Value = tongtien - (dgvphong.CurrentRow.Cells(5).Value)

        End If

        ' Runs for every column change, including the column 3 and 6 writes above, which re-raise
        ' this event. All four totals are rebuilt over ticked rows only.
        txttongtien2.Value = 0
        txtsophong2.Value = 0
        txthoahongphong.Value = 0
        txtthucthuphong.Value = 0

        For i As Integer = 0 To dgvphong.RowCount - 1
            If dgvphong.Rows(i).Cells(2).Value = True Then

                If dgvphong.Rows(i).Cells(4).Value <> 0 Then
                    txttongtien2.Value += tiengiahd(i)


                Else
                    txttongtien2.Value += dgvphong.Rows(i).Cells(1).Value
                End If
                txtsophong2.Value += 1
                txthoahongphong.Value += dgvphong.Rows(i).Cells(5).Value
                txtthucthuphong.Value += dgvphong.Rows(i).Cells(6).Value
            End If
        Next



    End Sub

    Private Sub btnaddkhach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddkhach.Click

        ' frmkhach is shown modally with khachhang and chonkhach set, and the combo is rebound
        ' only when the dialog reports OK.
        Dim kh As frmkhach = New frmkhach
        kh.khachhang = True
        kh.chonkhach = True
        kh.ShowDialog()
        If kh.OK Then

            ' The list is reloaded first so a customer just added in the dialog is present, and
            ' ValueMember must be set before SelectedValue can pick by makhach.
            cbtenkh.DataSource = khach.fillconbobox(" where khachhang = true ")
            cbtenkh.ValueMember = "makhach"
            cbtenkh.DisplayMember = "hoten"

            ' Column 2 of the dialog's current grid row is read here, before kh.Dispose below.
            cbtenkh.SelectedValue = kh.dgvdskhach.CurrentRow.Cells(2).Value

        End If
        kh.Dispose()

    End Sub


    Private Sub cbtenkh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtenkh.SelectedIndexChanged
        Try

            ' Index -1 means no customer is chosen, and the detail boxes are left as they are. Any
            ' exception while loading is caught and dropped, so boxes already filled keep their
            ' new text.
            If Not (cbtenkh.SelectedIndex = -1) Then


                Dim kh As khach = New khach(cbtenkh.SelectedValue)
                txtdiachi.Text = kh.diachi

                txtdienthoai.Text = kh.dienthoai
                txtnghenghiep.Text = kh.nghenghiep

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub cbtenkh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbtenkh.KeyPress

        ' Typing into the combo while a customer is selected clears the detail boxes, since the
        ' typed text may no longer name that customer.
        If Not (cbtenkh.SelectedIndex = -1) Then
            txtdiachi.Text = ""

            txtnghenghiep.Text = ""
            txtdienthoai.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Runs dgvphongdat on the form's UI thread. Invoke blocks the calling thread until it
    ''' finishes, which lets a worker thread update dgvphong.
    ''' </summary>
    Private Sub threaddatphong()
        Dim th As MethodInvoker = _
              New MethodInvoker(AddressOf Me.dgvphongdat)
        Me.Invoke(th)

    End Sub

End Class
