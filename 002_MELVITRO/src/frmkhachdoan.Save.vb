' Lets a user assemble and save a group booking whose rooms are listed in dgvphong, where columns
' 5 and 6 hold dich-translated status text that the click handlers change and btnluu_Click later
' reads back. Saving runs in a fixed order: the customer is inserted or updated first so its key
' exists, then the datphong record, then an optional deposit invoice, and finally each grid row is
' applied to the room and rental records before frmMAIN is refreshed. Column 4 of a row selects
' the kind of write, column 0 is passed to the phong constructor and column 9 to thuephong.
' Smaller handlers reset the form when a group name is typed over, open a deposit-transfer dialog,
' pick a colour and open help.
Option Compare Text

Imports System.ComponentModel

Partial Public Class frmkhachdoan
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Nothing is saved here; each click only changes status text, which btnluu_Click interprets
    ''' later.
    ''' </summary>
    Private Sub dgvphong_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvphong.CellContentClick
        ' RowIndex -1 is the header row, so header clicks are ignored.
        If e.ColumnIndex = 6 And e.RowIndex >= 0 Then
            If dgvphong.CurrentRow.Cells(6).Value = dich("Hủy") Then
                ' A removed row never reaches the save loop, so nothing is written for it.
                dgvphong.Rows.RemoveAt(e.RowIndex)
            ElseIf dgvphong.CurrentRow.Cells(6).Value = dich("Xóa khỏi đoàn") And phanquyen2(Chuc_nang.Cho_phep_chon_thay_doan) Then
                ' Marking a row Chờ xóa also resets column 5 to Nhận phòng, so the row is no
                ' longer pending save.
                dgvphong.CurrentRow.Cells(6).Value = dich("Chờ xóa")
                dgvphong.CurrentRow.Cells(5).Value = dich("Nhận phòng")
            ElseIf dgvphong.CurrentRow.Cells(6).Value = dich("Chờ xóa") Then
                dgvphong.CurrentRow.Cells(6).Value = dich("Xóa khỏi đoàn")
            End If
            ' Re-runs cbboquadatphong_CheckedChanged with the grid in its new state after any
            ' column-6 change, including a removal.
            cbboquadatphong_CheckedChanged(sender, e)
        End If

        If e.ColumnIndex = 5 And e.RowIndex >= 0 Then
            ' Pending a row also sets column 6 back to Xóa khỏi đoàn, which undoes any Chờ xóa
            ' mark on it.
            If dgvphong.CurrentRow.Cells(5).Value = dich("Nhận phòng") And phanquyen2(43) Then
                dgvphong.CurrentRow.Cells(5).Value = dich("Chờ lưu")
                dgvphong.CurrentRow.Cells(6).Value = dich("Xóa khỏi đoàn")
            ElseIf dgvphong.CurrentRow.Cells(5).Value = dich("Chờ lưu") And dgvphong.CurrentRow.Cells(3).Value = 1 Then
                dgvphong.CurrentRow.Cells(5).Value = dich("Nhận phòng")
            End If
        End If
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' The message shows only when all three conditions hold, so a typed customer name or a
        ' chosen group is enough to proceed; with an empty grid nothing happens and the form stays
        ' open.
        If cbtenkh.Text.Trim = "" And cbtenkh.SelectedIndex = -1 And cbtendoan.SelectedIndex = -1 Then
            thongbao("Vui lòng nhập đầy đủ thông tin")
        ElseIf dgvphong.Rows.Count > 0 Then
            ' makh starts as the selected customer key and is replaced below when the typed name
            ' is not in the list.
            Dim makh As Object = cbtenkh.SelectedValue
            If cbtenkh.SelectedIndex = -1 Then
                ' A name not in the list becomes a new khach built from the text boxes; makhach is
                ' read after Insert so the booking can refer to it.
                Dim kh = New khach("", cbtenkh.Text, txtdiachi.Text, "", txtdienthoai.Text, "", "", "", "", "", txtnghenghiep.Text, 0, Nothing, Nothing, _
                                          Nothing, Nothing, Nothing, False, False, True, "", 1)
                kh.Insert()
                makh = kh.makhach
            Else
                Dim kh As New khach(cbtenkh.SelectedValue)
                ' An existing customer is written back only when phone, address or occupation
                ' differ from the text boxes.
                If kh.dienthoai <> txtdienthoai.Text Or kh.diachi <> txtdiachi.Text Or kh.nghenghiep <> txtnghenghiep.Text Then
                    kh.dienthoai = txtdienthoai.Text
                    kh.diachi = txtdiachi.Text
                    kh.nghenghiep = txtnghenghiep.Text
                    kh.Update()
                End If
            End If
            ' With no group selected a new datphong keyed by datphong.taoma is inserted; otherwise
            ' the selected group is overwritten with the form's values. Either way dp holds the
            ' booking for the rest of the save.
            If cbtendoan.SelectedIndex = -1 Then
                dp = New datphong(datphong.taoma, makh, frmMAIN.ngaygio, txtghichu.Text, cbtendoan.Text, dtp1.Value, dtp2.Value, cbnguon.Text, txtmabooking.Text, txtmausac.Text, txttencty.Text, txtttkhach.Text, txtnguoilon.Value, txttreem.Value, txtnoibo.Value, txtextra.Value)
                dp.Insert()
            Else
                dp = New datphong(cbtendoan.SelectedValue, makh, frmMAIN.ngaygio, txtghichu.Text, cbtendoan.Text, dtp1.Value, dtp2.Value, cbnguon.Text, txtmabooking.Text, txtmausac.Text, txttencty.Text, txtttkhach.Text, txtnguoilon.Value, txttreem.Value, txtnoibo.Value, txtextra.Value)
                dp.Update()
            End If
            ' The seventh argument is txtdatcoc multiplied by cbbngoaite.SelectedValue, e.g. 100
            ' with a SelectedValue of 25 gives 2500, while the raw txtdatcoc value is passed as
            ' well.
            If txtdatcoc.Value <> 0 Then
                Dim hd = New hoadontraphong(hoadontraphong.sinhmahoadon, "", "Đặt phòng", asset.taikhoan.taikhoan, cbbngoaite.Text, "", txtdatcoc.Value * cbbngoaite.SelectedValue, 0, 0, 0, 0, 0, 0, 0, txtdatcoc.Value, makh, dp.madatphong, frmMAIN.ngaygio, False, 6)
                hd.Insert()
            End If
            ' Read once, after any deposit invoice is written; it is set to 0 once a transfer is
            ' accepted, so later rows are not asked again.
            Dim tiendatphong As Integer = hoadontraphong.gettiendatphong(dp.madatphong)
            ' Chờ xóa is checked before Chờ lưu, and every row, even one with no pending state,
            ' triggers the two frmMAIN refresh calls.
            For i = 0 To dgvphong.Rows.Count - 1
                If dgvphong.Rows(i).Cells(6).Value.ToString = dich("Chờ xóa") Then
                    ' With column 4 at 0 the rental is deleted only when its kq is 0; otherwise
                    ' the row is detached by setting its madatphong to 0.
                    If dgvphong.Rows(i).Cells(4).Value = 0 Then
                        Dim thue As New thuephong(dgvphong.Rows(i).Cells(9).Value.ToString)
                        If thue.kq = 0 Then
                            thuephong.Delete(thue.mathuephong)
                        End If
                    Else
                        thuephong.UPDATE_MADATPHONG(dgvphong.Rows(i).Cells(9).Value.ToString, 0)

                    End If
                ElseIf dgvphong.Rows(i).Cells(5).Value.ToString = dich("Chờ lưu") Then
                    ' Values other than 0, 3, 4 and 5 write nothing for the row.
                    Select Case dgvphong.Rows(i).Cells(4).Value
                        Case 0
                            ' Case 0 activates the existing rental from column 9, only when the
                            ' room's trangthai is 0 and hw_on returns True for its bomach and
                            ' cong; a failed hw_on shows a message, leaves the records unchanged
                            ' and the loop goes on.
                            Dim p As New phong(dgvphong.Rows(i).Cells(0).Value)

                            If p.trangthai = 0 Then
                                Dim c As Boolean = hw_on(p.bomach, p.cong)
                                If c = True Then
                                    Dim thue As New thuephong(dgvphong.Rows(i).Cells(9).Value)
                                    thue.kq = 1
                                    thue.nhanphong = frmMAIN.ngaygio
                                    ' The rental, the NHOM_KHACH link and the room's mathuephong
                                    ' are all written so the room points at this rental with
                                    ' trangthai 1.
                                    thue.makhach = dp.makh
                                    thue.Update()
                                    NHOM_KHACH.Insert(thue.mathuephong, dp.makh)
                                    p.trangthai = 1
                                    p.mathuephong = thue.mathuephong
                                    p.Update()
                                    nhatky.Insert(asset.taikhoan.taikhoan, "Khách thuê " & p.tenphong, frmMAIN.ngaygio, p.maphong, p.mathuephong, p.trangthai)
                                    ' Offered only for an existing group with a non-zero
                                    ' tiendatphong; Yes moves the booking money onto this rental,
                                    ' logs it with -1 as the last argument and zeroes
                                    ' tiendatphong.
                                    If tiendatphong <> 0 And cbtendoan.SelectedIndex <> -1 Then
                                        If MsgBox(thongbaochuoi("Số tiền đặt phòng sẽ tự động chuyển vào tiền đặt trước $1. Bạn đồng ý không ?", p.tenphong, "", "", ""), vbQuestion + vbYesNo, dich("Đồng ý")) = vbYes Then
                                            hoadontraphong.Update(thue.mathuephong, cbtendoan.SelectedValue)
                                            nhatky.Insert(asset.taikhoan.taikhoan, "Tự động chuyển tiền cọc từ đặt phòng mã " & cbtendoan.SelectedValue & " vào đặt trước " & p.tenphong & " mã thuê " & thue.mathuephong, frmMAIN.ngaygio, p.maphong, p.mathuephong, -1)
                                            tiendatphong = 0
                                        End If
                                    End If
                                Else
                                    MsgBox("Không thể kết nối " & p.tenphong)
                                End If
                            End If
                        ' Case 3 follows the same checks as case 0 but inserts a new thuephong
                        ' keyed by thuephong.taoma, carrying dp.madatphong and values from columns
                        ' 8 and 10.
                        Case 3
                            Dim p As New phong(dgvphong.Rows(i).Cells(0).Value)
                            If p.trangthai = 0 Then
                                Dim c As Boolean = hw_on(p.bomach, p.cong)
                                If c = True Then
                                    Dim thue As New thuephong(thuephong.taoma, "", "", 0, 0, p.maphong, 0, 0, 0, 0, 0, 0, frmMAIN.ngaygio, dgvphong.Rows(i).Cells(8).Value, 0, 0, "", dgvphong.Rows(i).Cells(10).Value, 1, "", 0, 0, 0, dp.madatphong, frmMAIN.ngaygio, 0, dp.makh, "")
                                    thue.Insert()
                                    NHOM_KHACH.Insert(thue.mathuephong, dp.makh)
                                    p.trangthai = 1
                                    p.mathuephong = thue.mathuephong
                                    nhatky.Insert(asset.taikhoan.taikhoan, "Khách thuê " & p.tenphong, frmMAIN.ngaygio, p.maphong, p.mathuephong, p.trangthai)
                                    p.Update()
                                    If tiendatphong <> 0 And cbtendoan.SelectedIndex <> -1 Then
                                        ' Same transfer offer as case 0, with the amount shown
                                        ' through themdau.
                                        If MsgBox(thongbaochuoi("Số tiền đặt phòng '" & themdau(tiendatphong) & "' sẽ tự động chuyển vào tiền đặt trước $1. Bạn đồng ý không ?", p.tenphong, "", "", ""), vbQuestion + vbYesNo, "Đồng ý") = vbYes Then
                                            hoadontraphong.Update(thue.mathuephong, cbtendoan.SelectedValue)
                                            nhatky.Insert(asset.taikhoan.taikhoan, "Tự động chuyển tiền cọc từ đặt phòng mã " & cbtendoan.SelectedValue & " vào đặt trước " & p.tenphong & " mã thuê " & thue.mathuephong, frmMAIN.ngaygio, p.maphong, p.mathuephong, -1)
                                            tiendatphong = 0
                                        End If
                                    End If
                                Else
                                    MsgBox("Không thể kết nối " & p.tenphong)
                                End If
                            End If
                        Case 4
                            ' Case 4 inserts a rental for the column-0 room with values from
                            ' columns 7, 8 and 10, without reading or updating the phong record or
                            ' calling hw_on, and links it to makh.
                            Dim thue As New thuephong(thuephong.taoma, "", "", 0, 0, dgvphong.Rows(i).Cells(0).Value, 0, 0, 0, 0, 0, 0, dgvphong.Rows(i).Cells(7).Value, dgvphong.Rows(i).Cells(8).Value, 0, 0, "", dgvphong.Rows(i).Cells(10).Value, 0, "", 0, 0, 0, dp.madatphong, frmMAIN.ngaygio, 0, dp.makh, "")
                            thue.Insert()
                            NHOM_KHACH.Insert(thue.mathuephong, makh)
                        Case 5
                            Dim p As New phong(dgvphong.Rows(i).Cells(0).Value)
                            ' Case 5 moves an existing rental into this booking only when the
                            ' room's trangthai is 1 or 4.
                            If p.trangthai = 1 Or p.trangthai = 4 Then
                                thuephong.UPDATE_MADATPHONG(dgvphong.Rows(i).Cells(9).Value.ToString, dp.madatphong)
                            End If
                    End Select
                End If
                frmMAIN.update_item_datphong(dgvphong.Rows(i).Cells(0).Value)
                frmMAIN.update_item(CInt(dgvphong.Rows(i).Cells(0).Value))
            Next
            ' Reached after the loop even when some rooms could not be connected.
            thongbao("Lưu dữ liệu thành công !")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Leaving either date picker re-runs cbchon_SelectedIndexChanged with the new dates.
    ''' </summary>
    Private Sub dtp1_Leave(sender As Object, e As EventArgs) Handles dtp1.Leave, dtp2.Leave
        cbchon_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cbtendoan_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbtendoan.KeyPress
        ' Typing while a group is selected clears the form and the selection, so the typed text is
        ' later saved as a new datphong rather than renaming the selected one.
        If cbtendoan.SelectedIndex <> -1 Then
            txtghichu.Text = ""
            txtdatcoc.Value = 0
            txtdadat.Value = 0
            cbtenkh.SelectedIndex = -1
            dgvphong.Rows.Clear()
            cbtendoan.SelectedIndex = -1
            cbtendoan_SelectedValueChanged(sender, e)
        End If
    End Sub

    Private Sub txtdatcoc_Leave(sender As Object, e As EventArgs) Handles txtdatcoc.Leave
        intergerinput_Leave(txtdatcoc)
    End Sub

    ''' <summary>
    ''' Marks every row whose column 4 is 0 as Chờ lưu, whatever its current column 5 text.
    ''' </summary>
    Private Sub btnnhantatca_Click(sender As Object, e As EventArgs) Handles btnnhantatca.Click
        If cbtenkh.Text.Trim = "" And cbtenkh.SelectedIndex = -1 And cbtendoan.SelectedIndex = -1 Then
            thongbao("Vui lòng nhập đầy đủ thông tin")
        ElseIf dgvphong.Rows.Count > 0 Then
            For i = 0 To dgvphong.Rows.Count - 1
                If dgvphong.Rows(i).Cells(4).Value = 0 Then
                    dgvphong.Rows(i).Cells(5).Value = dich("Chờ lưu")
                    dgvphong.Rows(i).Cells(6).Value = dich("Xóa khỏi đoàn")
                End If
            Next
        End If
    End Sub
    Private Sub txtghichu_TextChanged(sender As Object, e As EventArgs) Handles txtghichu.TextChanged

    End Sub

    Private Sub btnchuyencoc_Click(sender As Object, e As EventArgs) Handles btnchuyencoc.Click
        Dim frm = New frmchuyendatcoc
        frm.txtmadatphong.Value = cbtendoan.SelectedValue
        frm.txtsotien.Value = txtdadat.Value
        ' Lists rentals in this group whose room trangthai is 1 or 4; the group key passes through
        ' CInt before being joined into the SQL text.
        frm.cbbphong.DataSource = filltb("select hd_thue, ten_phong from thue_phong inner join phong on ( phong.ma_hd = thue_phong.hd_thue and ( phong.trang_thai = 1 or phong.trang_thai = 4 ) ) where madatphong = " & CInt(cbtendoan.SelectedValue))
        frm.cbbphong.ValueMember = "hd_thue"
        frm.cbbphong.DisplayMember = "ten_phong"
        frm.ShowDialog()
        ' After a confirmed transfer the deposit controls are zeroed and hidden so it cannot be
        ' started again from this form.
        If frm.ok = True Then
            txtdadat.Value = 0
            txtdadat.Visible = False
            btnchuyencoc.Visible = False
            LabelX4.Visible = False
        End If
        frm.Dispose()
    End Sub

    Private Sub txtmausac_DoubleClick(sender As Object, e As EventArgs) Handles txtmausac.DoubleClick
        ' Clears both the picker and the text, leaving no colour stored.
        clmausac.SelectedColor = Nothing
        txtmausac.Text = ""
    End Sub

    Private Sub clmausac_SelectedColorChanged(sender As Object, e As EventArgs) Handles clmausac.SelectedColorChanged
        ' Builds #RRGGBB with two uppercase hex digits per channel, e.g. R=255, G=128, B=0 gives
        ' #FF8000.
        txtmausac.Text = "#" & clmausac.SelectedColor.R.ToString("X2") & clmausac.SelectedColor.G.ToString("X2") & clmausac.SelectedColor.B.ToString("X2")
    End Sub

    Private Sub frmkhachdoan_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' Opens the online help page when connected; offline it tries a PDF named help plus
        ' license.quanlychinh, then help.pdf, then shows a not-found message.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                Process.Start("https://huongdan.example/hdhotel/index.htm#t=Kh%C3%A1ch_%C4%91o%C3%A0n.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://huongdan.example/hdhotel/index.htm#t=Kh%C3%A1ch_%C4%91o%C3%A0n.htm")
            Else
                Process.Start("https://huongdan.example/hdhotel/index.htm#t=Kh%C3%A1ch_%C4%91o%C3%A0n.htm")
            End If
        Else
            If System.IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf System.IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
