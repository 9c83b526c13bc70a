' Saves a quick booking from this form. The click handler checks the input, creates or updates the
' khach record, creates a datphong under a fresh madatphong and may record a deposit invoice. It
' then calls dgvphongdat, which writes each requested room type and each ticked room under that
' code and closes the form. The madatphong field is the shared state, so it must be set before
' dgvphongdat runs. The other handlers toggle selections and columns, keep the date range valid
' and reload the room list through btnxem_Click.
Option Compare Text

Imports DevComponents.DotNetBar
Imports System.IO
Imports System.Drawing.Color
Imports System.ComponentModel

Partial Public Class frmdatphognhanh
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Writes the booking's rows in two passes, room-type counts from dgvloaiphong and then single
    ''' rooms ticked in dgvphong. It shows progress after each saved row and finally shows a message
    ''' and closes the form. It reads madatphong, dt1 and dt2 as they were set by the click handler.
    ''' </summary>
    Private Sub dgvphongdat()
        ' The panels are disabled so the grids cannot be edited while the loops still read them,
        ' since DoEvents keeps the UI responsive.
        GroupPanel6.Enabled = False
        GroupPanel7.Enabled = False
        GroupPanel8.Enabled = False
        pbdatvaxephong.Visible = True
        Dim sophongdatthanhcong As Integer = 0
        If dgvloaiphong.Rows.Count > 0 Then
            For i = 0 To dgvloaiphong.Rows.Count - 1
                ' Rows whose requested count in column 3 is zero are skipped.
                If dgvloaiphong.Rows(i).Cells(3).Value <> 0 Then
                    Dim tinhtrangg As Integer = 0
                    ' When ckbhd is set, tinhtrangg becomes 7 instead of 0 and is passed to the
                    ' constructor.
                    If ckbhd Then
                        tinhtrangg = 7
                    End If
                    Dim j = New datloaiphong(madatphong, dgvloaiphong.Rows(i).Cells(0).Value, dgvloaiphong.Rows(i).Cells(3).Value, tinhtrangg, 0, dt1, dt2, "", dgvloaiphong.Rows(i).Cells(5).Value)
                    ' For hinhthuc 7 the price depends on cbgiahd. When it is 0, the price string
                    ' comes from returnchuoigia using the room type's chuoigia and the grid value,
                    ' and the fixed value is 0. Otherwise the grid value is stored as the fixed
                    ' value and the price string is left empty.
                    If j.hinhthuc = 7 Then
                        If cbgiahd = 0 Then
                            j.giatrihd = 0
                            Dim k = New loaiphong(j.maloaiphong)
                            j.chuoigia = returnchuoigia(k.chuoigia, dgvloaiphong.Rows(i).Cells(4).Value)
                            System.Windows.Forms.Application.DoEvents()
                        Else
                            j.giatrihd = dgvloaiphong.Rows(i).Cells(4).Value
                            j.chuoigia = ""
                        End If
                    End If
                    ' This is an upsert keyed on madatphong and maloaiphong, so a room type that
                    ' is already saved for this booking is updated instead of duplicated.
                    If datloaiphong.kiemtra(j.madatphong, j.maloaiphong) Then
                        j.Update()
                    Else
                        j.Insert()
                    End If
                    sophongdatthanhcong += 1
                    ' The percentage is rows saved over txtsophong3 + txtsophong2. For example,
                    ' with 3 and 1 requested, saving the first row shows 25%.
                    pbdatvaxephong.Text = dich("Đang lưu dữ liệu") & " ... " & Math.Round(sophongdatthanhcong * 100 / (txtsophong3.Value + txtsophong2.Value), 2) & "%"
                    pbdatvaxephong.Value = Math.Round(sophongdatthanhcong * 100 / (txtsophong3.Value + txtsophong2.Value), 2)
                    System.Windows.Forms.Application.DoEvents()

                End If
            Next

        End If
        If dgvphong.Rows.Count > 0 Then
            For i = 0 To dgvphong.Rows.Count - 1
                ' Column 2 holds the tick state set by dgvdatnhanh_CellClick, and only ticked
                ' rooms are saved.
                If dgvphong.Rows(i).Cells(2).Value Then
                    Dim tinhtrangg As Integer = 0
                    If ckbhd Then
                        tinhtrangg = 7
                    End If
                    ' Assigning the cell to an Integer converts it implicitly, and sogio goes
                    ' through strtoint instead.
                    Dim dongia As Integer = dgvphong.Rows(i).Cells(5).Value
                    Dim sogio As Integer = strtoint(dgvphong.Rows(i).Cells(7).Value)
                    Dim note As String = ""
                    ' If cell 8 holds Nothing, ToString throws. The catch then leaves note as an
                    ' empty string.
                    Try
                        note = dgvphong.Rows(i).Cells(8).Value.ToString
                    Catch ex As Exception

                    End Try
                    ' Each room gets a new code from thuephong.taoma and is always inserted,
                    ' unlike the room-type pass, which can update.
                    Dim pt = New thuephong(thuephong.taoma, "", note, 0, 0, dgvphong.Rows(i).Cells(0).Value, tinhtrangg, 0, 0, dongia, 0, 0, dt1, dt2, dgvphong.Rows(i).Cells(4).Value, cbsonguoi.SelectedValue, "", dgvphong.Rows(i).Cells(9).Value, 0, "", 0, 0, 0, madatphong, frmMAIN.ngaygio, 0, sogio, "")
                    If pt.hinhthuc = 7 Then
                        If cbgiahd = 0 Then
                            ' The room type is reached through the room's maloaiphong, so its
                            ' chuoigia can be used for returnchuoigia.
                            Dim p = New phong(pt.maphong)
                            Dim lp = New loaiphong(p.maloaiphong)
                            pt.giatrihopdong = 0
                            pt.chuoigia = returnchuoigia(lp.chuoigia, dgvphong.Rows(i).Cells(4).Value)
                            System.Windows.Forms.Application.DoEvents()
                        Else
                            pt.giatrihopdong = dgvphong.Rows(i).Cells(4).Value
                            pt.chuoigia = ""
                        End If
                    End If
                    pt.Insert()
                    sophongdatthanhcong += 1
                    pbdatvaxephong.Text = dich("Đang lưu dữ liệu") & " ... " & Math.Round(sophongdatthanhcong * 100 / (txtsophong3.Value + txtsophong2.Value), 2) & "%"
                    pbdatvaxephong.Value = Math.Round(sophongdatthanhcong * 100 / (txtsophong3.Value + txtsophong2.Value), 2)
                    ' frmMAIN is told about each saved room right after it is inserted.
                    frmMAIN.update_item_datphong(pt.maphong)
                    System.Windows.Forms.Application.DoEvents()
                End If
            Next
        End If
        thongbao(dich("Đặt phòng thành công"))
        Me.Close()
    End Sub
    Private Sub txtdatcoc_Leave(sender As Object, e As EventArgs) Handles txtdatcoc.Leave
        ' Integer formatting is applied only when the currency combo is hidden.
        If Not cbbngoaite.Visible Then intergerinput_Leave(txtdatcoc)
    End Sub

    ''' <summary>
    ''' The order matters here: validate, resolve the customer, create madatphong and the datphong,
    ''' then the optional deposit, then dgvphongdat, which needs madatphong.
    ''' </summary>
    Private Sub btndatvaxepphong_Click(sender As Object, e As EventArgs) Handles btndatvaxepphong.Click
        Dim dp As datphong
        Dim valid As Boolean = False
        ' At least one of the two count fields must be non-zero.
        If txtsophong3.Value <> 0 Or txtsophong2.Value <> 0 Then
            valid = True
        End If
        If Not valid Then
            thongbao("Bạn chưa chọn đặt phòng nào ")
            Exit Sub
        End If
        If cbtenkh.Text.Trim = "" Then
            thongbao("Vui lòng điền đầy đủ thông tin ")
            Exit Sub
        End If
        If dgvloaiphong.Rows.Count > 0 Then
            For i = 0 To dgvloaiphong.Rows.Count - 1
                ' When the requested count is above the value in column 1, the user is asked once.
                ' Answering Yes leaves the loop, so later rows are not asked about.
                If dgvloaiphong.Rows(i).Cells(3).Value > dgvloaiphong.Rows(i).Cells(1).Value And dgvloaiphong.Rows(i).Cells(3).Value > 0 Then
                    If MsgBox(dich("Bạn muốn cho đặt số lượng phòng lớn hơn số phòng trống đúng ko ?"), vbYesNo) = vbNo Then
                        Exit Sub
                    Else
                        Exit For
                    End If
                End If
            Next
        End If
        Dim makhach = cbtenkh.SelectedValue
        ' Text typed without picking a list entry gives SelectedIndex -1, so a new khach is
        ' inserted and its makhach is used.
        If cbtenkh.SelectedIndex = -1 Then
            Dim kh = New khach("", cbtenkh.Text, txtdiachi.Text, "", txtdienthoai.Text, "", "", "", "", "", txtnghenghiep.Text, 0, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, True, "", 1)
            kh.Insert()
            makhach = kh.makhach
        Else
            Dim kh = New khach(cbtenkh.SelectedValue)
            ' Under Option Compare Text these checks ignore case. A phone, address or job field
            ' that differs only in letter case does not trigger an update.
            If kh.dienthoai <> txtdienthoai.Text Or kh.diachi <> txtdiachi.Text Or kh.nghenghiep <> txtnghenghiep.Text Then
                kh.dienthoai = txtdienthoai.Text
                kh.diachi = txtdiachi.Text
                kh.nghenghiep = txtnghenghiep.Text
                kh.Update()
            End If
        End If
        madatphong = datphong.taoma

        dp = New datphong(madatphong, makhach, frmMAIN.ngaygio, txtghichu.Text, cbtendoan.Text, dt1, dt2, cbnguon.Text, txtmabooking.Text, txtmausac.Text, txttencty.Text, txtttkhach.Text, txtnguoilon.Value, txttreem.Value, txtnoibo.Value, txtextra.Value)
        dp.Insert()

        If txtdatcoc.Value <> 0 Then
            ' The deposit amount is stored twice. One argument is txtdatcoc times the value
            ' selected in cbbngoaite, for example 100 × 25 = 2500, and txtdatcoc itself is passed
            ' further on.
            Dim hoadon As New hoadontraphong(hoadontraphong.sinhmahoadon, "", "Đặt phòng", asset.taikhoan.taikhoan, cbbngoaite.Text, "", txtdatcoc.Value * cbbngoaite.SelectedValue, 0, 0, 0, 0, 0, 0, 0, txtdatcoc.Value, makhach, madatphong, frmMAIN.ngaygio, 0, 6)
            hoadon.Insert()
        End If
        dgvphongdat()
    End Sub

    Private Sub dgvdatnhanh_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvphong.CellClick
        ' Clicking column 2 or 3 of a data row flips the tick in column 2 and the caption in
        ' column 3. RowIndex -1 is the header row and is ignored.
        If (e.ColumnIndex = 3 Or e.ColumnIndex = 2) And (e.RowIndex > -1) Then
            If dgvphong.Rows(e.RowIndex).Cells(2).Value = False Then
                dgvphong.Rows(e.RowIndex).Cells(3).Value = dich("Hủy Chọn")
                dgvphong.Rows(e.RowIndex).Cells(2).Value = True
            Else

                dgvphong.Rows(e.RowIndex).Cells(3).Value = dich("Chọn")
                dgvphong.Rows(e.RowIndex).Cells(2).Value = False
            End If
        End If

    End Sub

    Private Sub txtmausac_DoubleClick(sender As Object, e As EventArgs) Handles txtmausac.DoubleClick
        ' A double-click clears both the picker and the text, so no colour is stored.
        clmausac.SelectedColor = Nothing
        txtmausac.Text = ""
    End Sub

    Private Sub clmausac_SelectedColorChanged(sender As Object, e As EventArgs) Handles clmausac.SelectedColorChanged
        ' The colour is written as a #RRGGBB hex string. For example, R=255, G=128, B=0 gives
        ' #FF8000.
        txtmausac.Text = "#" & clmausac.SelectedColor.R.ToString("X2") & clmausac.SelectedColor.G.ToString("X2") & clmausac.SelectedColor.B.ToString("X2")
    End Sub

    Private Sub ckbviewhoahong_CheckedChanged(sender As Object, e As EventArgs) Handles ckbviewhoahong.CheckedChanged
        ' Columns 5 and 6 in both grids are shown or hidden together with the matching total boxes
        ' and labels.
        dgvloaiphong.Columns(5).Visible = ckbviewhoahong.Checked
        dgvloaiphong.Columns(6).Visible = ckbviewhoahong.Checked
        dgvphong.Columns(5).Visible = ckbviewhoahong.Checked
        dgvphong.Columns(6).Visible = ckbviewhoahong.Checked
        txthoahong.Visible = ckbviewhoahong.Checked
        txtthucthu.Visible = ckbviewhoahong.Checked
        LabelX18.Visible = ckbviewhoahong.Checked
        LabelX19.Visible = ckbviewhoahong.Checked
        txthoahongphong.Visible = ckbviewhoahong.Checked
        txtthucthuphong.Visible = ckbviewhoahong.Checked
        LabelX20.Visible = ckbviewhoahong.Checked
        LabelX21.Visible = ckbviewhoahong.Checked
    End Sub

    Private Sub ckbviewtenkhacho_CheckedChanged(sender As Object, e As EventArgs) Handles ckbviewtenkhacho.CheckedChanged
        dgvphong.Columns(7).Visible = ckbviewtenkhacho.Checked
    End Sub

    Private Sub ckbghichurieng_CheckedChanged(sender As Object, e As EventArgs) Handles ckbghichurieng.CheckedChanged
        dgvphong.Columns(8).Visible = ckbghichurieng.Checked
    End Sub

    Private Sub frmdatphognhanh_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' GroupPanel8 takes half of the width not used by GroupPanel6. For example, a 1000 wide
        ' form with a 400 wide GroupPanel6 gives 300.
        GroupPanel8.Size = New Size((Me.Size.Width - GroupPanel6.Size.Width) * 0.5, GroupPanel8.Size.Height)
    End Sub

    Private Sub cbbchonhd_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbbchonhd.SelectedValueChanged
        ' Changing the selection reloads the room list through btnxem_Click.
        btnxem_Click(sender, e)
    End Sub

    Private Sub cbsonguoi_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbsonguoi.SelectedValueChanged
        btnxem_Click(sender, e)
    End Sub

    Private Sub dtp1_Leave(sender As Object, e As EventArgs) Handles dtp1.Leave
        ' When run is false, the method returns without correcting the dates or reloading the
        ' list.
        If Not run Then Exit Sub
        ' A start earlier than frmMAIN.ngaygio is moved up to it. An end before the start becomes
        ' the start plus one day, and then the list is reloaded.
        If dtp1.Value < frmMAIN.ngaygio Then
            dtp1.Value = frmMAIN.ngaygio
        End If
        If dtp2.Value < dtp1.Value Then
            dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
        End If
        btnxem_Click(sender, e)
    End Sub

    Private Sub dtp2_Leave(sender As Object, e As EventArgs) Handles dtp2.Leave
        ' This applies the same date rules as dtp1_Leave, so leaving either picker keeps the range
        ' valid.
        If Not run Then Exit Sub
        If dtp1.Value < frmMAIN.ngaygio Then
            dtp1.Value = frmMAIN.ngaygio
        End If
        If dtp2.Value < dtp1.Value Then
            dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
        End If
        btnxem_Click(sender, e)
    End Sub

    Private Sub frmdatphognhanh_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' When a connection is found, an online page opens and the method returns before the local
        ' PDF lookup.
        If IsConnectedToInternet() Then
            If (license.quanlychinh = 1) Then
                System.Diagnostics.Process.Start("https://help.hotelguide.example/hdhotel/index.htm#t=%C4%90%E1%BA%B7t_s%E1%BB%91_l%C6%B0%E1%BB%A3ng_ph%C3%B2ng.htm")
            ElseIf (license.quanlychinh = 2) Then
                System.Diagnostics.Process.Start("https://help.hotelguide.example/hdhotel/index.htm#t=%C4%90%E1%BA%B7t_s%E1%BB%91_l%C6%B0%E1%BB%A3ng_ph%C3%B2ng.htm")
            Else
                System.Diagnostics.Process.Start("https://help.hotelguide.example/hdhotel/index.htm#t=%C4%90%E1%BA%B7t_s%E1%BB%91_l%C6%B0%E1%BB%A3ng_ph%C3%B2ng.htm")
            End If
            Exit Sub
        End If
        ' Offline, the method tries help followed by license.quanlychinh and .pdf first, then
        ' help.pdf, and shows a message if neither exists.
        If File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
            System.Diagnostics.Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
        ElseIf File.Exists(Application.StartupPath & "/help.pdf") Then
            System.Diagnostics.Process.Start(Application.StartupPath & "/help.pdf")
        Else
            MsgBox("Không tìm thấy tài liệu")
        End If
    End Sub
End Class
