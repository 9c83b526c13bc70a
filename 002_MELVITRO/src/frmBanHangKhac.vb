Option Compare Text

''' <summary>
''' Other sales out of one store, not tied to a room: a lo_hang batch with tllohang 6 whose
''' the_loai is the text typed in txtnoidung, and one chi_tiet_lo_hang line per item with heso -1.
''' The paid part is an invoice (tlhd 4, as a walk-in sale); the rest stays on the batch as the
''' customer's debt.
''' </summary>
Public Class frmBanHangKhac
    Dim run As Boolean = False

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmBanHangKhac_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbloaikho.DataSource = danhsachkho.filltb
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho
        cbtenkh.DataSource = db.filltb("select makhach, hoten from khach order by hoten")
        cbtenkh.ValueMember = "makhach"
        cbtenkh.DisplayMember = "hoten"
        cbtenkh.SelectedIndex = -1
        dich(Me)
        run = True
        loadhang()
    End Sub

    ''' <summary>
    ''' Lists the store's stock of every item sold (banhang = true), with its selling price.
    ''' </summary>
    Private Sub loadhang()
        If Not run Or cbloaikho.SelectedValue Is Nothing Then Exit Sub
        Dim dta As DataTable = db.filltb("select dich_vu.ma_dich_vu, dich_vu.ten_dich_vu, TK.tonkho, dich_vu.don_vi, dich_vu.don_gia, dich_vu.giavon from dich_vu left join ( select ma_dich_vu, sum(so_luong * heso) as tonkho from chi_tiet_lo_hang where makho = @str group by ma_dich_vu ) as TK on dich_vu.ma_dich_vu = TK.ma_dich_vu where banhang = true order by dich_vu.ten_dich_vu", cbloaikho.SelectedValue.ToString)
        dgvbanhang.Rows.Clear()
        For i = 0 To dta.Rows.Count - 1
            dgvbanhang.Rows.Add(dta.Rows(i)(0), dta.Rows(i)(1), strtodouble(dta.Rows(i)(2).ToString), 0, dta.Rows(i)(3), strtoint(dta.Rows(i)(4).ToString), 0, strtoint(dta.Rows(i)(5).ToString))
        Next
        tinhtong()
    End Sub

    Private Sub tinhtong()
        Dim tong As Integer = 0
        For i = 0 To dgvbanhang.Rows.Count - 1
            Dim sl As Double = strtodouble(dgvbanhang.Rows(i).Cells(3).Value.ToString)
            Dim gia As Integer = strtoint(dgvbanhang.Rows(i).Cells(5).Value.ToString)
            dgvbanhang.Rows(i).Cells(6).Value = CInt(sl * gia)
            tong += CInt(sl * gia)
        Next
        txttongtien.Value = tong
        txtconno.Value = txttongtien.Value - txtthanhtoan.Value
    End Sub

    Private Sub cbloaikho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbloaikho.SelectedIndexChanged
        loadhang()
    End Sub

    Private Sub dgvbanhang_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvbanhang.CellEndEdit
        If e.RowIndex >= 0 Then tinhtong()
    End Sub

    Private Sub dgvbanhang_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvbanhang.DataError
        dgvbanhang.CancelEdit()
    End Sub

    Private Sub txtthanhtoan_ValueChanged(sender As Object, e As EventArgs) Handles txtthanhtoan.ValueChanged
        If run Then txtconno.Value = txttongtien.Value - txtthanhtoan.Value
    End Sub

    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        dgvbanhang.CurrentCell = Nothing
        For r = 0 To dgvbanhang.RowCount - 1
            dgvbanhang.Rows(r).Visible = chuyensangkhongdau(dgvbanhang.Rows(r).Cells(1).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) Or strtodouble(dgvbanhang.Rows(r).Cells(3).Value.ToString) <> 0
        Next
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        dgvbanhang.EndEdit()
        tinhtong()
        If cbloaikho.SelectedValue Is Nothing Then Exit Sub
        Dim makhach As Integer = 0
        If cbtenkh.SelectedIndex >= 0 Then makhach = CInt(cbtenkh.SelectedValue)
        ' Debt needs a named customer, as in the sales form.
        If txtconno.Value <> 0 And makhach = 0 Then
            thongbao("Khách lẻ không được nợ")
            Exit Sub
        End If
        luu(makhach)
        thongbao("Lưu thành công")
        txtthanhtoan.Value = 0
        loadhang()
    End Sub

    ''' <summary>
    ''' Writes the sale of the quantities typed in the grid: the batch, its lines and the invoice.
    ''' </summary>
    Friend Sub luu(makhach As Integer)
        Dim makho As Integer = CInt(cbloaikho.SelectedValue)
        Dim noidung As String = txtnoidung.Text.Trim
        If noidung = "" Then noidung = "Bán hàng khác"
        Dim lh As New lohang(0, "", makhach, txttongtien.Value, noidung, frmMAIN.ngaygio, asset.taikhoan.taikhoan, txtconno.Value, 0, 6, 0)
        lh.Insert()
        For i = 0 To dgvbanhang.Rows.Count - 1
            Dim r As DataGridViewRow = dgvbanhang.Rows(i)
            Dim sl As Double = strtodouble(r.Cells(3).Value.ToString)
            If sl <> 0 Then
                Dim ct As New chitietlohang(CInt(r.Cells(0).Value), sl, CInt(r.Cells(5).Value), lh.malohang, 0, makho, 0, r.Cells(1).Value.ToString, r.Cells(4).Value.ToString, makho, -1, r.Cells(7).Value.ToString)
                ct.Insert()
            End If
        Next
        If txttongtien.Value <> 0 Then
            Dim hd As New hoadontraphong(hoadontraphong.sinhmahoadon, "", noidung, asset.taikhoan.taikhoan, setting.loaitien, "", txtthanhtoan.Value, 0, txttongtien.Value, 0, txttongtien.Value, txtconno.Value, lh.malohang, 0, txtthanhtoan.Value, makhach, 0, frmMAIN.ngaygio, False, 4)
            hd.Insert()
        End If
        nhatky.Insert(asset.taikhoan.taikhoan, noidung & " mã " & lh.malohang, frmMAIN.ngaygio, 0, "", -1)
    End Sub
End Class
