Option Compare Text

''' <summary>
''' Creates the rooms numbered txttu to txtden at once, each with the number as its code and the
''' prefix plus the number as its name, in one room type, area and minibar store. Numbers that are
''' already room codes are skipped.
''' </summary>
Public Class frmTaoPhongNhanh

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmTaoPhongNhanh_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbmaloaiphong.DataSource = loaiphong.filltb()
        cbbmaloaiphong.DisplayMember = loaiphong._tenloaiphong
        cbbmaloaiphong.ValueMember = loaiphong._maloaiphong
        cbbmakhuvuc.DataSource = khuvuc.filltb()
        cbbmakhuvuc.DisplayMember = khuvuc._tenkhuvuc
        cbbmakhuvuc.ValueMember = khuvuc._makhuvuc
        cbbmakho.DataSource = danhsachkho.filltb(" where loaikho = 0")
        cbbmakho.ValueMember = danhsachkho._makho
        cbbmakho.DisplayMember = danhsachkho._tenkho
        txttiento.Text = dich("Phòng") & " "
        dich(Me)
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        Dim boqua As String = ""
        Dim dem As Integer = taophong(boqua)
        If boqua <> "" Then
            MsgBox(dich("Đã tạo") & " " & dem & " " & dich("phòng. Mã đã tồn tại:") & boqua)
        Else
            MsgBox(dich("Đã tạo") & " " & dem & " " & dich("phòng"))
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Inserts the rooms and returns how many were made; the codes skipped go to boqua.
    ''' </summary>
    Friend Function taophong(ByRef boqua As String) As Integer
        Dim makho As Integer = 0
        If cbbmakho.SelectedValue IsNot Nothing Then makho = CInt(cbbmakho.SelectedValue)
        Dim dem As Integer = 0
        For so As Integer = txttu.Value To txtden.Value
            If phong.kiemtra(so) Then
                boqua &= " " & so
            Else
                Dim pp As New phong(so, CInt(cbbmaloaiphong.SelectedValue), 0, 0, 0, "", CInt(cbbmakhuvuc.SelectedValue), makho, txttiento.Text & so, frmMAIN.ngaygio, "", "")
                pp.Insert()
                Call nhatky.Insert(asset.taikhoan.taikhoan, "Thêm phòng mã " & CStr(so), frmMAIN.ngaygio, 0, "", -1)
                dem += 1
            End If
        Next
        Return dem
    End Function
End Class
