' Handlers for a room-booking form: applying a contract price to every room row, saving the
' booking, picking a customer, choosing a colour and opening help. Saving goes from threaddatphong
' to dgvphongdat on the UI thread. dgvphongdat walks the room grid, inserting a new rental for
' each flagged row with no rental code and updating the existing rental otherwise. It then
' replaces the booking's bed-type and service rows, closes the form and can print an invoice. The
' column 8 header is shared state: btnsethd and cbbchonhd set it, and the save reads it as the
' pricing label.
Option Compare Text
Imports System.ComponentModel
Partial Public Class frmdatphong
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Copies txtgiatrihd into the price cell (8) of every row and sets the flag cell (7) to 1, so
    ''' dgvphongdat saves every row. With zero rows nothing changes, not even the header.
    ''' </summary>
    Private Sub btnsethd_Click(sender As Object, e As EventArgs) Handles btnsethd.Click
        For i = 0 To Me.dgvphong.RowCount - 1
            Me.dgvphong.Rows(i).Cells(8).Value = Me.txtgiatrihd.Value
            Me.dgvphong.Rows(i).Cells(7).Value = 1
            If Me.cbbchonhd.SelectedIndex = 0 Then
                Me.dgvphong.Columns(8).HeaderText = dich("Giá 01 ngày")
            Else

                Me.dgvphong.Columns(8).HeaderText = dich("Tổng HĐ")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Invoke runs dgvphongdat synchronously on the form's own thread, so this can be called from a
    ''' worker thread and the grid is still touched only on the UI thread.
    ''' </summary>
    Private Sub threaddatphong()
        Dim thread As New MethodInvoker(AddressOf dgvphongdat)
        Me.Invoke(thread)
    End Sub
    Private Sub dgvphongdat()

        ' Blocks input while saving; nothing here re-enables these controls because the method
        ' ends by closing the form.
        Me.GroupPanel4.Enabled = False
        Me.GroupPanel2.Enabled = False
        Me.btnluu.Enabled = False
        Me.btnthoat.Enabled = False
        Me.ProgressBarX1.Visible = True
        Dim tenphong(Me.dgvphong.Rows.Count - 1) As String
        Dim ngayden(Me.dgvphong.Rows.Count - 1) As Date
        Dim ngaytra(Me.dgvphong.Rows.Count - 1) As Date
        Dim gia(Me.dgvphong.Rows.Count - 1) As Integer
        Dim tongphong As Integer
        Dim giatheohopdong As String
        ' The label follows the column 8 header when contract pricing is on; otherwise dich("Tự
        ' động") is used.
        giatheohopdong = Me.dgvphong.Columns(8).HeaderText
        If Me.ckbgiatheohd.Checked = False Then
            giatheohopdong = dich("Tự động")
        End If
        tongphong = Me.dgvphong.RowCount
        For i = 0 To Me.dgvphong.Rows.Count - 1
            tenphong(i) = Me.dgvphong.Rows(i).Cells(2).Value
            ngayden(i) = Me.dgvphong.Rows(i).Cells(3).Value
            ngaytra(i) = Me.dgvphong.Rows(i).Cells(4).Value
            gia(i) = Me.dgvphong.Rows(i).Cells(8).Value
            ' Only rows whose cell 7 equals 1 are written. Progress is (i + 1) * 100 / row count,
            ' rounded to 2 places; for example the first of 3 rows shows 33.33%.
            If Me.dgvphong.Rows(i).Cells(7).Value = 1 Then
                Me.ProgressBarX1.Text = dich("Đang lưu dữ liệu") & " ... " & Math.Round(((i + 1) * 100) / tongphong, 2) & "%"
                ProgressBarX1.Value = Math.Round(((i + 1) * 100) / tongphong, 2)
                ' An empty rental code in cell 5 means the room has no rental yet, so a fresh code
                ' comes from thuephong.taoma. The contract type stays 0 unless contract pricing is
                ' checked.
                If Me.dgvphong.Rows(i).Cells(5).Value.ToString = "" Then
                    Dim mahd As String = thuephong.taoma()
                    Dim loaihd As Integer = 0
                    If Me.ckbgiatheohd.Checked = True Then
                        loaihd = loaihopdong.theodem
                    End If
                    Dim tphong As New thuephong(mahd, "", "", 0, 0, Me.dgvphong.Rows(i).Cells(1).Value, loaihd, 0, 0, 0, 0, 0, Me.dgvphong.Rows(i).Cells(3).Value, Me.dgvphong.Rows(i).Cells(4).Value, 0, 0, "", theloai, 0, "", 0, 0, 0, Me.txtmadatphong.Text, frmMAIN.ngaygio, 0, 0, "")
                    ' When cbbchonhd index is 0, cell 8 is a per-day price, expanded by
                    ' returnchuoigia against the room type's chuoigia, and the contract total is
                    ' 0. Otherwise cell 8 is the contract total and the price string is empty.
                    If tphong.hinhthuc = loaihopdong.theodem Then
                        If Me.cbbchonhd.SelectedIndex = 0 Then
                            Dim phong As New phong(tphong.maphong)
                            Dim loaiphong As New MELVITRO.loaiphong(phong.maloaiphong)
                            tphong.giatrihopdong = 0
                            tphong.chuoigia = MELVITRO.returnchuoigia(loaiphong.chuoigia, Me.dgvphong.Rows(i).Cells(8).Value)
                        Else
                            tphong.giatrihopdong = Me.dgvphong.Rows(i).Cells(8).Value
                            tphong.chuoigia = ""
                        End If
                    End If
                    ' DoEvents lets the progress bar repaint inside this long loop on the UI
                    ' thread.
                    Application.DoEvents()
                    ' Drops the seconds from the checkout time, for example 14:30:45 becomes
                    ' 14:30:00, so stored checkouts fall on whole minutes.
                    tphong.traphong = tphong.traphong - New TimeSpan(0, 0, (tphong.traphong.Second))
                    tphong.Insert()
                Else
                    ' An existing rental is loaded by its code, and its contract type is reset
                    ' from the checkbox on every save, so unchecking turns it back to theongay.
                    Dim thuephong As New thuephong(Me.dgvphong.Rows(i).Cells(5).Value.ToString)
                    If Me.ckbgiatheohd.Checked = True Then
                        thuephong.hinhthuc = loaihopdong.theodem
                        If Me.cbbchonhd.SelectedIndex = 0 Then
                            thuephong.giatrihopdong = 0
                            Dim phong As New phong(thuephong.maphong)
                            Dim loaiphong As New MELVITRO.loaiphong(phong.maloaiphong)
                            thuephong.chuoigia = MELVITRO.returnchuoigia(loaiphong.chuoigia, Me.dgvphong.Rows(i).Cells(8).Value)
                        Else
                            thuephong.giatrihopdong = Me.dgvphong.Rows(i).Cells(8).Value
                            thuephong.chuoigia = ""
                        End If
                    Else
                        thuephong.hinhthuc = loaihopdong.theongay
                    End If

                    ' In per-day mode, cell 8 is stored directly as the contract value.
                    If Me.ckbgiatheohd.Checked = False Then
                        thuephong.giatrihopdong = Me.dgvphong.Rows(i).Cells(8).Value
                    End If
                    thuephong.nhanphong = Me.dgvphong.Rows(i).Cells(3).Value
                    thuephong.traphong = Me.dgvphong.Rows(i).Cells(4).Value
                    thuephong.traphong = thuephong.traphong - New TimeSpan(0, 0, (thuephong.traphong.Second))
                    thuephong.Update()
                End If
                ' Tells the main form to refresh the item for this room, using the room id from
                ' cell 1.
                frmMAIN.update_item_datphong(Me.dgvphong.Rows(i).Cells(1).Value)
                Application.DoEvents()
            End If

        Next

        ' Bed types are fully replaced: all rows for this booking code are deleted, then the grid
        ' is reinserted. The loop stops at RowCount - 2 to skip the grid's new-row placeholder,
        ' which is also why the guard requires more than one row.
        kieugiuong.Delete(strtoint(Me.txtmadatphong.Text))
        If Me.dgvkieugiuong.RowCount > 1 Then
            For i = 0 To Me.dgvkieugiuong.RowCount - 2
                Dim kieugiuong As New kieugiuong(strtoint(Me.txtmadatphong.Text), Me.dgvkieugiuong.Rows(i).Cells(3).Value, Me.dgvkieugiuong.Rows(i).Cells(1).Value.ToString, Me.dgvkieugiuong.Rows(i).Cells(2).Value)
                kieugiuong.Insert()
            Next
        End If

        ' Services use the same delete-then-reinsert pattern keyed by the booking code, again
        ' skipping the new-row placeholder.
        dbservice.Delete(strtoint(Me.txtmadatphong.Text))
        If Me.dgvservive.RowCount > 1 Then
            For i = 0 To Me.dgvservive.RowCount - 2
                Dim selectservice As New dbservice(strtoint(Me.txtmadatphong.Text), Me.dgvservive.Rows(i).Cells(3).Value, Me.dgvservive.Rows(i).Cells(2).Value.ToString, Me.dgvservive.Rows(i).Cells(1).Value, "")
                selectservice.Insert()
            Next
        End If

        ' The invoice step runs after Close and reloads the booking by its code. The paid amount
        ' is txtdadat + txtdatcoc, for example 500000 + 200000 = 700000.
        thongbao("Lưu dữ liệu thành công")
        Me.Close()
        If Me.ckinhoadon.Checked = True Then
            Dim datphong As New datphong(CInt(Me.txtmadatphong.Text))
            taohoadon.InHoaDon_DatDoan("hoadon6.html", datphong, Me.txtdadat.Value + Me.txtdatcoc.Value, Me.khach, Me.ckxemtruoc.Checked, Me.txtsoban.Value, New String() {Me.cbngonngu.SelectedValue})
        End If
    End Sub

    Private Sub cbbchonhd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonhd.SelectedIndexChanged
        ' The run flag gates this handler, so header changes are ignored while run is False.
        If run = False Then
            Exit Sub
        End If
        If Me.cbbchonhd.SelectedIndex = 0 Then
            Me.dgvphong.Columns(8).HeaderText = dich("Giá 01 ngày")
        Else

            Me.dgvphong.Columns(8).HeaderText = dich("Tổng HĐ")
        End If
    End Sub

    Private Sub txtgiatrihd_Leave(sender As Object, e As EventArgs) Handles txtgiatrihd.Leave
        intergerinput_Leave(Me.txtgiatrihd)
    End Sub

    ''' <summary>
    ''' Opens the customer list in pick mode. On OK the combo is refilled with customers where
    ''' khachhang is true, and the picked customer is selected by cell 2 of the list's current row.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Dim frm As New frmkhach
        frm.khachhang = True
        frm.chonkhach = True
        frm.ShowDialog()
        If frm.OK = True Then
            Me.cbtenkh.DataSource = MELVITRO.khach.fillconbobox(" where khachhang = true ")
            Me.cbtenkh.ValueMember = "makhach"
            Me.cbtenkh.DisplayMember = "hoten"
            Me.cbtenkh.SelectedValue = frm.dgvdskhach.CurrentRow.Cells(2).Value
        End If
        frm.Dispose()
    End Sub

    Private Sub cbtenkh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtenkh.SelectedIndexChanged
        If run = False Then
            Exit Sub
        End If
        ' Index -1 means no customer, so the contact fields are cleared instead of loaded.
        If Not Me.cbtenkh.SelectedIndex = -1 Then
            Dim khach As New khach(Me.cbtenkh.SelectedValue)
            Me.txtdiachi.Text = khach.diachi
            Me.txtdienthoai.Text = khach.dienthoai
            Me.txtnghenghiep.Text = khach.nghenghiep
        Else
            Me.txtdiachi.Text = ""
            Me.txtnghenghiep.Text = ""
            Me.txtdienthoai.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Typing while a customer is selected clears the contact fields, so stale details don't stay
    ''' attached to edited text.
    ''' </summary>
    Private Sub cbtenkh_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbtenkh.KeyPress
        If Not Me.cbtenkh.SelectedIndex = -1 Then
            Me.txtdiachi.Text = ""
            Me.txtnghenghiep.Text = ""
            Me.txtdienthoai.Text = ""
        End If

    End Sub

    Private Sub clmausac_SelectedColorChanged(sender As Object, e As EventArgs) Handles clmausac.SelectedColorChanged
        ' Builds a hex colour from two-digit uppercase components; for example R=255, G=128, B=0
        ' gives "#FF8000".
        Me.txtmausac.Text = "#" & Me.clmausac.SelectedColor.R.ToString("X2") & Me.clmausac.SelectedColor.G.ToString("X2") & Me.clmausac.SelectedColor.B.ToString("X2")
    End Sub

    Private Sub txtmausac_DoubleClick(sender As Object, e As EventArgs) Handles txtmausac.DoubleClick
        ' Double-clicking the text box clears both the picker and the text, leaving no colour.
        Me.clmausac.SelectedColor = Nothing
        Me.txtmausac.Text = ""
    End Sub

    Private Sub dgvservive_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvservive.CellContentClick
        ' Column 0 acts as a delete button. The header row (index -1) and the uncommitted new row
        ' are excluded because they cannot be removed.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 AndAlso Not Me.dgvservive.Rows(e.RowIndex).IsNewRow Then
            Me.dgvservive.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub dgvkieugiuong_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkieugiuong.CellContentClick
        ' Same delete-button rule as the service grid.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 AndAlso Not Me.dgvkieugiuong.Rows(e.RowIndex).IsNewRow Then
            Me.dgvkieugiuong.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub frmdatphong_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' When connected, every quanlychinh value opens the same online page. When offline,
        ' help{quanlychinh}.pdf is tried first (for example help2.pdf), then help.pdf, and a
        ' message is shown if neither exists.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                Process.Start("https://huongdan.example/hdhotel/index.htm#t=%C4%90%E1%BA%B7t_ph%C3%B2ng_Kh%C3%A1ch_l%E1%BA%BB.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://huongdan.example/hdhotel/index.htm#t=%C4%90%E1%BA%B7t_ph%C3%B2ng_Kh%C3%A1ch_l%E1%BA%BB.htm")
            Else
                Process.Start("https://huongdan.example/hdhotel/index.htm#t=%C4%90%E1%BA%B7t_ph%C3%B2ng_Kh%C3%A1ch_l%E1%BA%BB.htm")
            End If
        Else
            If IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If

    End Sub
End Class
