' Runs a stock transfer between two warehouses chosen in two combo boxes, keeping three grids in
' step: source stock, pending transfer list and destination stock. All three share one column
' layout: 0 item code, 1 name, 2 current quantity, 3 unit, 4 quantity as loaded, 5 cost. Clicking
' column 6 of the source grid moves one unit, while editing column 2 of the transfer or
' destination grid recomputes the other grids from their column 4 baselines. Saving writes one
' batch header plus two detail records per nonzero line, can export a slip, then clears the list
' and reloads both stock grids.
Option Compare Text
Imports DevComponents.DotNetBar.Controls
Public Class frmchuyenhangnoibo
    ''' <summary>
    ''' Stays False while Load binds the combo boxes, so the SelectedValueChanged handlers skip the
    ''' database reload that binding would trigger; Load then sets it and calls both handlers once
    ''' itself.
    ''' </summary>
    Dim endload = False


    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub


    Private Sub frmchuyenkhonoibo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbloaikho1.DataSource = danhsachkho.filltb
        cbloaikho1.DisplayMember = danhsachkho._tenkho
        cbloaikho1.ValueMember = danhsachkho._makho
        cbloaikho2.DataSource = danhsachkho.filltb
        cbloaikho2.DisplayMember = danhsachkho._tenkho
        cbloaikho2.ValueMember = danhsachkho._makho
        endload = True
        cbloaikho1_SelectedValueChanged(sender, e)
        cbloaikho2_SelectedValueChanged(sender, e)
        Cac_ham_dung_chung.dich(Me)
    End Sub

    Private Sub cbloaikho1_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbloaikho1.SelectedValueChanged
        If endload Then

            ' Rebuilds the source grid from the selected warehouse's stock, writing the quantity
            ' into both column 2 and column 4 so column 4 keeps the loaded figure as a baseline.
            Dim tontrenkho1 As DataTable = chitietlohang.filltbtonkho(cbloaikho1.SelectedValue)
            dgvkhoxuat.Rows.Clear()
            If tontrenkho1.Rows.Count > 0 Then
                For i = 0 To tontrenkho1.Rows.Count - 1
                    dgvkhoxuat.Rows.Add(tontrenkho1.Rows(i).Item(0), tontrenkho1.Rows(i).Item(1), tontrenkho1.Rows(i).Item(2), tontrenkho1.Rows(i).Item(3), tontrenkho1.Rows(i).Item(2), tontrenkho1.Rows(i).Item(4))
                Next
            End If
            ' Pending transfers are reapplied with negated quantities, so an item with 10 in stock
            ' and 4 pending shows 6; a pending item the source lacks gets a new row showing the
            ' negative amount.
            If dgvsohang.RowCount > 0 Then
                For i = 0 To dgvsohang.RowCount - 1
                    hangton(dgvkhoxuat, dgvsohang.Rows(i).Cells(0).Value, -dgvsohang.Rows(i).Cells(2).Value, dgvsohang.Rows(i).Cells(1).Value, dgvsohang.Rows(i).Cells(3).Value, dgvsohang.Rows(i).Cells(5).Value)
                Next
            End If

        End If

    End Sub
    Private Sub cbloaikho2_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbloaikho2.SelectedValueChanged
        If endload Then

            ' Mirrors the source handler for the destination grid but adds pending quantities, so
            ' 3 in stock and 4 pending shows 7; an item not stocked there gets a new row with 0 in
            ' column 4.
            Dim tontrenkho2 As DataTable = chitietlohang.filltbtonkho(cbloaikho2.SelectedValue)
            dgvkhonhap.Rows.Clear()
            If tontrenkho2.Rows.Count > 0 Then
                For i = 0 To tontrenkho2.Rows.Count - 1
                    dgvkhonhap.Rows.Add(tontrenkho2.Rows(i).Item(0), tontrenkho2.Rows(i).Item(1), tontrenkho2.Rows(i).Item(2), tontrenkho2.Rows(i).Item(3), tontrenkho2.Rows(i).Item(2), tontrenkho2.Rows(i).Item(4))
                Next
            End If
            If dgvsohang.RowCount > 0 Then
                For i = 0 To dgvsohang.RowCount - 1
                    hangton(dgvkhonhap, dgvsohang.Rows(i).Cells(0).Value, dgvsohang.Rows(i).Cells(2).Value, dgvsohang.Rows(i).Cells(1).Value, dgvsohang.Rows(i).Cells(3).Value, dgvsohang.Rows(i).Cells(5).Value)

                Next
            End If

        End If
    End Sub

    Private Sub dgvkhoxuat_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhoxuat.CellContentClick
        ' Each click moves one unit: source column 2 drops by 1 while the transfer and destination
        ' rows rise by 1, each created with quantity 1 if missing. Example: source 10, destination
        ' 3, nothing pending becomes 9, 1 pending, 4.
        If e.ColumnIndex = 6 And e.RowIndex >= 0 Then
            changeluonghang(dgvkhoxuat, dgvkhoxuat.CurrentRow.Cells(0).Value, -1, dgvkhoxuat.CurrentRow.Cells(1).Value, dgvkhoxuat.CurrentRow.Cells(3).Value, dgvkhoxuat.CurrentRow.Cells(5).Value)
            changeluonghang(dgvsohang, dgvkhoxuat.CurrentRow.Cells(0).Value, 1, dgvkhoxuat.CurrentRow.Cells(1).Value, dgvkhoxuat.CurrentRow.Cells(3).Value, dgvkhoxuat.CurrentRow.Cells(5).Value)
            changeluonghang(dgvkhonhap, dgvkhoxuat.CurrentRow.Cells(0).Value, 1, dgvkhoxuat.CurrentRow.Cells(1).Value, dgvkhoxuat.CurrentRow.Cells(3).Value, dgvkhoxuat.CurrentRow.Cells(5).Value)
        End If



    End Sub
    ''' <summary>
    ''' Relative update: adds soluong to column 2 of the first row whose code matches, or appends a
    ''' row holding soluong with 0 in column 4 when none matches; the touched row's name cell is
    ''' then selected.
    ''' </summary>
    Private Sub changeluonghang(ByVal dgv As DataGridViewX, ByVal madichvu As Integer, ByVal soluong As Double, ByVal tendichvu As String, ByVal donvi As String, ByVal giavon As Integer)
        Dim i As Integer, row As Integer = -1
        If dgv.Rows.Count > 0 Then
            For i = 0 To dgv.Rows.Count - 1
                If dgv.Rows(i).Cells(0).Value = madichvu Then
                    With dgv.Rows(i).Cells(2)
                        .Value += soluong
                    End With
                    row = i
                    Exit For
                End If
            Next
        End If
        If row = -1 Then
            dgv.Rows.Add(madichvu, tendichvu, soluong, donvi, 0, giavon)
            row = dgv.Rows.Count - 1
        End If
        dgv.Rows(row).Cells(1).Selected = True
    End Sub
    ''' <summary>
    ''' Absolute update: column 2 becomes the column 4 baseline plus soluong, so repeating a call
    ''' with the same value gives the same result. A new row gets soluong itself and a baseline of
    ''' 0.
    ''' </summary>
    Private Sub hangton(ByVal dgv As DataGridViewX, ByVal madichvu As Integer, ByVal soluong As Double, ByVal tendichvu As String, ByVal donvi As String, ByVal giavon As Integer)
        Dim i As Integer, row As Integer = -1
        If dgv.Rows.Count > 0 Then
            For i = 0 To dgv.Rows.Count - 1
                If dgv.Rows(i).Cells(0).Value = madichvu Then
                    dgv.Rows(i).Cells(2).Value = dgv.Rows(i).Cells(4).Value + soluong
                    row = i
                    Exit For
                End If
            Next
        End If
        If row = -1 Then
            dgv.Rows.Add(madichvu, tendichvu, soluong, donvi, 0, giavon)
            row = dgv.Rows.Count - 1
        End If
        dgv.Rows(row).Cells(1).Selected = True
    End Sub

    Private Sub dgvsohang_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvsohang.CellEndEdit
        If e.RowIndex >= 0 And e.ColumnIndex = 2 Then
            ' An edited transfer quantity q sets source to its baseline minus q and destination to
            ' its baseline plus q; typing 4 on a 10/3 pair gives 6 and 7.
            hangton(dgvkhoxuat, dgvsohang.CurrentRow.Cells(0).Value, -dgvsohang.CurrentRow.Cells(2).Value, dgvsohang.CurrentRow.Cells(1).Value, dgvsohang.CurrentRow.Cells(3).Value, dgvsohang.CurrentRow.Cells(5).Value)
            hangton(dgvkhonhap, dgvsohang.CurrentRow.Cells(0).Value, dgvsohang.CurrentRow.Cells(2).Value, dgvsohang.CurrentRow.Cells(1).Value, dgvsohang.CurrentRow.Cells(3).Value, dgvsohang.CurrentRow.Cells(5).Value)
        End If
    End Sub
    Private Sub dgvkhonhap_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhonhap.CellEndEdit
        If e.RowIndex >= 0 And e.ColumnIndex = 2 Then
            ' Editing the destination quantity d makes the transfer d minus the destination
            ' baseline, as transfer rows carry 0 in column 4, and sets the source to its baseline
            ' minus that amount. Typing 7 where 3 was loaded gives a transfer of 4, and a source
            ' of 10 becomes 6.
            hangton(dgvsohang, dgvkhonhap.CurrentRow.Cells(0).Value, -dgvkhonhap.CurrentRow.Cells(4).Value + dgvkhonhap.CurrentRow.Cells(2).Value, dgvkhonhap.CurrentRow.Cells(1).Value, dgvkhonhap.CurrentRow.Cells(3).Value, dgvkhonhap.CurrentRow.Cells(5).Value)
            hangton(dgvkhoxuat, dgvkhonhap.CurrentRow.Cells(0).Value, dgvkhonhap.CurrentRow.Cells(4).Value - dgvkhonhap.CurrentRow.Cells(2).Value, dgvkhonhap.CurrentRow.Cells(1).Value, dgvkhonhap.CurrentRow.Cells(3).Value, dgvkhonhap.CurrentRow.Cells(5).Value)
        End If
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' Source and destination must differ, so choosing the same warehouse twice is rejected
        ' before anything is written.
        If cbloaikho1.SelectedValue = cbloaikho2.SelectedValue Then
            Cac_ham_dung_chung.MsgBox(Cac_ham_dung_chung.dich("Vui lòng chọn 2 kho khác nhau"))
        Else
            If Cac_ham_dung_chung.MsgBox(Cac_ham_dung_chung.dich("Bạn chắc chắn muốn chuyển hàng không ?"), MsgBoxStyle.YesNo, Cac_ham_dung_chung.dich("Chuyển hàng")) = vbNo Then Exit Sub
            If dgvsohang.RowCount > 0 Then
                Dim lh As New lohang(0, "", 0, 0, "Chuyển kho", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 4, 0)
                ' The batch header is inserted once, and only if at least one line has a nonzero
                ' quantity, so an all-zero list writes no header.
                For i = 0 To dgvsohang.RowCount - 1
                    If dgvsohang.Rows(i).Cells(2).Value <> 0 Then
                        lh.Insert()
                        Exit For
                    End If
                Next
                For i = 0 To dgvsohang.RowCount - 1
                    If dgvsohang.Rows(i).Cells(2).Value <> 0 Then
                        ' Each nonzero line becomes a pair: the first record carries both
                        ' warehouse codes and sign -1 against the source, the second carries 0 for
                        ' both codes and sign 1 against the destination.
                        Dim ctlh As New chitietlohang(dgvsohang.Rows(i).Cells(0).Value, dgvsohang.Rows(i).Cells(2).Value, 0, lh.malohang, 0, cbloaikho1.SelectedValue, cbloaikho2.SelectedValue, dgvsohang.Rows(i).Cells(1).Value, dgvsohang.Rows(i).Cells(3).Value, cbloaikho1.SelectedValue, -1, dgvsohang.Rows(i).Cells(5).Value)
                        ctlh.Insert()
                        Dim ctlh1 As New chitietlohang(dgvsohang.Rows(i).Cells(0).Value, dgvsohang.Rows(i).Cells(2).Value, 0, lh.malohang, 0, 0, 0, dgvsohang.Rows(i).Cells(1).Value, dgvsohang.Rows(i).Cells(3).Value, cbloaikho2.SelectedValue, 1, dgvsohang.Rows(i).Cells(5).Value)
                        ctlh1.Insert()
                    End If
                Next
                cbloaikho1_SelectedValueChanged(sender, e)
                cbloaikho2_SelectedValueChanged(sender, e)
                If (lh.malohang <> 0) And ckbxuatchuyenhko.Checked Then
                    ' Keeping only records with both warehouse codes nonzero selects the first
                    ' record of each pair, so each item appears once, with source and destination
                    ' names joined from danhsachkho.
                    Dim dt As DataTable = db.filltb("Select danhsachkho.tenkho as [Kho xuất], ma_dich_vu as [Mã hàng], ten_dich_vu as [Tên hàng hóa], so_luong as [Số Lượng], don_vi as [Đơn vị], A.tenkho as [Kho Nhập] from ( chi_tiet_lo_hang  inner join danhsachkho on chi_tiet_lo_hang.makhodi = danhsachkho.makho )  inner join danhsachkho as A on chi_tiet_lo_hang.makhoden = A.makho  where ma_lo_hang = " & lh.malohang & " and makhodi <> 0 and makhoden <> 0")
                    exportxls.export("phieuchuyenkho.xls", dt, {"Phiếu chuyển kho", "Ngày " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4}, True, True, "")
                End If

            End If
            ' Clears the transfer list and reloads both grids so the next transfer starts from the
            ' stock figures just saved.
            LabelX2_Click(sender, e)
        End If

    End Sub

    Private Sub LabelX2_Click(sender As Object, e As EventArgs) Handles LabelX2.Click
        dgvsohang.Rows.Clear()
        cbloaikho1_SelectedValueChanged(sender, e)
        cbloaikho2_SelectedValueChanged(sender, e)
    End Sub

    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        ' The current cell is cleared first because a DataGridView throws when told to hide the
        ' row holding its current cell.
        dgvkhoxuat.CurrentCell = Nothing
        If txttimkiem.Text <> "" Then

            If dgvkhoxuat.RowCount > 0 Then
                For i = 0 To dgvkhoxuat.RowCount - 1
                    ' The name in column 1 and the search text both go through the same
                    ' Cac_ham_dung_chung.chuyensangkhongdau conversion and upper-casing, so
                    ' matching ignores case; only the source grid is filtered.
                    If Cac_ham_dung_chung.chuyensangkhongdau(dgvkhoxuat.Rows().Item(i).Cells(1).Value.ToString).ToUpper.Contains(Cac_ham_dung_chung.chuyensangkhongdau(txttimkiem.Text).ToUpper) Then
                        dgvkhoxuat.Rows(i).Visible = True
                    Else
                        dgvkhoxuat.Rows(i).Visible = False
                    End If
                Next
            End If
        Else
            If dgvkhoxuat.RowCount > 0 Then
                For i = 0 To dgvkhoxuat.RowCount - 1
                    dgvkhoxuat.Rows(i).Visible = True
                Next
            End If
        End If
    End Sub
End Class
