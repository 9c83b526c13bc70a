' Manages the room list: it loads the room-type, area and warehouse lists into combo boxes, fills
' the grid from phong.filltb and keeps the editor fields in step with the selected grid row. Add,
' edit, delete and the bulk "set" buttons write through the phong class and log each change with
' nhatky.Insert. After an add or edit the grid is rebuilt, so dgv_find_str must then find the row
' again. Option Compare Text makes string comparisons here case-insensitive, including the code
' match in dgv_find_str.
Option Compare Text
Public Class frmPhong
    Private Sub frmPhong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When license.quanlychinh is 4, the labels, watermarks and grid headers get the "bàn"
        ' wording passed through dich instead of the room wording set in the designer.
        If license.quanlychinh = 4 Then
            LabelX2.Text = dich("Mã bàn")
            LabelX1.Text = dich("Tên bàn")
            txttenphong.WatermarkText = dich("Tên bàn")
            LabelX3.Text = dich("Loại bàn")
            cbbmaloaiphong.WatermarkText = dich("Loại bàn")
            dgvphong.Columns(1).HeaderText = dich("Mã bàn")
            dgvphong.Columns(2).HeaderText = dich("Tên bàn")
            dgvphong.Columns(3).HeaderText = dich("Loại bàn")
        End If
        ' Room types must exist before rooms can be edited, so Load stops here and the grid is
        ' never filled when there are none.
        Dim dt = loaiphong.filltb()
        If dt.Rows.Count = 0 Then
            thongbao("Yêu cầu thêm loại phòng trước")
            ' Mono disposes a form closed inside Load while Show is still at work, so the close
            ' waits until the form is shown.
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        Else
            cbbmaloaiphong.DataSource = dt
            cbbmaloaiphong.DisplayMember = loaiphong._tenloaiphong
            cbbmaloaiphong.ValueMember = loaiphong._maloaiphong
            cbloaphongdgv.DataSource = dt
            cbloaphongdgv.DisplayMember = loaiphong._tenloaiphong
            cbloaphongdgv.ValueMember = loaiphong._maloaiphong
        End If
        ' Areas are required in the same way, with the same deferred close.
        Dim dt2 = khuvuc.filltb()
        If dt2.Rows.Count = 0 Then
            thongbao("Yêu cầu thêm khu vực trước")
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        Else
            cbkhuvuc.DataSource = dt2
            cbkhuvuc.DisplayMember = khuvuc._tenkhuvuc
            cbkhuvuc.ValueMember = khuvuc._makhuvuc
            cbkhuvucdgv.DataSource = dt2
            cbkhuvucdgv.DisplayMember = khuvuc._tenkhuvuc
            cbkhuvucdgv.ValueMember = khuvuc._makhuvuc
        End If
        ' Each combo gets its own filltb result, filtered to loaikho = 0.
        cbbloaikho.DataSource = danhsachkho.filltb(" where loaikho = 0")
        cbbloaikho.ValueMember = danhsachkho._makho
        cbbloaikho.DisplayMember = danhsachkho._tenkho
        cbMinibardgv.DataSource = danhsachkho.filltb(" where loaikho = 0")
        cbMinibardgv.ValueMember = danhsachkho._makho
        cbMinibardgv.DisplayMember = danhsachkho._tenkho
        ' The grid is filled only after every combo is bound, so SelectionChanged can set
        ' SelectedValue on lists that are already loaded.
        loaddgv()
        dich(Me)
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch. Column 0 gets an empty value, and columns 1 to 5 hold code,
    ''' name, type, area and warehouse, which are the indexes the other handlers read. Clearing
    ''' drops the current row.
    ''' </summary>
    Private Sub loaddgv()
        Dim dt As DataTable = phong.filltb()
        dgvphong.Rows.Clear()
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                dgvphong.Rows.Add("", dt.Rows(i).Item(phong._maphong), dt.Rows(i).Item(phong._tenphong), dt.Rows(i).Item(phong._maloaiphong), dt.Rows(i).Item(phong._makhuvuc), dt.Rows(i).Item(phong._makho))
            Next
        End If
    End Sub

    Private Sub dgvphong_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvphong.CellContentClick
        ' Acts only on column 0 and skips the header row, where RowIndex is -1.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            If MsgBox(dich("Bạn muốn xóa phòng này phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Xóa phòng")) = MsgBoxResult.Yes Then
                Call phong.Delete(dgvphong.CurrentRow.Cells(1).Value)
                Call nhatky.Insert(asset.taikhoan.taikhoan, "Xóa phòng mã " & dgvphong.CurrentRow.Cells(1).Value, frmMAIN.ngaygio, 0, "", -1)
                ' Only the grid row is removed, with no reload, so the other rows keep their order
                ' and selection.
                dgvphong.Rows.RemoveAt(e.RowIndex)
            End If
        End If
    End Sub

    Private Sub btnthem_Click(sender As Object, e As EventArgs) Handles btnedt.Click
        ' Duplicate codes are refused before anything is written.
        If phong.kiemtra(txtmaphong.Value) = True Then
            Call thongbao("Phòng đã tồn tại")
            Exit Sub
        End If
        Dim pp As New phong(txtmaphong.Value, CInt(cbbmaloaiphong.SelectedValue), 0, 0, 0, "", CInt(cbkhuvuc.SelectedValue), CInt(cbbloaikho.SelectedValue), txttenphong.Text, frmMAIN.ngaygio.ToString, "", "")
        pp.Insert()
        Call nhatky.Insert(asset.taikhoan.taikhoan, "Thêm phòng mã " & CStr(txtmaphong.Value), frmMAIN.ngaygio, 0, "", -1)
        ' The rebuild loses the current row, so the new room is found and selected again, and then
        ' its values are copied back into the editors.
        loaddgv()
        Call dgv_find_str(pp.maphong)
        Call dgvphong_SelectionChanged(sender, e)
    End Sub
    Private Sub btnsua_Click(sender As Object, e As EventArgs) Handles btnsua.Click
        ' Editing needs an existing ma_phong, so an unknown code stops here and nothing is
        ' updated.
        If db.filltb("select * from phong where ma_phong = " & CStr(txtmaphong.Value)).Rows.Count = 0 Then
            Call thongbao("Phòng không tồn tại")
            Exit Sub
        End If
        Dim pp As New phong(CInt(txtmaphong.Text))
        pp.tenphong = txttenphong.Text
        pp.maloaiphong = CInt(cbbmaloaiphong.SelectedValue)
        pp.makho = CInt(cbbloaikho.SelectedValue)
        pp.makhuvuc = CInt(cbkhuvuc.SelectedValue)
        pp.Update()
        Call nhatky.Insert(asset.taikhoan.taikhoan, "Sửa phòng mã " & CStr(txtmaphong.Value), frmMAIN.ngaygio, 0, "", -1)
        loaddgv()
        Call dgv_find_str(pp.maphong)
        Call dgvphong_SelectionChanged(sender, e)
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvphong_SelectionChanged(sender As Object, e As EventArgs) Handles dgvphong.SelectionChanged
        ' Copies the current row into the editors. Any exception, such as no current row while the
        ' grid is cleared, is swallowed. The fields after the failing one then keep their old
        ' values.
        Try
            txtmaphong.Value = CInt(dgvphong.CurrentRow.Cells(1).Value)
            txttenphong.Text = dgvphong.CurrentRow.Cells(2).Value
            cbbmaloaiphong.SelectedValue = dgvphong.CurrentRow.Cells(3).Value
            cbkhuvuc.SelectedValue = dgvphong.CurrentRow.Cells(4).Value
            cbbloaikho.SelectedValue = dgvphong.CurrentRow.Cells(5).Value
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Scans column 1 for the code. For example, with codes 101, 102 and 103, "102" makes row 1
    ''' current. Setting CurrentCell raises SelectionChanged, and if nothing matches the selection
    ''' is left unchanged.
    ''' </summary>
    Private Sub dgv_find_str(maphong As String)
        For i = 0 To dgvphong.Rows.Count - 1
            If dgvphong.Rows.Item(i).Cells(1).Value = maphong Then
                dgvphong.CurrentCell = dgvphong.Rows.Item(i).Cells(0)
                dgvphong.CurrentRow.Cells(1).Selected = True
                Exit Sub
            End If
        Next
    End Sub

    Private Sub LabelX14_Click(sender As Object, e As EventArgs) Handles LabelX14.Click
        Dim frm As New frmTaoPhongNhanh
        frm.ShowDialog()
        frm.Dispose()
        ' Re-running Load rebinds every list and rebuilds the grid, so rooms made in the
        ' quick-create dialog appear.
        frmPhong_Load(sender, e)
    End Sub
    Private Sub btnxoaall_Click(sender As Object, e As EventArgs) Handles btnxoaall.Click
        If MsgBox(dich("Bạn muốn xóa tất cả phòng được chọn phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Xóa phòng")) = MsgBoxResult.Yes Then
            ' Rows are not removed inside the loop, so the SelectedRows indexes stay valid while
            ' each room is deleted and logged.
            For i = 0 To dgvphong.SelectedRows.Count - 1
                Call phong.Delete(dgvphong.Rows(dgvphong.SelectedRows(i).Index).Cells(1).Value)
                Call nhatky.Insert(asset.taikhoan.taikhoan, "Xóa phòng mã " & dgvphong.Rows(dgvphong.SelectedRows(i).Index).Cells(1).Value, frmMAIN.ngaygio, 0, "", -1)
            Next
            ' The grid is rebuilt once, after all deletes.
            frmPhong_Load(sender, e)
        End If

    End Sub

    Private Sub btnsetloaiphong_Click(sender As Object, e As EventArgs) Handles btnsetloaiphong.Click
        If MsgBox(dich("Bạn muốn cài tất cả phòng được chọn vào loại phòng này phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Cài loại phòng")) = MsgBoxResult.Yes Then
            For i = 0 To dgvphong.SelectedRows.Count - 1
                ' Writes the type to the database and to column 3 in place, with no reload, so the
                ' selection survives for further bulk changes.
                Call phong.Update_loaiphong(dgvphong.Rows(dgvphong.SelectedRows(i).Index).Cells(1).Value, cbbmaloaiphong.SelectedValue)
                dgvphong.Rows(dgvphong.SelectedRows(i).Index).Cells(3).Value = cbbmaloaiphong.SelectedValue
            Next
        End If
    End Sub

    Private Sub btnsetkhuvuc_Click(sender As Object, e As EventArgs) Handles btnsetkhuvuc.Click
        If MsgBox(dich("Bạn muốn cài tất cả phòng được chọn vào khu vực này phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Cài khu vực")) = MsgBoxResult.Yes Then
            For i = 0 To dgvphong.SelectedRows.Count - 1
                ' Same pattern as the type update, for the area in column 4.
                Call phong.Update_khuvuc(dgvphong.Rows(dgvphong.SelectedRows(i).Index).Cells(1).Value, cbkhuvuc.SelectedValue)
                dgvphong.Rows(dgvphong.SelectedRows(i).Index).Cells(4).Value = cbkhuvuc.SelectedValue
            Next
        End If
    End Sub

    Private Sub btnsetkho_Click(sender As Object, e As EventArgs) Handles btnsetkho.Click
        If MsgBox(dich("Bạn muốn cài tất cả phòng được bán từ kho này phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Cài kho bán hàng")) = MsgBoxResult.Yes Then
            For i = 0 To dgvphong.SelectedRows.Count - 1
                ' Same pattern again, for the warehouse in column 5.
                Call phong.Update_makho(dgvphong.Rows(dgvphong.SelectedRows(i).Index).Cells(1).Value, cbbloaikho.SelectedValue)
                dgvphong.Rows(dgvphong.SelectedRows(i).Index).Cells(5).Value = cbbloaikho.SelectedValue
            Next
        End If
    End Sub
End Class
