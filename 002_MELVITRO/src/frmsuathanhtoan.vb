Option Compare Text

''' <summary>
''' Changes how an invoice was paid: the payment kind (hinhthucthanhtoan), the amount in that kind
''' (quydoi), the amount it is worth (tien_thanh_toan = quydoi × tygia) and what is still owed.
''' </summary>
Public Class frmsuathanhtoan
    ''' <summary>
    ''' The invoice to edit, set by the caller; ok turns True once it is saved.
    ''' </summary>
    Public hdtp As hoadontraphong
    Public ok As Boolean = False
    Dim run As Boolean = False

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmsuathanhtoan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtsohoadon.Text = hdtp.sohoadon
        txttongtien.Value = hdtp.tongtien
        ' The home currency goes first with rate 1, as in frmdatphong and frmBanHang.
        Dim tb As DataTable = db.filltb("select * from hinhthucthanhtoan")
        Dim dr As DataRow = tb.NewRow
        dr(0) = setting.loaitien : dr(1) = 1
        tb.Rows.InsertAt(dr, 0)
        cbbngoaite.DataSource = tb
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.Text = hdtp.mangoaite
        txtquydoi.Value = hdtp.quydoi
        txtthanhtoan.Value = hdtp.tienthanhtoan
        txtno.Value = hdtp.no
        dich(Me)
        run = True
    End Sub

    ''' <summary>
    ''' The worth follows the amount and the rate: 100 at rate 23,000 is 2,300,000. A changed worth
    ''' moves the debt of a bill (tongtien not 0) by the same amount the other way.
    ''' </summary>
    Private Sub tinhtien(sender As Object, e As EventArgs) Handles txtquydoi.ValueChanged, cbbngoaite.SelectedIndexChanged
        If Not run Then Exit Sub
        Dim tygia As Double = 1
        If cbbngoaite.SelectedValue IsNot Nothing Then tygia = strtodouble(cbbngoaite.SelectedValue.ToString)
        txtthanhtoan.Value = CInt(txtquydoi.Value * tygia)
        If hdtp.tongtien <> 0 Then txtno.Value = hdtp.no - (txtthanhtoan.Value - hdtp.tienthanhtoan)
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        Dim cu As String = hdtp.mangoaite & " " & hdtp.quydoi & " (" & hdtp.tienthanhtoan & ")"
        hdtp.mangoaite = cbbngoaite.Text
        hdtp.quydoi = CInt(txtquydoi.Value)
        hdtp.tienthanhtoan = txtthanhtoan.Value
        hdtp.no = txtno.Value
        hdtp.Update_mangoaite()
        nhatky.Insert(asset.taikhoan.taikhoan, "Sửa thanh toán hóa đơn " & hdtp.sohoadon & " từ " & cu & " thành " & hdtp.mangoaite & " " & hdtp.quydoi & " (" & hdtp.tienthanhtoan & ")", frmMAIN.ngaygio, 0, hdtp.mathuephong, -1)
        ok = True
        Me.Close()
    End Sub
End Class
