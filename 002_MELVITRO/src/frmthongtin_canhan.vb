Option Compare Text
Public Class frmthongtin_canhan

    Private Sub frmThong_tin_ca_nhan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txttk.Text = asset.taikhoan.taikhoan
        txthoten.Text = asset.taikhoan.tennguoidung
        Cac_ham_dung_chung.dich(Me)
    End Sub
    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If ckdoimatkhau.Checked = True Then
            ' String.Equals with Ordinal keeps this comparison case-sensitive, whereas Option
            ' Compare Text would make a plain "=" ignore case.
            If Not String.Equals(txtPass_moi.Text, txtNhac_lai_pass.Text, StringComparison.Ordinal) Then
                Cac_ham_dung_chung.thongbao("Mật khẩu nhắc lại không khớp")
                Exit Sub
            ElseIf txtPass_moi.Text.Trim = "" Then
                Cac_ham_dung_chung.thongbao("Vui lòng nhập mật khẩu mới")
                Exit Sub
            ElseIf nguoidung.kiemtra(asset.taikhoan.taikhoan, mahoa.md5(txtPass_cu.Text)) = False Then
                Cac_ham_dung_chung.thongbao("Mật khẩu cũ không đúng")
                Exit Sub
            Else
                ' Only the in-memory account changes here; Update below saves it together with the
                ' name.
                asset.taikhoan.matkhau = mahoa.md5(txtPass_moi.Text)
            End If
        End If
        ' The display name is saved whether or not a password change was requested.
        asset.taikhoan.tennguoidung = txthoten.Text
        asset.taikhoan.Update()
        ' Rebuilds the main form's caption from the in-memory account and group values just saved.
        My.Forms.frmMAIN.lblChuChay.Text = "Tên người dùng: " & asset.taikhoan.tennguoidung & " - Thuộc nhóm: " & asset.nhomtaikhoan.tennhom
        Me.Close()

    End Sub

    Private Sub btnThoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Keeps the password fields usable only while a password change is requested.
    ''' </summary>
    Private Sub ckdoimatkhau_CheckedChanged(sender As Object, e As EventArgs) Handles ckdoimatkhau.CheckedChanged
        If ckdoimatkhau.Checked = True Then
            GroupPanel1.Enabled = True
        Else
            GroupPanel1.Enabled = False
        End If

    End Sub
End Class
