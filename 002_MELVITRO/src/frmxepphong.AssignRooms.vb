' Loads the booking selected in dgvdatphong into the form's fields and two grids, then lets the
' user assign rooms to it. dgvloaiphong holds one row per room type with the count still to
' assign, and dgvphong holds each room that is free or already held by this booking over its
' dates. Column 0 holds the room type in both grids and links their rows. Rooms are ticked one at
' a time by clicking dgvphong, or in bulk per type through xepphong, which copies the type's
' pricing cells into each room it ticks and lowers that type's remaining count. Whether a
' price-string column or a contract-value column is shown depends on the first row found with
' hinhthuc 7.
Option Compare Text
Imports DevComponents.DotNetBar.Controls
Imports System.Text.RegularExpressions
Partial Public Class frmxepphong
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub loaddatphong()

        ' dp is replaced from cell 0 of the current booking row, so CurrentRow must not be
        ' Nothing; the SelectionChanged handler checks this before calling.
        dp = New datphong(dgvdatphong.CurrentRow.Cells(0).Value)

        cbtendoan.Text = dp.tendoan
        cbnguon.Text = dp.nguon
        txtdatcoc.Value = hoadontraphong.gettiendatphong(dp.madatphong)
        txtghichu.Text = dp.ghichu
        cbtenkh.SelectedValue = dp.makh
        dtpbatdau.Value = dp.batdau
        dtpketthuc.Value = dp.ketthuc

        txtmabooking.Text = dp.mabooking
        txtmausac.Text = dp.mausac
        txttencty.Text = dp.tencty
        txtttkhach.Text = dp.ttkhach
        txtnguoilon.Value = dp.nguoilon
        txttreem.Value = dp.treem
        txtnoibo.Value = dp.noibo
        txtextra.Value = dp.extra

        ' The text is cleared again after the colour is emptied, so any text written by
        ' clmausac_SelectedColorChanged for Color.Empty (all channels 0) does not stay in the box.
        If txtmausac.Text = "" Then
            clmausac.SelectedColor = Color.Empty
            txtmausac.Text = ""
        Else
            clmausac.SelectedColor = setcolor(txtmausac.Text)
        End If

        ' The inner join keeps only types that have at least one room with theloai Mod 10 = 0, one
        ' row per type. The left join still lists types this booking has not reserved, with empty
        ' soluong, hinhthuc and price fields.
        Dim db1 = db.filltb("select A.mlp , soluong, hinhthuc,  datloaiphong.chuoigia , giatrihd , A.chuoi from ( select phong.ma_loai_phong as mlp, loai_phong.chuoi_gia as chuoi from phong inner join loai_phong on loai_phong.ma_loai_phong = phong.ma_loai_phong where theloai Mod 10 = 0 group by phong.ma_loai_phong, loai_phong.chuoi_gia ) as A left join datloaiphong on ( A.mlp = datloaiphong.maloaiphong and madatphong = " & dp.madatphong & " ) ")

        dgvloaiphong.Rows.Clear()

        Dim i = 0, to_hop As String = ""
        If db1.Rows.Count > 0 Then
            For j = 0 To db1.Rows.Count - 1
                ' Columns are type, remaining count, button, hinhthuc, converted price string,
                ' contract value, original count and raw type price string; cell 1 is the counter
                ' that xepphong lowers, and cell 6 keeps the starting value.
                dgvloaiphong.Rows.Add(db1.Rows(j)(0), strtoint(db1.Rows(j)(1).ToString), dich("Xếp phòng"), strtoint(db1.Rows(j)(2).ToString), returngiangay(db1.Rows(j)(3).ToString), strtoint(db1.Rows(j)(4).ToString), strtoint(db1.Rows(j)(1).ToString), db1.Rows(j)(5).ToString)
                ' Only the first row with hinhthuc 7 sets to_hop, because i stays 7 after that.
                If i <> 7 And strtoint(db1.Rows(j)(2).ToString) = 7 Then
                    i = 7
                    to_hop = db1.Rows(j)(3).ToString
                End If
            Next
        End If

        ' For example, if the first hinhthuc 7 row has a non-empty chuoigia, the price-string
        ' columns are shown and the contract-value columns are hidden in both grids; if it has
        ' none, the reverse; with no such row, all four are hidden.
        If i = 7 Then
            If to_hop <> "" Then
                dgvloaiphong.Columns(4).Visible = True
                dgvloaiphong.Columns(5).Visible = False
                dgvphong.Columns(5).Visible = True
                dgvphong.Columns(6).Visible = False
            Else
                dgvloaiphong.Columns(4).Visible = False
                dgvloaiphong.Columns(5).Visible = True
                dgvphong.Columns(5).Visible = False
                dgvphong.Columns(6).Visible = True
            End If
        Else
            dgvloaiphong.Columns(4).Visible = False
            dgvloaiphong.Columns(5).Visible = False
            dgvphong.Columns(5).Visible = False
            dgvphong.Columns(6).Visible = False
        End If

        dgvphong.Rows.Clear()
        ' A rental row joins only if it overlaps the booking (starts before dp.ketthuc and is due
        ' back after dp.batdau) and has kq 0 or 1. The where clause then keeps rooms with no such
        ' rental, or with one belonging to this booking.
        Dim db2 = db.filltb("Select phong.ma_loai_phong, phong.ma_phong , hinh_thuc, chuoigia, giatrihopdong, hd_thue, madatphong, chuoi_gia, kq, loai_phong.theloai from (( phong left join thue_phong on ( phong.ma_phong = thue_phong.ma_phong and thue_phong.nhan_phong < @datetime1 and thue_phong.du_kien_tra > @datetime2 and ( kq = 1 or kq = 0 ))) ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where  ( hd_thue is null or madatphong = " & dp.madatphong & " ) and theloai Mod 10 = 0", dp.ketthuc, dp.batdau)
        If db2.Rows.Count > 0 Then
            For j = 0 To db2.Rows.Count - 1
                ' An empty madatphong means no overlapping rental matched, so the room is free and
                ' is added unticked with zero pricing.
                If db2.Rows(j)(6).ToString = "" Then
                    dgvphong.Rows.Add(db2.Rows(j)(0), db2.Rows(j)(1), False, dich("Chọn"), 0, 0, 0, "", db2.Rows(j)(7).ToString, strtoint(db2.Rows(j)(8).ToString), strtoint(db2.Rows(j)(9).ToString))
                Else
                    ' kq 0 rows are ticked and can be unticked; any other kq is labelled as
                    ' already received, and dgvphong_CellClick will not untick it.
                    If strtoint(db2.Rows(j)(8).ToString) = 0 Then
                        dgvphong.Rows.Add(db2.Rows(j)(0), db2.Rows(j)(1), True, dich("Hủy Chọn"), strtoint(db2.Rows(j)(2).ToString), returngiangay(db2.Rows(j)(3).ToString), db2.Rows(j)(4).ToString, db2.Rows(j)(5).ToString, db2.Rows(j)(7).ToString, strtoint(db2.Rows(j)(8).ToString), strtoint(db2.Rows(j)(9).ToString))

                    Else
                        dgvphong.Rows.Add(db2.Rows(j)(0), db2.Rows(j)(1), True, dich("Đã nhận"), strtoint(db2.Rows(j)(2).ToString), returngiangay(db2.Rows(j)(3).ToString), db2.Rows(j)(4).ToString, db2.Rows(j)(5).ToString, db2.Rows(j)(7).ToString, strtoint(db2.Rows(j)(8).ToString), strtoint(db2.Rows(j)(9).ToString))
                    End If
                End If
                ' i and to_hop carry over from the type loop, so a hinhthuc 7 type row found there
                ' takes precedence over any room row.
                If i <> 7 And strtoint(db2.Rows(j)(2).ToString) = 7 Then
                    i = 7
                    to_hop = db2.Rows(j)(3).ToString
                End If
            Next
        End If
        ' Only dgvphong's columns are set again here; dgvloaiphong keeps the visibility chosen
        ' after the first query.
        If i = 7 Then
            If to_hop <> "" Then
                dgvphong.Columns(5).Visible = True
                dgvphong.Columns(6).Visible = False
            Else
                dgvphong.Columns(5).Visible = False
                dgvphong.Columns(6).Visible = True
            End If
        Else
            dgvphong.Columns(5).Visible = False
            dgvphong.Columns(6).Visible = False
        End If
    End Sub

    Private Sub dgvloaiphong_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvloaiphong.CellContentClick
        If e.ColumnIndex = 2 And e.RowIndex >= 0 Then
            xepphong(e.RowIndex)
            ' After xepphong, cell 1 holds the rooms of this type that could not be assigned.
            If strtoint(dgvloaiphong.Rows(e.RowIndex).Cells(1).Value.ToString) > 0 Then
                thongbao("Không đủ phòng để xếp")
            End If
        End If
    End Sub

    Private Sub xepphong(ByVal hang As Integer)
        If strtoint(dgvloaiphong.Rows(hang).Cells(1).Value.ToString) > 0 Then
            If dgvphong.Rows.Count > 0 Then
                For i = 0 To dgvphong.Rows.Count - 1
                    ' Only unticked rooms of the same type are taken. With Option Compare Text,
                    ' string cell values compare without regard to case.
                    If dgvphong.Rows(i).Cells(0).Value = dgvloaiphong.Rows(hang).Cells(0).Value And dgvphong.Rows(i).Cells(2).Value = False Then
                        dgvphong.Rows(i).Cells(2).Value = True
                        dgvphong.Rows(i).Cells(3).Value = dich("Hủy Chọn")
                        dgvphong.Rows(i).Cells(4).Value = dgvloaiphong.Rows(hang).Cells(3).Value
                        dgvphong.Rows(i).Cells(5).Value = dgvloaiphong.Rows(hang).Cells(4).Value
                        dgvphong.Rows(i).Cells(6).Value = dgvloaiphong.Rows(hang).Cells(5).Value
                        ' For example, a remaining count of 3 with two free rooms of the type
                        ' ticks both and leaves 1, which the callers report as a shortage.
                        dgvloaiphong.Rows(hang).Cells(1).Value -= 1
                        If dgvloaiphong.Rows(hang).Cells(1).Value = 0 Then
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub btnxepphong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxepphong.Click

        If dgvloaiphong.Rows.Count > 0 Then
            Dim baoloi As Boolean = False
            ' Every type is processed even after a shortage is found, and the shortage message is
            ' shown once at the end.
            For i = 0 To dgvloaiphong.Rows.Count - 1
                xepphong(i)
                If baoloi = False Then
                    If strtoint(dgvloaiphong.Rows(i).Cells(1).Value.ToString) > 0 Then
                        baoloi = True
                    End If
                End If
            Next
            If baoloi = True Then
                thongbao("Không đủ phòng để xếp")
            End If
        End If

    End Sub

    Private Sub dgvphong_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvphong.CellClick
        ' The Focused check ignores clicks unless dgvphong has focus.
        If (e.ColumnIndex = 3 Or e.ColumnIndex = 2) And e.RowIndex > -1 And dgvphong.Focused Then
            If dgvphong.Rows(e.RowIndex).Cells(2).Value = False Then
                dgvphong.Rows(e.RowIndex).Cells(3).Value = dich("Hủy Chọn")
                dgvphong.Rows(e.RowIndex).Cells(2).Value = True
                Dim tamp As Integer = 0
                ' themloaiphong gets -1 when ticking and 1 when unticking. If tamp comes back
                ' other than -1, it is used as a row index into dgvloaiphong to copy that type's
                ' visible price cell.
                themloaiphong(-1, dgvphong.Rows(e.RowIndex).Cells(0).Value, tamp)
                If tamp <> -1 Then
                    If dgvphong.Columns(5).Visible = True Then
                        dgvphong.Rows(e.RowIndex).Cells(5).Value = dgvloaiphong.Rows(tamp).Cells(4).Value
                    End If
                    If dgvphong.Columns(6).Visible = True Then
                        dgvphong.Rows(e.RowIndex).Cells(6).Value = dgvloaiphong.Rows(tamp).Cells(5).Value
                    End If
                End If
            ElseIf dgvphong.Rows(e.RowIndex).Cells(9).Value = 0 Then
                dgvphong.Rows(e.RowIndex).Cells(3).Value = dich("Chọn")
                dgvphong.Rows(e.RowIndex).Cells(2).Value = False
                Dim tamp As Integer = 0
                themloaiphong(1, dgvphong.Rows(e.RowIndex).Cells(0).Value, tamp)
                If tamp <> -1 Then
                    If dgvphong.Columns(5).Visible = True Then
                        dgvphong.Rows(e.RowIndex).Cells(5).Value = dgvloaiphong.Rows(tamp).Cells(4).Value
                    End If
                    If dgvphong.Columns(6).Visible = True Then
                        dgvphong.Rows(e.RowIndex).Cells(6).Value = dgvloaiphong.Rows(tamp).Cells(5).Value
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub dgvdatphong_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvdatphong.SelectionChanged
        ' Selection changes do not reload anything until run is true, nor while no booking is listed.
        If run And dgvdatphong.CurrentRow IsNot Nothing Then
            loaddatphong()

        End If
    End Sub

    Private Sub txtmausac_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmausac.DoubleClick
        clmausac.SelectedColor = Color.Empty
        txtmausac.Text = ""
    End Sub

    Private Sub clmausac_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clmausac.SelectedColorChanged
        ' Builds an #RRGGBB string from two-digit uppercase hex channels, dropping alpha; R=255,
        ' G=128, B=0 gives #FF8000.
        txtmausac.Text = "#" & clmausac.SelectedColor.R.ToString("X2") & _
        clmausac.SelectedColor.G.ToString("X2") & _
        clmausac.SelectedColor.B.ToString("X2")
    End Sub

    Private Sub frmxepphong_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' Online help opens in the browser; offline, local PDFs in the startup folder are tried.
        If IsConnectedToInternet() Then
            If quanlychinh = 1 Then
                Process.Start("https://help.example/hdhotel/index.htm#t=X%E1%BA%BFp_ph%C3%B2ng.htm")
            ElseIf quanlychinh = 2 Then
                Process.Start("https://help.example/hdhotel/index.htm#t=X%E1%BA%BFp_ph%C3%B2ng.htm")
            Else
                Process.Start("https://help.example/hdhotel/index.htm#t=X%E1%BA%BFp_ph%C3%B2ng.htm")
            End If
        Else
            ' A quanlychinh of 2 tries help2.pdf first, then falls back to help.pdf, then shows a
            ' not-found message.
            If IO.File.Exists(Application.StartupPath & "/help" & quanlychinh & ".pdf") = True Then
                Process.Start(Application.StartupPath & "/help" & quanlychinh & ".pdf")
            ElseIf IO.File.Exists(Application.StartupPath & "/help" & ".pdf") = True Then
                Process.Start(Application.StartupPath & "/help" & ".pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
