' Lists items recorded against rentals, each with a status code 0, 1 or 2, and lets the user add,
' edit, re-status or delete them through docuakhach. btnxem_Click rebuilds the grid from the room
' and status filters; it runs on load, after every save or edit, and whenever either filter
' drop-down closes. After a save or edit the grid is reloaded, the row with the item's id is made
' current, and dgv_SelectionChanged copies that row back into the edit fields. Option Compare Text
' makes string comparisons in the file ignore case.
Option Compare Text

Public Class frmdokhachquen
    ''' <summary>
    ''' The three status lists use copies of one table whose codes 0, 1 and 2 equal their row positions; the
    ''' add button and the room filter read SelectedIndex as the code, so keep the rows in this
    ''' order.
    ''' </summary>
    Private Sub frmdokhachquen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        dt.Columns.Add("matinhtrang")
        dt.Columns.Add("tentinhtrang")
        dt.Rows.Add(0, dich("Khách chưa liên hệ"))
        dt.Rows.Add(1, dich("Đã liên hệ với khách"))
        dt.Rows.Add(2, dich("Đã trả"))
        cbbtinhtrang.DataSource = dt.Copy()
        cbbtinhtrang.ValueMember = "matinhtrang"
        cbbtinhtrang.DisplayMember = "tentinhtrang"
        cbtinhtrang.DataSource = dt
        cbtinhtrang.ValueMember = "matinhtrang"
        cbtinhtrang.DisplayMember = "tentinhtrang"
        cbtimtinhtrang.DataSource = dt.Copy()
        cbtimtinhtrang.ValueMember = "matinhtrang"
        cbtimtinhtrang.DisplayMember = "tentinhtrang"
        ' A row with code 0 is inserted at position 0 as the "all rooms" choice, and btnxem_Click
        ' reads a selected value of 0 as no room filter; the code writes it into the table's first
        ' two columns, so those must be the room code and name.
        Dim dtphong As DataTable = phong.filltb
        Dim dr As DataRow = dtphong.NewRow
        dr(0) = 0
        dr(1) = dich("Tất cả")
        dtphong.Rows.InsertAt(dr, 0)
        cbbtimphong.DataSource = dtphong
        cbbtimphong.ValueMember = phong._maphong
        cbbtimphong.DisplayMember = phong._tenphong
        cbbthongtinthue.DataSource = thuephong.fillcombobox_dodequen
        cbbthongtinthue.ValueMember = "hd_thue"
        cbbthongtinthue.DisplayMember = "thongtinthue"
        cbmathuephong.DataSource = thuephong.fillcombobox_dodequen
        cbmathuephong.ValueMember = "hd_thue"
        cbmathuephong.DisplayMember = "thongtinthue"
        Dim dtkhach As DataTable = khach.fillconbobox("")
        ' A code-0 guest row is appended at the end so that a missing guest can still be chosen.
        dtkhach.Rows.Add(0, dich("Chưa có thông tin khách"))
        cbmakhach.DataSource = dtkhach
        cbmakhach.ValueMember = "makhach"
        cbmakhach.DisplayMember = "hoten"

        btnxem_Click(sender, e)
        dich(Me)
    End Sub
    Private Sub btnluu_Click(sender As System.Object, e As System.EventArgs) Handles btnluu.Click
        ' A new record starts with id 0, and its status comes from SelectedIndex, which matches
        ' the code only while the status rows stay in load order; tam.id is read after Insert to
        ' reselect the row.
        Dim tam As New docuakhach(0, cbbthongtinthue.SelectedValue, txttendo.Text, cbbtinhtrang.SelectedIndex)
        tam.Insert()
        btnxem_Click(sender, e)
        dgv_find_str(tam.id)
        dgv_SelectionChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Scans the first grid column and stops at the first id that matches; if no row matches, the
    ''' current cell stays where it was.
    ''' </summary>
    Private Sub dgv_find_str(ByVal maloaiphong As Integer)
        For i As Integer = 0 To dgv.Rows.Count - 1
            If dgv.Rows(i).Cells(0).Value = maloaiphong Then
                dgv.CurrentCell = dgv.Rows(i).Cells(0)
                dgv.CurrentRow.Cells(0).Selected = True
                Exit For
            End If
        Next
    End Sub

    Private Sub btnxem_Click(sender As System.Object, e As System.EventArgs) Handles btnxem.Click
        Dim sql As String = ""

        ' With room 5 and status position 1 the filter becomes "where ma_phong = 5 and tinhtrang =
        ' 1"; with room 0 it is "where tinhtrang = 1", taken from SelectedValue, which equals the
        ' position for these rows.
        If cbbtimphong.SelectedValue <> 0 Then
            sql &= "where ma_phong = " & cbbtimphong.SelectedValue & " and tinhtrang = " & cbtimtinhtrang.SelectedIndex
        Else
            sql &= "where tinhtrang = " & cbtimtinhtrang.SelectedValue
        End If

        Dim dt As DataTable = docuakhach.filltb(sql)
        dgv.Rows.Clear()
        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                ' An empty fifth column is shown as 0; grid columns 5 and 6 get fixed labels and
                ' column 7 stays blank, and CellContentClick acts on clicks in those three
                ' columns.
                If dt.Rows(i).Item(4).ToString = "" Then
                    dgv.Rows.Add(dt.Rows(i).Item(0), dt.Rows(i).Item(1), dt.Rows(i).Item(2), dt.Rows(i).Item(3), 0, "Đã liên hệ", "Đã trả", "")
                Else
                    dgv.Rows.Add(dt.Rows(i).Item(0), dt.Rows(i).Item(1), dt.Rows(i).Item(2), dt.Rows(i).Item(3), dt.Rows(i).Item(4), "Đã liên hệ", "Đã trả", "")
                End If
            Next

        End If
    End Sub

    Private Sub btnsua_Click(sender As System.Object, e As System.EventArgs) Handles btnsua.Click
        ' Editing keeps the id from txtid and takes the status from SelectedValue rather than
        ' SelectedIndex.
        Dim tam As New docuakhach(txtid.Value, cbbthongtinthue.SelectedValue, txttendo.Text, cbbtinhtrang.SelectedValue)
        tam.Update()
        btnxem_Click(sender, e)
        dgv_find_str(tam.id)
        dgv_SelectionChanged(sender, e)
    End Sub


    Private Sub dgv_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles dgv.SelectionChanged
        ' Any error is ignored, such as having no current row after the grid is cleared; fields
        ' set before the failing line keep their new values.
        Try
            txtid.Value = dgv.CurrentRow.Cells(0).Value
            cbbthongtinthue.SelectedValue = dgv.CurrentRow.Cells(1).Value
            txttendo.Text = dgv.CurrentRow.Cells(2).Value
            cbbtinhtrang.SelectedValue = dgv.CurrentRow.Cells(3).Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbbtimphong_DropDownClosed(sender As System.Object, e As System.EventArgs) Handles cbbtimphong.DropDownClosed
        btnxem_Click(sender, e)
    End Sub

    Private Sub cbtimtinhtrang_DropDownClosed(sender As System.Object, e As System.EventArgs) Handles cbtimtinhtrang.DropDownClosed
        btnxem_Click(sender, e)
    End Sub

    Private Sub dgv_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        ' A click in column 5 sets status 1 and one in column 6 sets status 2, each only if the
        ' row is not already at that status and the user confirms; the database is updated and the
        ' row is dropped from the grid without a reload.
        If e.RowIndex >= 0 And e.ColumnIndex = 5 Then
            If dgv.CurrentRow.Cells(3).Value <> 1 Then
                If MsgBox(dich("Bạn muốn thay đổi tình trạng món đồ này ?"), MsgBoxStyle.YesNo, dich("Thay đổi trạng thái")) = MsgBoxResult.Yes Then
                    docuakhach.Update(dgv.CurrentRow.Cells(0).Value, 1)
                    dgv.CurrentRow.Cells(3).Value = 1
                    dgv.Rows.RemoveAt(e.RowIndex)
                End If
            End If

        End If
        If e.RowIndex >= 0 And e.ColumnIndex = 6 Then
            If dgv.CurrentRow.Cells(3).Value <> 2 Then
                If MsgBox(dich("Bạn muốn thay đổi tình trạng món đồ này ?"), MsgBoxStyle.YesNo, dich("Thay đổi trạng thái")) = MsgBoxResult.Yes Then
                    docuakhach.Update(dgv.CurrentRow.Cells(0).Value, 2)
                    dgv.CurrentRow.Cells(3).Value = 2
                    dgv.Rows.RemoveAt(e.RowIndex)
                End If
            End If

        End If
        ' Deletion ignores the row's status, asks only for confirmation, and removes the row
        ' locally as well.
        If e.RowIndex >= 0 And e.ColumnIndex = 7 Then
            If MsgBox(dich("Bạn muốn xóa thông tin về món đồ này ?"), MsgBoxStyle.YesNo, dich("Xóa dữ liệu")) = MsgBoxResult.Yes Then
                docuakhach.Delete(dgv.CurrentRow.Cells(0).Value)
                dgv.Rows.RemoveAt(e.RowIndex)
            End If

        End If
    End Sub
End Class
