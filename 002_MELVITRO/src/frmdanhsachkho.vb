' Maintains a list of storage locations shown in a grid, with edit fields for code, name, type and
' zone. Loading fills both type combos from a two-row table and rebuilds the grid from
' danhsachkho.filltb. Saving updates or inserts depending on danhsachkho.kiemtra, then reloads the
' grid, reselects the saved row and copies it back into the edit fields. Clicking column 0 deletes
' a row, but only when no quantity remains for it in chi_tiet_lo_hang.
Option Compare Text

Public Class frmdanhsachkho
    Private Sub frmdanhsachkho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The codes 0 and 1 are the values kept in grid cell 3 and written or read through the
        ' combo's SelectedValue.
        Dim tb As New DataTable
        tb.Columns.Add("maloaikho")
        tb.Columns.Add("tenloaikho")
        tb.Rows.Add(0, "Kho hàng")
        tb.Rows.Add(1, "Kho mẫu")
        cbloaikho.DataSource = tb
        cbloaikho.ValueMember = "maloaikho"
        cbloaikho.DisplayMember = "tenloaikho"

        ' Both combos use the same table in the form's BindingContext, so they share one position
        ' and choosing an item in one also selects it in the other.
        cbtheloaikho.DataSource = tb
        cbtheloaikho.ValueMember = "maloaikho"
        cbtheloaikho.DisplayMember = "tenloaikho"


        loaddgv()
        dich(Me)
    End Sub

    Private Sub loaddgv()
        ' The grid is cleared and rebuilt on every call. Column 0 stays blank because it acts as
        ' the delete column, and cells 1 to 4 hold code, name, type and zone as SelectionChanged
        ' reads them.
        Dim tbwhere = danhsachkho.filltb
        dgvloaiphong.Rows.Clear()
        If tbwhere.Rows.Count > 0 Then
            For i = 0 To tbwhere.Rows.Count - 1
                dgvloaiphong.Rows.Add("", tbwhere.Rows(i)(0), tbwhere.Rows(i)(1), tbwhere.Rows(i)(2), tbwhere.Rows(i)(3))
            Next
        End If
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' A true result from kiemtra leads to an update; otherwise a new record is inserted. Both
        ' paths write a log entry.
        If danhsachkho.kiemtra(txtmakho.Value) Then
            Dim ds As New danhsachkho(txtmakho.Value, cbtheloaikho.SelectedValue, txttenkho.Text, txtphankhu.Value)
            ds.Update()
            nhatky.Insert(asset.taikhoan.taikhoan, "Sửa tên kho mã " & txtmakho.Value, frmMAIN.ngaygio, 0, "", -1)
        Else
            Dim ds As New danhsachkho(txtmakho.Value, cbtheloaikho.SelectedValue, txttenkho.Text, txtphankhu.Value)
            ds.Insert()
            nhatky.Insert(asset.taikhoan.taikhoan, "Thêm kho mã " & txtmakho.Value, frmMAIN.ngaygio, 0, "", -1)
        End If

        ' The code is captured before the reload so the saved row can be found again.
        ' SelectionChanged is then called directly to refresh the edit fields from that row.
        Dim ma As Integer = txtmakho.Value
        loaddgv()
        dgv_find_str(ma)
        dgvloaiphong_SelectionChanged(sender, e)
    End Sub

    Private Sub dgv_find_str(ByVal makho As Integer)
        ' This scans rows in order and makes the first row whose code matches the current one.
        ' With no match, the selection stays where the reload left it.
        For i = 0 To dgvloaiphong.Rows.Count - 1
            If dgvloaiphong.Rows(i).Cells(1).Value = makho Then
                dgvloaiphong.CurrentCell = dgvloaiphong.Rows(i).Cells(0)
                dgvloaiphong.CurrentRow.Cells(1).Selected = True
                Exit Sub
            End If
        Next
    End Sub

    Private Sub dgvloaiphong_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvloaiphong.CellContentClick
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            Dim makho As Integer = dgvloaiphong.CurrentRow.Cells(1).Value
            ' Deletion is refused when any service still has a nonzero total of so_luong * heso
            ' here. For example, rows with 10*1 and 4*-1 total 6 and block deletion, while 5*1 and
            ' 5*-1 total 0 and allow it.
            If db.filltb("select ma_dich_vu , sum(so_luong * heso) from chi_tiet_lo_hang where makho = " & makho & " group by ma_dich_vu having sum(so_luong * heso) <> 0").Rows.Count > 0 Then
                MsgBox("Không thể xóa kho này")
            Else
                ' When the code also exists in khomau, that row is removed first, then the list
                ' entry.
                If db.filltb("select makho from khomau where makho = " & makho).Rows.Count > 0 Then
                    If MsgBox(dich("Bạn chắc chắn muốn xóa kho mẫu này phải không ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Xóa kho")) = vbYes Then
                        khomau.Delete(makho)
                        danhsachkho.Delete(makho)
                        dgvloaiphong.Rows.RemoveAt(e.RowIndex)
                    End If
                Else
                    If MsgBox(dich("Bạn muốn xóa kho này phải không ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Xóa kho")) = vbYes Then
                        danhsachkho.Delete(makho)
                        dgvloaiphong.Rows.RemoveAt(e.RowIndex)
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub dgvloaiphong_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvloaiphong.SelectionChanged
        Try
            ' Any exception, such as a missing CurrentRow while the grid is being cleared, is
            ' ignored, and the fields keep their previous values.
            txttenkho.Text = dgvloaiphong.CurrentRow.Cells(2).Value.ToString
            txtmakho.Value = dgvloaiphong.CurrentRow.Cells(1).Value
            cbtheloaikho.SelectedValue = dgvloaiphong.CurrentRow.Cells(3).Value
            txtphankhu.Value = dgvloaiphong.CurrentRow.Cells(4).Value
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' Unlike btnluu, this only updates an existing code. It never inserts or logs, and it
        ' shows a message when the code is not found.
        If danhsachkho.kiemtra(txtmakho.Value) Then
            Dim ds As New danhsachkho(txtmakho.Value, cbtheloaikho.SelectedValue, txttenkho.Text, txtphankhu.Value)
            ds.Update()
            loaddgv()
        Else
            thongbao("Mã kho chưa tồn tại")
        End If
    End Sub
End Class
