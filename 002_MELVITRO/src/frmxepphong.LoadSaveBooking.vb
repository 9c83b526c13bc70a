' Loads, reviews and saves room bookings on this form. Loading binds the lookup combos and calls
' btnxem_Click, which lists bookings that overlap the dtp1–dtp2 window and then calls the
' selection handler. Saving starts in btndatvaxepphong_Click: it resolves or creates the customer,
' rewrites the booking held in dp, and then calls dgvphongdat. dgvphongdat saves each room-type
' row of dgvloaiphong and each room row of dgvphong, then closes the form. The shared run flag is
' False while grids are rebound, and dgvphong's value-change handler does nothing in that state.
Option Compare Text
Imports DevComponents.DotNetBar
Imports System.Threading
Partial Public Class frmxepphong
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub frmdatphongnhanh_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When data is False, the window gets default dates. For example, datphongsom 2 and
        ' datphongmuon 1 give dtp1 = yesterday 22:00 and dtp2 = today 22:00.
        If Not data Then
            Me.dtp1.Value = frmMAIN.ngaygio.Date - New TimeSpan(setting.datphongsom, 0, 0)
            Me.dtp2.Value = Me.dtp1.Value + New TimeSpan(setting.datphongmuon, 0, 0, 0)
        End If
        cbhinhthuc.DataSource = hinhthucnghi.filltb
        cbhinhthuc.ValueMember = hinhthucnghi._hinhthuc
        cbhinhthuc.DisplayMember = hinhthucnghi._noidung
        cbtenphong.DataSource = phong.fillcombobox
        cbtenphong.ValueMember = phong._maphong
        cbtenphong.DisplayMember = phong._tenphong
        ' One table instance feeds both room-type combos, so both list the same rows.
        Dim t = loaiphong.filltb
        cbloaiphong.DataSource = t
        cbloaiphong.ValueMember = loaiphong._maloaiphong
        cbloaiphong.DisplayMember = loaiphong._tenloaiphong
        maloaiphong.DataSource = t
        maloaiphong.ValueMember = loaiphong._maloaiphong
        maloaiphong.DisplayMember = loaiphong._tenloaiphong
        Me.cbtenkh.DataSource = khach.fillconbobox("")
        Me.cbtenkh.ValueMember = "makhach"
        Me.cbtenkh.DisplayMember = "hoten"
        ' The form opens with no customer selected. On save, index -1 means the typed name is
        ' inserted as a new customer.
        Me.cbtenkh.SelectedIndex = -1
        txtdiachi.Text = ""
        txtdienthoai.Text = ""
        txtnghenghiep.Text = ""

        run = True
        ' btnxem_Click clears run itself and sets it back, so the initial list loads the same way
        ' as a manual refresh.
        btnxem_Click(sender, e)
        dich(Me)
    End Sub

    Private Sub btnxem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxem.Click
        ' run stays False while the booking grid is rebound, so dgvphong's value-change handler
        ' does nothing during the reload.
        run = False
        If txttimkiem.Text <> "" Then
            ' dtp2 is passed first and dtp1 second. The query keeps bookings that start by the
            ' window's end and finish after its start. The search text goes through smartseach and
            ' quote doubling, then is matched against group name, source and notes.
            dgvdatphong.DataSource = db.filltb("select ma_dat_phong as [MĐP], tendoan as [Tên đoàn] from dat_phong where batdau <= @datetime1 and ketthuc > @datetime2 and ( tendoan like '%" & smartseach(txttimkiem.Text).Replace("'", "''") & "%' or nguon like '%" & smartseach(txttimkiem.Text).Replace("'", "''") & "%' or ghi_chu like '%" & smartseach(txttimkiem.Text).Replace("'", "''") & "%' ) ", Me.dtp2.Value, Me.dtp1.Value)
        Else
            dgvdatphong.DataSource = db.filltb("select ma_dat_phong as [MĐP], tendoan as [Tên đoàn] from dat_phong where batdau <= @datetime1 and ketthuc > @datetime2", Me.dtp2.Value, Me.dtp1.Value)
        End If
        If Me.dgvdatphong.Rows.Count > 0 Then
            ' The last booking row becomes current, and saving is allowed only when some booking
            ' exists.
            Me.dgvdatphong.CurrentCell = dgvdatphong.Rows(dgvdatphong.Rows.Count - 1).Cells(1)
            Me.btndatvaxepphong.Enabled = True
        Else
            ' With no bookings in range, the detail grids are emptied so no stale rows can be
            ' saved.
            Me.dgvloaiphong.Rows.Clear()
            Me.dgvphong.Rows.Clear()
            Me.btndatvaxepphong.Enabled = False
        End If
        run = True
        ' The handler is called directly once run is True again, so the detail grids follow the
        ' current booking.
        dgvdatphong_SelectionChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Scans every dgvloaiphong row and returns column 2 of the last row whose column 0 equals
    ''' maloaiphong. It returns 0 when the grid is empty or nothing matches.
    ''' </summary>
    Private Function returnchiphi(maloaiphong As Integer) As Integer
        returnchiphi = 0
        If dgvloaiphong.Rows.Count > 0 Then
            For i = 0 To dgvloaiphong.Rows.Count - 1
                If Me.dgvloaiphong.Rows(i).Cells(0).Value = maloaiphong Then
                    returnchiphi = Me.dgvloaiphong.Rows(i).Cells(2).Value
                End If
            Next
        End If

    End Function
    ''' <summary>
    ''' Guarded by run, so values set by code while run is False are ignored.
    ''' </summary>
    Private Sub dgvdatnhanh_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvphong.CellValueChanged
        If run Then
            ' Columns 5 and 6 are checked only for a real row while the grid has focus.
            If (e.ColumnIndex = 5 Or e.ColumnIndex = 6) And e.RowIndex >= 0 And dgvphong.Focused Then
                ' gia hdp
                If strtoint(dgvphong.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString) Mod setting.nhantien <> 0 Then
                    ' Scales typed amounts by setting.nhantien. With nhantien 1000, typing 250
                    ' becomes 250000. The new value fires this handler again, but 250000 Mod 1000
                    ' is 0, so the scaling stops there.
                    dgvphong.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = strtoint(dgvphong.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) * setting.nhantien
                End If
            End If
            ' Column 2 is the selection checkbox, and column 3 shows the matching translated
            ' action label.
            If e.ColumnIndex = 2 And e.RowIndex >= 0 Then
                If dgvphong.Rows(e.RowIndex).Cells(2).Value = True Then
                    dgvphong.Rows(e.RowIndex).Cells(3).Value = dich("Hủy Chọn")
                Else
                    dgvphong.Rows(e.RowIndex).Cells(3).Value = dich("Chọn")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the customer form in picking mode and rebinds the combo only if the dialog reports OK.
    ''' The dialog is disposed either way.
    ''' </summary>
    Private Sub btnaddkhach_Click(sender As System.Object, e As System.EventArgs) Handles btnaddkhach.Click
        Dim f As New frmkhach
        f.khachhang = True
        f.chonkhach = True
        f.ShowDialog()
        If f.OK Then
            Me.cbtenkh.DataSource = khach.fillconbobox(" where khachhang = true ")
            Me.cbtenkh.ValueMember = "makhach"
            Me.cbtenkh.DisplayMember = "hoten"
            ' Selects the customer picked in the dialog, read from column 2 of its current row.
            ' That customer must be among the rows where khachhang is true.
            Me.cbtenkh.SelectedValue = f.dgvdskhach.CurrentRow.Cells(2).Value
        End If
        f.Dispose()
    End Sub
    Private Sub cbtenkh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtenkh.SelectedIndexChanged
        ' Any exception while loading the customer is ignored, and the detail fields keep their
        ' previous text.
        Try
            If Me.cbtenkh.SelectedIndex <> -1 Then
                Dim k As New khach(cbtenkh.SelectedValue)
                txtdiachi.Text = k.diachi
                txtdienthoai.Text = k.dienthoai
                txtnghenghiep.Text = k.nghenghiep
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Typing while a customer is selected clears the address, phone and occupation fields.
    ''' </summary>
    Private Sub cbtenkh_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbtenkh.KeyPress
        If Me.cbtenkh.SelectedIndex <> -1 Then
            txtdiachi.Text = ""
            txtnghenghiep.Text = ""
            txtdienthoai.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Runs dgvphongdat on the form's UI thread through Invoke.
    ''' </summary>
    Private Sub threaddatphong()
        Dim f As New MethodInvoker(AddressOf dgvphongdat)
        Invoke(f)
    End Sub
    ''' <summary>
    ''' Saves the booking's room types and rooms against dp.madatphong, updating a progress bar,
    ''' then reports success and closes the form.
    ''' </summary>
    Private Sub dgvphongdat()
        Me.GroupPanel6.Enabled = False
        Me.GroupPanel7.Enabled = False
        Me.GroupPanel8.Enabled = False
        Me.pbdatvaxephong.Visible = True
        Dim tien As Integer = 0
        ' The progress total counts rows of both grids. With 3 room-type rows and 2 room rows,
        ' tong is 5, and each saved row adds 20%.
        Dim tong As Integer = dgvloaiphong.Rows.Count + dgvphong.Rows.Count
        For i = 0 To dgvloaiphong.Rows.Count - 1
            tien += 1
            pbdatvaxephong.Text = dich("Đang lưu dữ liệu") & " ... " & Math.Round(tien / tong * 100, 2) & "%"
            pbdatvaxephong.Value = tien / tong * 100
            ' A negative quantity is reset to 0, so the step below treats it as a cancellation.
            If strtoint(dgvloaiphong.Rows(i).Cells(1).Value.ToString) < 0 Then thongbao("Các loại phòng có số lượng đặt  < 0 sẽ bị hủy") : dgvloaiphong.Rows(i).Cells(1).Value = 0
            ' DoEvents lets the progress bar repaint. The 100 ms pause means each row adds at
            ' least that much time to the save.
            Application.DoEvents()
            Thread.Sleep(100)
            ' Column 6 non-zero marks a room type already saved, so a quantity of 0 deletes it.
            If strtoint(dgvloaiphong.Rows(i).Cells(1).Value.ToString) = 0 And strtoint(dgvloaiphong.Rows(i).Cells(6).Value.ToString) <> 0 Then
                datloaiphong.Delete(dp.madatphong, dgvloaiphong.Rows(i).Cells(0).Value)
            Else


                Dim hinhthuc As Integer = 0
                Dim giatrih As Integer = 0
                Dim giahdp As String = ""
                ' A visible column 4 or 5 switches pricing to hinhthuc 7. Column 4 builds a price
                ' string with returnchuoigia from column 7, and column 5 supplies a contract
                ' value.
                If dgvloaiphong.Columns(4).Visible Then
                    hinhthuc = 7
                    giahdp = returnchuoigia(dgvloaiphong.Rows(i).Cells(7).Value.ToString, dgvloaiphong.Rows(i).Cells(4).Value)
                End If
                If dgvloaiphong.Columns(5).Visible Then
                    hinhthuc = 7
                    giatrih = dgvloaiphong.Rows(i).Cells(5).Value
                End If
                Dim datloaiphong As New datloaiphong(dp.madatphong, dgvloaiphong.Rows(i).Cells(0).Value, dgvloaiphong.Rows(i).Cells(1).Value, hinhthuc, giatrih, Me.dtpbatdau.Value, Me.dtpketthuc.Value, giahdp, 0)
                ' New rows (column 6 = 0) are inserted and saved rows are updated. A zero quantity
                ' on an unsaved row writes nothing.
                If strtoint(dgvloaiphong.Rows(i).Cells(1).Value.ToString) <> 0 And strtoint(dgvloaiphong.Rows(i).Cells(6).Value.ToString) = 0 Then
                    ' Only the seconds are cut from the end time. For example, 12:00:45 is stored
                    ' as 12:00:00.
                    datloaiphong.ketthuc -= New TimeSpan(0, 0, datloaiphong.ketthuc.Second)
                    datloaiphong.Insert()
                ElseIf strtoint(dgvloaiphong.Rows(i).Cells(1).Value.ToString) <> 0 And strtoint(dgvloaiphong.Rows(i).Cells(6).Value.ToString) <> 0 Then
                    datloaiphong.Update()
                End If
            End If
            'xep phong    
        Next

        If dgvphong.Rows.Count > 0 Then
            For i = 0 To dgvphong.Rows.Count - 1
                tien += 1
                pbdatvaxephong.Text = dich("Đang lưu dữ liệu") & " ... " & Math.Round(tien / tong * 100, 2) & "%"
                pbdatvaxephong.Value = tien / tong * 100
                Application.DoEvents()
                Thread.Sleep(100)
                ' An unchecked room with an existing rental code in column 7 is deleted only when
                ' column 9 is 0. The main form's item for that room is refreshed afterwards.
                If Me.dgvphong.Rows(i).Cells(2).Value = False '"chưa chọn
                    If dgvphong.Rows(i).Cells(7).Value.ToString <> "" Then
                        If Me.dgvphong.Rows(i).Cells(9).Value = 0 Then
                            thuephong.Delete(dgvphong.Rows(i).Cells(7).Value.ToString)
                            frmMAIN.update_item_datphong(dgvphong.Rows(i).Cells(1).Value.ToString)
                        End If
                    End If
                Else
                    If dgvphong.Rows(i).Cells(7).Value.ToString <> "" Then
                        Dim thuephong As New thuephong(dgvphong.Rows(i).Cells(7).Value.ToString)
                        ' An existing rental has its pricing reset first, so hiding both price
                        ' columns returns it to hinhthuc 0.
                        thuephong.hinhthuc = 0
                        thuephong.chuoigia = ""
                        thuephong.giatrihopdong = 0
                        If dgvphong.Columns(5).Visible Then
                            thuephong.hinhthuc = 7
                            thuephong.chuoigia = returnchuoigia(dgvphong.Rows(i).Cells(8).Value.ToString, dgvphong.Rows(i).Cells(5).Value)
                            thuephong.giatrihopdong = 0
                        End If
                        ' Checked after column 5, so when both price columns are visible the
                        ' contract value wins and the price string is cleared.
                        If dgvphong.Columns(6).Visible Then
                            thuephong.hinhthuc = 7
                            thuephong.chuoigia = ""
                            thuephong.giatrihopdong = dgvphong.Rows(i).Cells(6).Value
                        End If
                        thuephong.Update()
                    Else
                        Dim hinhthuc As Integer = 0
                        Dim giatrih As Integer = 0
                        Dim giahdp As String = ""
                        If dgvphong.Columns(5).Visible Then
                            hinhthuc = 7
                            giahdp = returnchuoigia(dgvphong.Rows(i).Cells(8).Value.ToString, strtoint(dgvphong.Rows(i).Cells(5).Value.ToString))
                        End If
                        If dgvphong.Columns(6).Visible Then
                            hinhthuc = 7
                            giatrih = strtoint(dgvphong.Rows(i).Cells(6).Value.ToString)
                        End If
                        ' A checked room without a rental code gets a new rental, using a code
                        ' from thuephong.taoma. It is tied to this booking, uses the form's start
                        ' and end dates, and is stamped with frmMAIN.ngaygio.
                        Dim thuephong As New thuephong(thuephong.taoma, "", "", 0, 0, dgvphong.Rows(i).Cells(1).Value, hinhthuc, 0, 0, 0, 0, 0, Me.dtpbatdau.Value, Me.dtpketthuc.Value, giatrih, 0, giahdp, dgvphong.Rows(i).Cells(10).Value, 0, "", 0, 0, 0, dp.madatphong, frmMAIN.ngaygio, 0, 0, "")
                        ' The check-out time loses its seconds, in the same way as the room-type
                        ' end time.
                        thuephong.traphong -= New TimeSpan(0, 0, thuephong.traphong.Second)
                        thuephong.Insert()
                        frmMAIN.update_item_datphong(thuephong.maphong)
                    End If
                End If
            Next
        End If
        ' The form closes only after both grids have been processed.
        thongbao("Đặt phòng thành công")
        Me.Close()
    End Sub

    Private Sub txtdatcoc_Leave(sender As Object, e As EventArgs) Handles txtdatcoc.Leave
        intergerinput_Leave(txtdatcoc)
    End Sub
    ''' <summary>
    ''' Adds soluong to the quantity of the row whose column 0 matches maloaiphong and returns that
    ''' row index in hang. If no row matches, hang stays -1 and no row is added.
    ''' </summary>
    Private Sub themloaiphong(soluong As Integer, maloaiphong As Integer, ByRef hang As Integer)
        hang = -1
        If dgvloaiphong.Rows.Count > 0 Then
            For i = 0 To dgvloaiphong.Rows.Count - 1
                If Me.dgvloaiphong.Rows(i).Cells(0).Value = maloaiphong Then
                    Me.dgvloaiphong.Rows(i).Cells(1).Value = strtoint(Me.dgvloaiphong.Rows(i).Cells(1).Value.ToString) + soluong
                    hang = i
                    dgvloaiphong.ResumeLayout()
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub btndatvaxepphong_Click(sender As Object, e As EventArgs) Handles btndatvaxepphong.Click
        ' A customer name is the only field required before saving.
        If Me.cbtenkh.Text.Trim = "" Then thongbao("Vui lòng điền đầy đủ thông tin ") : Exit Sub
        Dim makhach = Me.cbtenkh.SelectedValue
        ' A name typed but not chosen from the list is inserted as a new customer, and its
        ' generated makhach is used for the booking.
        If Me.cbtenkh.SelectedIndex = -1 Then
            Dim khachhang As New khach("", Me.cbtenkh.Text, Me.txtdiachi.Text, "", Me.txtdienthoai.Text, "", "", "", "", "", Me.txtnghenghiep.Text, 0, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, True, "", 1)
            khachhang.Insert()
            makhach = khachhang.makhach
        End If
        ' dp is rebuilt with its existing madatphong, so Update rewrites the current booking
        ' instead of creating a new one.
        dp = New datphong(dp.madatphong, makhach, frmMAIN.ngaygio, txtghichu.Text, Me.cbtendoan.Text, Me.dtpbatdau.Value, Me.dtpketthuc.Value, Me.cbnguon.Text, txtmabooking.Text, txtmausac.Text, txttencty.Text, txtttkhach.Text, txtnguoilon.Value, txttreem.Value, txtnoibo.Value, txtextra.Value)
        dp.Update()
        ' Called directly, so the save runs on the UI thread before this handler returns.
        dgvphongdat()


    End Sub

End Class
