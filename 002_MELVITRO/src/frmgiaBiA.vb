Option Compare Text

''' <summary>
''' Prices of the time-billed kinds (billiards, karaoke and the rest: theloai Mod 10 not 0). Their
''' chuoi_gia is the string Raltavik.Tien_ban reads: price per hour; rounding unit; rounding (0 up,
''' 1 to nearest); minutes free at the start; minimum charge; minutes per package; pricing kind
''' (0 by the minute, 1 by package, 2 by hour bands).
''' </summary>
Public Class frmgiaBiA

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmgiaBiA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbcachlamtron.Items.AddRange({dich("Làm tròn lên"), dich("Làm tròn gần nhất")})
        cbbtheloaitinhtien.Items.AddRange({dich("Theo phút"), dich("Theo gói"), dich("Theo giờ bậc thang")})
        cbbmaloaiphong.DataSource = loaiphong.filltb("where theloai Mod 10 <> 0")
        cbbmaloaiphong.ValueMember = loaiphong._maloaiphong
        cbbmaloaiphong.DisplayMember = loaiphong._tenloaiphong
        dientt()
        dich(Me)
    End Sub

    Private Sub dientt()
        If cbbmaloaiphong.SelectedValue Is Nothing Then Exit Sub
        Dim lp As New loaiphong(CInt(cbbmaloaiphong.SelectedValue))
        Dim s() As String = lp.chuoigia.Split(";"c)
        txtgia1h.Value = strtoint(phan(s, 0))
        txtdonvilamtron.Value = strtoint(phan(s, 1))
        cbbcachlamtron.SelectedIndex = IIf(strtoint(phan(s, 2)) = 0, 0, 1)
        txtthoigiantre.Value = strtoint(phan(s, 3))
        txttienmoban.Value = strtoint(phan(s, 4))
        txtthoigian1goi.Value = strtoint(phan(s, 5))
        cbbtheloaitinhtien.SelectedIndex = strtoint(phan(s, 6)) Mod 3
    End Sub

    Private Function phan(s() As String, i As Integer) As String
        If i < s.Length Then Return s(i)
        Return "0"
    End Function

    Private Sub cbbmaloaiphong_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbbmaloaiphong.SelectionChangeCommitted
        dientt()
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If cbbmaloaiphong.SelectedValue Is Nothing Then Exit Sub
        luugia()
        thongbao("Lưu giá thành công")
    End Sub

    ''' <summary>
    ''' Writes the price string of the chosen kind from the inputs.
    ''' </summary>
    Friend Sub luugia()
        Dim chuoi As String = txtgia1h.Value & ";" & txtdonvilamtron.Value & ";" & cbbcachlamtron.SelectedIndex & ";" & txtthoigiantre.Value & ";" & txttienmoban.Value & ";" & txtthoigian1goi.Value & ";" & cbbtheloaitinhtien.SelectedIndex
        loaiphong.Update(CInt(cbbmaloaiphong.SelectedValue), chuoi)
        nhatky.Insert(asset.taikhoan.taikhoan, "Sửa giá loại phòng " & cbbmaloaiphong.Text & " : " & chuoi, frmMAIN.ngaygio, 0, "", -1)
    End Sub
End Class
