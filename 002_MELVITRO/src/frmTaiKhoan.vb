Option Compare Text
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Printing
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
''' <summary>
''' Manages user accounts in a grid with add, edit and delete. On load, both group combo boxes are
''' bound to the same user-group table, and the grid is filled through loaddgv. Clicking a row
''' copies its account, name and group into the editors. Clicking column 0 deletes that row's
''' account after confirmation. Add and edit run their checks in the same order: passwords match
''' exactly, required fields are filled, then the account's existence is checked. Each success
''' reloads the grid, and passwords are stored only as mahoa.md5 of the typed text.
''' </summary>
Public Class frmTaiKhoan
    Private Sub frmTaiKhoan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbmanhom.DataSource = nhomnguoidung.filltb
        cbbmanhom.ValueMember = nhomnguoidung._manhomnguoidung
        cbbmanhom.DisplayMember = nhomnguoidung._tennhom
        cbtennhom.DataSource = nhomnguoidung.filltb
        cbtennhom.ValueMember = nhomnguoidung._manhomnguoidung
        cbtennhom.DisplayMember = nhomnguoidung._tennhom
        loaddgv()
        Cac_ham_dung_chung.dich(Me)
    End Sub
    Private Sub dgvtk_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvtk.CellClick
        ' Cell indexes follow the layout built in loaddgv: 0 is the blank delete column, 1 the
        ' account, 2 the name and 3 the group value, which SelectedValue matches against the
        ' combo's value member.
        txttk.Text = dgvtk.CurrentRow.Cells(1).Value.ToString
        txthoten.Text = dgvtk.CurrentRow.Cells(2).Value.ToString
        cbtennhom.SelectedValue = dgvtk.CurrentRow.Cells(3).Value
        ' Both password boxes are blanked so an edit keeps the stored password unless a new one is
        ' typed.
        txtpass1.Text = ""
        txtpass2.Text = ""
    End Sub
    Private Sub dgvtk_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvtk.CellContentClick
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            ' Option Compare Text makes this comparison case-insensitive, so "Admin" also matches
            ' a logged-in "admin".
            If dgvtk.CurrentRow.Cells(1).Value.ToString = asset.taikhoan.taikhoan Then
                thongbao("Bạn không thể xóa tài khoản đang được sử dụng")
            Else
                If MsgBox(dich("Bạn muốn xóa tài khoản này phải không ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Xóa tài khoản")) = MsgBoxResult.Yes Then
                    nguoidung.Delete(dgvtk.CurrentRow.Cells(1).Value.ToString)
                    ' Only the grid row is removed; the grid is not reloaded here.
                    dgvtk.Rows.RemoveAt(dgvtk.CurrentRow.Index)
                End If
            End If
        End If
    End Sub
    Private Sub btnedt_Click(sender As Object, e As EventArgs) Handles btnedt.Click
        ' Ordinal comparison is case-sensitive despite Option Compare Text, so "Abc" and "abc"
        ' count as a mismatch.
        If Not String.Equals(txtpass1.Text, txtpass2.Text, StringComparison.Ordinal) Then
            thongbao("Mật khẩu không khớp")
        Else
            ' Adding needs a password, while editing may leave it empty.
            If txtpass1.Text = "" Or txttk.Text = "" Or txthoten.Text = "" Then
                thongbao("Hãy nhập đầy đủ thông tin")
            Else
                If nguoidung.kiemtra(txttk.Text) Then
                    thongbao("Bạn không thể thêm do tài khoản đã tồn tại")
                Else
                    Dim a As New nguoidung(txttk.Text, mahoa.md5(txtpass1.Text), txthoten.Text, "", frmMAIN.ngaygio, 0, cbtennhom.SelectedValue)
                    a.Insert()
                    thongbao("Thêm tài khoản thành công")
                    loaddgv()
                End If
            End If
        End If
    End Sub

    Private Sub btnsua_Click(sender As Object, e As EventArgs) Handles btnsua.Click
        If Not String.Equals(txtpass1.Text, txtpass2.Text, StringComparison.Ordinal) Then
            thongbao("Mật khẩu không khớp")
        Else
            ' An empty password passes here; the check further down then leaves the stored hash
            ' unchanged.
            If txttk.Text = "" Or txthoten.Text = "" Or cbtennhom.Text = "" Then
                thongbao("Hãy nhập đầy đủ thông tin")
            Else
                If nguoidung.kiemtra(txttk.Text) = False Then
                    thongbao("Bạn không thể sửa do tài khoản không tồn tại")
                Else
                    ' The object is built from the account alone, and only the fields set below
                    ' are changed before Update.
                    Dim a As New nguoidung(txttk.Text)
                    a.tennguoidung = txthoten.Text
                    a.manhomnguoidung = cbtennhom.SelectedValue
                    If txtpass1.Text <> "" Then
                        a.matkhau = mahoa.md5(txtpass1.Text)
                    End If
                    a.Update()
                    thongbao("Cập nhật tài khoản thành công")
                    loaddgv()
                End If
            End If
        End If
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
    Private Sub loaddgv()
        ' Clearing first stops rows from doubling when the grid is reloaded after add or edit.
        dgvtk.Rows.Clear()
        Dim dt = nguoidung.filltb
        If dt.Rows.Count > 0 Then
            For index = 0 To dt.Rows.Count - 1
                ' The leading empty cell fills the delete column that CellContentClick handles.
                dgvtk.Rows.Add(New [Object]() {"", dt.Rows(index)(nguoidung._taikhoan), dt.Rows(index)(nguoidung._tennguoidung), dt.Rows(index)(nguoidung._manhomnguoidung)})
            Next
        End If
    End Sub
End Class
