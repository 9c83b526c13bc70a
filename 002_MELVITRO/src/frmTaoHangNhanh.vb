''' <summary>
''' Quickly adds a new goods or service record. On load it proposes the next code as the current
''' largest ma_dich_vu plus one, and fills the category, kind and unit lists from existing data. On
''' save it rejects the code when dichvu.kiemtra returns True or the code is zero; otherwise it
''' inserts the record, writes a log entry and sets OK before closing.
''' </summary>
Public Class frmTaoHangNhanh
    ''' <summary>
    ''' Stays False unless a record was inserted, so closing with btnthoat leaves it False for the
    ''' caller.
    ''' </summary>
    Public OK = False

    Private Sub frmTaoHangNhanh_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' For example, if the largest stored code is 41, the form proposes 42.
        txtmadichvu.Value = Cac_ham_dung_chung.strtoint(db.filltb("select max(ma_dich_vu) from dich_vu").Rows(0).Item(0).ToString) + 1
        cbtheloai.DataSource = theloaihanghoa.filltb()
        cbtheloai.ValueMember = theloaihanghoa._matheloai
        cbtheloai.DisplayMember = theloaihanghoa._tentheloai
        cbchungloai.DataSource = db.filltb("select chung_loai from dich_vu group by chung_loai")
        cbchungloai.ValueMember = "chung_loai"
        cbchungloai.DisplayMember = "chung_loai"
        cbdonvi.DataSource = db.filltb("select don_vi from dich_vu group by don_vi")
        cbdonvi.ValueMember = "don_vi"
        cbdonvi.DisplayMember = "don_vi"
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub btnedt_Click(sender As Object, e As EventArgs) Handles btnedt.Click
        If dichvu.kiemtra(txtmadichvu.Value) Or txtmadichvu.Value = 0 Then
            Cac_ham_dung_chung.MsgBox("Mã hàng đã tồn tại. Vui lòng chọn mã khác")
            ' Resets to a fresh proposed code so the user can save again without typing one.
            txtmadichvu.Value = Cac_ham_dung_chung.strtoint(db.filltb("select max(ma_dich_vu) from dich_vu").Rows(0).Item(0).ToString) + 1
            Exit Sub
        Else
            Dim dv As New dichvu(txtmadichvu.Value, txtdongia.Value, cbtheloai.SelectedValue, txttendichvu.Text, cbdonvi.Text, cbchungloai.Text, True, True, False, False, False, False, "", 1, cbdonvi.Text, txtgiavon.Value, txtmavach.Text)
            dv.Insert()
            nhatky.Insert(asset.taikhoan.taikhoan, "Thêm hàng hóa mã " & dv.madichvu, frmMAIN.ngaygio, 0, "", -1)
            OK = True
            Me.Close()
        End If
    End Sub
End Class
