' Lists room types in a grid and lets the user add, edit or delete them. On load, both category
' combo boxes are bound to the same category table and the grid is filled. Column 0 of the grid
' acts as the delete trigger, and columns 1 to 3 hold the code, name and category. Selecting a row
' copies its values into the edit fields. Saving either updates an existing code or inserts a new
' one, then reloads the grid and reselects that code. Each change is logged through nhatky.Insert
' with the current account and frmMAIN.ngaygio.
Option Compare Text
Imports DevComponents.DotNetBar

Public Class frmLoaiPhong
    Private Sub frmLoai_Phong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When license.quanlychinh equals 4, the title, grid headers and labels get alternative
        ' texts passed through dich, before dich(Me) runs over the whole form at the end of Load.
        If license.quanlychinh = 4 Then
            Me.Text = dich("Loại bàn")
            dgvloaiphong.Columns(1).HeaderText = dich("Mã loại bàn")
            dgvloaiphong.Columns(2).HeaderText = dich("Tên loại bàn")
            Me.LabelX1.Text = dich("Mã loại bàn")
            Me.LabelX2.Text = dich("Tên loại bàn")
            Me.LabelX3.Text = dich("Chọn hình thức kinh doanh")
        End If
        ' Both combo boxes display tentheloai and store matheloai, so SelectedValue elsewhere is
        ' the numeric category code whose last digit drives the save rules.
        cbtheloai.DataSource = theloaiphong.filltb
        cbtheloai.DisplayMember = "tentheloai"
        cbtheloai.ValueMember = "matheloai"
        cbtheloaiphong.DataSource = theloaiphong.filltb
        cbtheloaiphong.DisplayMember = "tentheloai"
        cbtheloaiphong.ValueMember = "matheloai"
        loaddgv()
        dich(Me)
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from loaiphong.filltb with column 0 left empty; SelectionChanged and the
    ''' delete handler read columns 1 to 3 back by index.
    ''' </summary>
    Private Sub loaddgv()
        Dim dt As DataTable
        dt = loaiphong.filltb()
        dgvloaiphong.Rows.Clear()
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                dgvloaiphong.Rows.Add("", dt.Rows(i).Item(loaiphong._maloaiphong), dt.Rows(i).Item(loaiphong._tenloaiphong), dt.Rows(i).Item(loaiphong._theloai))
            Next
        End If

    End Sub
    ''' <summary>
    ''' Scans column 1 for the given code and makes the first matching row current; if no row
    ''' matches, the current row stays as it was.
    ''' </summary>
    Private Sub dgv_find_str(maloaiphong As Integer)
        Dim i As Integer
        For i = 0 To dgvloaiphong.Rows.Count - 1
            If dgvloaiphong.Rows(i).Cells(1).Value = maloaiphong Then
                dgvloaiphong.CurrentCell = dgvloaiphong.Rows(i).Cells(0)
                dgvloaiphong.CurrentRow.Cells(1).Selected = True
                Exit For
            End If
        Next
    End Sub
    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' A code that kiemtra reports as existing is updated in place; any other code is inserted.
        If loaiphong.kiemtra(txtmaloaiphong.Value) = True Then
            ' Only the last digits of the stored and chosen categories are compared. Stored 11 and
            ' chosen 12 end in 1 and 2, and neither is 0, so the update goes ahead. Stored 10 and
            ' chosen 21 end in 0 and 1, so the change is refused.
            Dim theloai As Integer = loaiphong.theloaiphong(txtmaloaiphong.Value) Mod 10
            If cbtheloaiphong.SelectedValue Mod 10 <> theloai And (cbtheloaiphong.SelectedValue Mod 10 = 0 Or theloai Mod 10 = 0) Then
                thongbao("Không thể chuyển thể loại phòng")
            Else
                loaiphong.Update(txtmaloaiphong.Value, cbtheloaiphong.SelectedValue, txttenloaiphong.Text)
                nhatky.Insert(asset.taikhoan.taikhoan, "Sửa tên loại phòng mã " & txtmaloaiphong.Value, frmMAIN.ngaygio, 0, "", -1)
                ' The code is saved first because the reload can change the current row, and
                ' SelectionChanged would then overwrite txtmaloaiphong.
                Dim tam As Integer = txtmaloaiphong.Value
                loaddgv()
                dgv_find_str(tam)
            End If
        Else
            ' A new type gets a starting settings string picked by the last digit of its category.
            ' Digit 0 takes the long '@'-separated string, 1, 2 and 5 take 100000;10000;0;0;0, and
            ' any other digit gets all zeros.
            If cbtheloaiphong.SelectedValue Mod 10 = 0 Then
                Dim tmp As New loaiphong(txtmaloaiphong.Value, cbtheloaiphong.SelectedValue, txttenloaiphong.Text, "0,17,23,1,21,10,150,1,12,250,0,0,23,0,0,0,17,2,20@2,3,4,5,6,7@100,120,140,160,180,200@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@1,2,3,4,0,0@20,40,60,80,0,0@")
                tmp.Insert()
                nhatky.Insert(asset.taikhoan.taikhoan, "Thêm loại phòng mã " & txtmaloaiphong.Value, frmMAIN.ngaygio, 0, "", -1)
                loaddgv()
                dgv_find_str(tmp.maloaiphong)
            ElseIf cbtheloaiphong.SelectedValue Mod 10 = 1 Or cbtheloaiphong.SelectedValue Mod 10 = 2 Or cbtheloaiphong.SelectedValue Mod 10 = 5 Then
                Dim tmp As New loaiphong(txtmaloaiphong.Value, cbtheloaiphong.SelectedValue, txttenloaiphong.Text, "100000;10000;0;0;0")
                tmp.Insert()
                nhatky.Insert(asset.taikhoan.taikhoan, "Thêm loại phòng mã " & txtmaloaiphong.Value, frmMAIN.ngaygio, 0, "", -1)
                loaddgv()
                dgv_find_str(tmp.maloaiphong)
            Else
                Dim tmp As New loaiphong(txtmaloaiphong.Value, cbtheloaiphong.SelectedValue, txttenloaiphong.Text, "0;0;0;0;0")
                tmp.Insert()
                nhatky.Insert(asset.taikhoan.taikhoan, "Thêm loại phòng mã " & txtmaloaiphong.Value, frmMAIN.ngaygio, 0, "", -1)
                loaddgv()
                dgv_find_str(tmp.maloaiphong)
            End If
        End If
        ' Refills the edit fields from whichever row is current after the save.
        dgvloaiphong_SelectionChanged(sender, e)
    End Sub


    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvloaiphong_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvloaiphong.CellContentClick
        ' Deletion is refused while any row in phong, giathoidiem or giatheokhach still refers to
        ' this code; x is the sum of the three row counts.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            Dim x As Integer
            Dim sql1 As String = "select * from phong where ma_loai_phong = " & CInt(dgvloaiphong.CurrentRow.Cells(1).Value)
            x = db.filltb(sql1).Rows.Count
            Dim sql2 As String = "select * from giathoidiem where maloaiphong1 = " & CInt(dgvloaiphong.CurrentRow.Cells(1).Value) & " or maloaiphong2 = " & CInt(dgvloaiphong.CurrentRow.Cells(1).Value)
            x = x + db.filltb(sql2).Rows.Count
            Dim sql3 As String = "select * from giatheokhach where maloaiphong1 = " & CInt(dgvloaiphong.CurrentRow.Cells(1).Value) & " or maloaiphong2 = " & CInt(dgvloaiphong.CurrentRow.Cells(1).Value)
            x = x + db.filltb(sql3).Rows.Count
            If x <> 0 Then
                thongbao("Thao tác này có thể gây lỗi dữ liệu. Vui lòng kiểm tra dữ liệu trước khi xóa")
            Else
                If Cac_ham_dung_chung.MsgBox(dich("Bạn muốn xóa loại phòng này phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Xóa loại phòng")) = vbYes Then
                    loaiphong.Delete(dgvloaiphong.CurrentRow.Cells(1).Value)
                    nhatky.Insert(asset.taikhoan.taikhoan, "Xóa loại phòng mã " & dgvloaiphong.CurrentRow.Cells(1).Value, frmMAIN.ngaygio, 0, "", -1)
                    ' The grid row is removed directly rather than reloading the whole grid.
                    dgvloaiphong.Rows.RemoveAt(dgvloaiphong.CurrentRow.Index)
                End If
            End If
        End If
    End Sub

    Private Sub dgvloaiphong_SelectionChanged(sender As Object, e As EventArgs) Handles dgvloaiphong.SelectionChanged
        ' There is nothing to copy when the grid has no current row, as after Rows.Clear in
        ' loaddgv.
        If dgvloaiphong.CurrentRow Is Nothing Then Exit Sub
        txttenloaiphong.Text = dgvloaiphong.CurrentRow.Cells(2).Value.ToString
        txtmaloaiphong.Value = dgvloaiphong.CurrentRow.Cells(1).Value
        cbtheloaiphong.SelectedValue = dgvloaiphong.CurrentRow.Cells(3).Value

    End Sub
End Class
