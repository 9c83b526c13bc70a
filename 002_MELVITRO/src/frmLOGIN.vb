Option Compare Text
''' <summary>
''' Login. The password is checked as its md5 against nguoi_dung.mat_khau, and the user's group
''' must be allowed to log in (nhomnguoidung.dangnhap). A good login fills asset.taikhoan and
''' asset.nhomtaikhoan; a wrong one is refused and the form stays. The language list comes from the
''' columns of the dich table: a new choice is saved in setting row 65 and okloadlai tells the main
''' window to reload. Closing without a login ends the program.
''' </summary>
Public Class frmLOGIN
    Public okloadlai As Boolean = False
    Private dadangnhap As Boolean = False
    ''' <summary>
    ''' Language the captions are shown in now.
    ''' </summary>
    Private ngonngu As String = "vi"

    Private Sub frmLOGIN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ngonngu = setting.kyhieungonngu
        If ngonngu = "" Then ngonngu = "vi"
        cbngonngu.Items.Clear()
        If setting.dtngonngu IsNot Nothing AndAlso setting.dtngonngu.Columns.Count > 0 Then
            For Each c As DataColumn In setting.dtngonngu.Columns
                cbngonngu.Items.Add(c.ColumnName)
            Next
        End If
        If Not cbngonngu.Items.Contains(ngonngu) Then cbngonngu.Items.Add(ngonngu)
        cbngonngu.SelectedItem = ngonngu
        If asset.taikhoan IsNot Nothing Then txttaikhoan.Text = asset.taikhoan.taikhoan
        dich(Me)
    End Sub

    Private Sub frmLOGIN_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If txttaikhoan.Text = "" Then txttaikhoan.Focus() Else txtmatkhau.Focus()
    End Sub

    Private Sub cbngonngu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbngonngu.SelectedIndexChanged
        Dim moi As String = cbngonngu.Text
        If moi = "" Or moi = ngonngu Then Exit Sub
        Me.Text = dichlogin(Me.Text, ngonngu, moi)
        For Each c As Control In Me.Controls
            If TypeOf c Is DevComponents.DotNetBar.LabelX Or TypeOf c Is DevComponents.DotNetBar.ButtonX Then
                c.Text = dichlogin(c.Text, ngonngu, moi)
            End If
        Next
        ngonngu = moi
    End Sub

    Private Sub btndangnhap_Click(sender As Object, e As EventArgs) Handles btndangnhap.Click
        Dim tk As String = txttaikhoan.Text.Trim
        If tk <> "" AndAlso nguoidung.kiemtra(tk, mahoa.md5(txtmatkhau.Text)) Then
            asset.taikhoan = New nguoidung(tk)
            asset.nhomtaikhoan = New nhomnguoidung(asset.taikhoan.manhomnguoidung)
            If ngonngu <> setting.kyhieungonngu Then
                setting.kyhieungonngu = ngonngu
                setting.Update_value2(65, ngonngu)
                okloadlai = True
            End If
            dadangnhap = True
            Me.Close()
        Else
            MsgBox(dich("Sai tài khoản hoặc mật khẩu, hoặc tài khoản không được phép đăng nhập"))
            txtmatkhau.Text = ""
            txtmatkhau.Focus()
        End If
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmLOGIN_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If dadangnhap = False Then End
    End Sub
End Class
