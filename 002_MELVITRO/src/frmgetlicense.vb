Option Compare Text
''' <summary>
''' Licence dialog: shows this machine's id and the licence in use, and activates a key against the
''' licence database (dbonline). A new key (solanactive 0) is bound to this machine and gets its
''' expiry from the server; a key already bound to this machine is activated again. On success the
''' licence is saved (license.lic, key.txt) and the program starts again with it.
''' </summary>
Public Class frmgetlicense

    Private Sub frmgetlicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtmamay.Text = license.idmay()
        txtkey.Text = license.dockey()
        lbthongtin.Text = thongtin()
        dich(Me)
    End Sub

    Private Function thongtin() As String
        If license.dangdungthu = True Then
            Return dich("Bạn đang dùng thử. Hạn dùng thử đến ngày") & " " & license.ngayhethan().ToString("dd/MM/yyyy")
        ElseIf license.lic.key Is Nothing OrElse license.lic.key = "" Then
            Return dich("Phần mềm chưa có bản quyền")
        ElseIf license.lic.block <> 0 Then
            Return dich("Mã bản quyền đã bị khóa")
        Else
            Return dich("Bản quyền đến ngày") & " " & license.ngayhethan().ToString("dd/MM/yyyy") & " - " & license.lic.sophong & " " & dich("phòng")
        End If
    End Function

    Private Sub btnkichhoat_Click(sender As Object, e As EventArgs) Handles btnkichhoat.Click
        Dim key As String = txtkey.Text.Trim
        If key = "" Then
            thongbao("Vui lòng nhập mã bản quyền")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim a As New active(key)
        Dim kq As Boolean = False
        If a.key Is Nothing Then
            ' The licence database answered nothing (no internet, or the server cannot be reached).
            MsgBox(dich("Không kết nối được máy chủ bản quyền. Vui lòng kiểm tra kết nối internet và thử lại"))
        ElseIf a.key = "" Then
            MsgBox(dich("Mã bản quyền không đúng"))
        ElseIf a.block <> 0 Then
            MsgBox(dich("Mã bản quyền đã bị khóa"))
        ElseIf a.solanactive = 0 Then
            a.idmay = license.idmay()
            If a.Update_key_new() Then
                ' The expiry is set by the server, so the row is read again before it is saved.
                a = New active(key)
                If a.key IsNot Nothing AndAlso a.key <> "" AndAlso a.idmay = license.idmay() Then
                    kq = True
                Else
                    MsgBox(dich("Không kết nối được máy chủ bản quyền. Vui lòng kiểm tra kết nối internet và thử lại"))
                End If
            Else
                MsgBox(dich("Không kết nối được máy chủ bản quyền. Vui lòng kiểm tra kết nối internet và thử lại"))
            End If
        ElseIf a.idmay = license.idmay() Then
            If a.Update_key_active() Then
                kq = True
            Else
                MsgBox(dich("Không kết nối được máy chủ bản quyền. Vui lòng kiểm tra kết nối internet và thử lại"))
            End If
        Else
            MsgBox(dich("Mã bản quyền đã được kích hoạt trên máy khác"))
        End If
        Me.Cursor = Cursors.Default
        If kq Then
            a.save_license()
            setting.Update_value1(9, "1")
            MsgBox(dich("Kích hoạt bản quyền thành công. Phần mềm sẽ khởi động lại"))
            System.Diagnostics.Process.Start(Application.ExecutablePath)
            End
        End If
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
