Option Compare Text
Imports DevComponents.DotNetBar.Controls

''' <summary>
''' Goods receipt into one store: a lo_hang batch with tllohang 1 ("Nhập hàng") and one
''' chi_tiet_lo_hang line per item with heso 1, so the store's stock rises by the quantity. What
''' is not paid stays on the batch as conno, the debt to the supplier (nhacungcap).
''' </summary>
Public Class frmNhapHang
    ''' <summary>
    ''' Binding the lists in Load raises their change events before the form is ready; the handlers
    ''' skip those calls until this is set.
    ''' </summary>
    Dim run As Boolean = False

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmNhapHang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbloaikho.DataSource = danhsachkho.filltb
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho

        cbnhacungcap.DataSource = db.filltb("select makhach, hoten from khach where nhacungcap = true order by hoten")
        cbnhacungcap.ValueMember = "makhach"
        cbnhacungcap.DisplayMember = "hoten"
        cbnhacungcap.SelectedIndex = -1

        cbbloaichiphi.DataSource = loaichiphi.filltb
        cbbloaichiphi.ValueMember = loaichiphi._maloaichiphi
        cbbloaichiphi.DisplayMember = loaichiphi._tenloaichiphi

        loadhang()
        dich(Me)
        run = True
    End Sub

    ''' <summary>
    ''' Lists every item that can be received (nhaphang = true) with quantity 0 and its cost price.
    ''' </summary>
    Private Sub loadhang()
        Dim dta As DataTable = db.filltb("select ma_dich_vu, ten_dich_vu, don_vi, giavon, chung_loai from dich_vu where nhaphang = true order by ten_dich_vu")
        dgvnhaphang.Rows.Clear()
        For i = 0 To dta.Rows.Count - 1
            dgvnhaphang.Rows.Add(dta.Rows(i)(0), dta.Rows(i)(1), 0.0, dta.Rows(i)(2), strtoint(dta.Rows(i)(3).ToString), 0, dta.Rows(i)(4))
        Next
        tinhtong()
    End Sub

    Private Sub tinhtong()
        Dim tong As Integer = 0
        For i = 0 To dgvnhaphang.Rows.Count - 1
            Dim sl As Double = strtodouble(dgvnhaphang.Rows(i).Cells(2).Value.ToString)
            Dim gia As Integer = strtoint(dgvnhaphang.Rows(i).Cells(4).Value.ToString)
            dgvnhaphang.Rows(i).Cells(5).Value = CInt(sl * gia)
            tong += CInt(sl * gia)
        Next
        txttongtien.Value = tong
        txtconno.Value = txttongtien.Value - txtthanhtoan.Value
    End Sub

    Private Sub dgvnhaphang_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvnhaphang.CellEndEdit
        If e.RowIndex >= 0 Then tinhtong()
    End Sub

    Private Sub dgvnhaphang_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvnhaphang.DataError
        dgvnhaphang.CancelEdit()
    End Sub

    Private Sub txtthanhtoan_ValueChanged(sender As Object, e As EventArgs) Handles txtthanhtoan.ValueChanged
        If run Then txtconno.Value = txttongtien.Value - txtthanhtoan.Value
    End Sub

    Private Sub txttimkiem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttimkiem.TextChanged
        dgvnhaphang.CurrentCell = Nothing
        For r = 0 To dgvnhaphang.RowCount - 1
            ' Rows already given a quantity stay visible whatever the search text.
            dgvnhaphang.Rows(r).Visible = chuyensangkhongdau(dgvnhaphang.Rows(r).Cells(1).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) Or strtodouble(dgvnhaphang.Rows(r).Cells(2).Value.ToString) <> 0
        Next
    End Sub

    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        dgvnhaphang.EndEdit()
        tinhtong()
        If cbloaikho.SelectedValue Is Nothing Then
            thongbao("Vui lòng chọn kho nhập")
            Exit Sub
        End If
        Dim co As Boolean = False
        For i = 0 To dgvnhaphang.Rows.Count - 1
            If strtodouble(dgvnhaphang.Rows(i).Cells(2).Value.ToString) <> 0 Then co = True
        Next
        If Not co Then
            thongbao("Chưa có mặt hàng nào được nhập")
            Exit Sub
        End If
        Dim nhacungcap As Integer = 0
        If cbnhacungcap.SelectedIndex >= 0 Then nhacungcap = CInt(cbnhacungcap.SelectedValue)
        ' Debt needs a named supplier.
        If txtconno.Value <> 0 And nhacungcap = 0 Then
            thongbao("Vui lòng chọn nhà cung cấp khi còn nợ")
            Exit Sub
        End If
        If MsgBox(dich("Bạn chắc chắn muốn lưu lại phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Nhập hàng")) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim makho As Integer = CInt(cbloaikho.SelectedValue)
        Dim lh As New lohang(0, "", 0, txttongtien.Value, "Nhập hàng", frmMAIN.ngaygio, asset.taikhoan.taikhoan, txtconno.Value, nhacungcap, 1, 0)
        lh.Insert()
        For i = 0 To dgvnhaphang.Rows.Count - 1
            Dim sl As Double = strtodouble(dgvnhaphang.Rows(i).Cells(2).Value.ToString)
            If sl <> 0 Then
                Dim gia As Integer = strtoint(dgvnhaphang.Rows(i).Cells(4).Value.ToString)
                ' The batch is its own receipt (manhaphang), the goods go into makho, and the cost
                ' of the line is the price paid.
                Dim ct As New chitietlohang(dgvnhaphang.Rows(i).Cells(0).Value, sl, gia, lh.malohang, lh.malohang, 0, makho, dgvnhaphang.Rows(i).Cells(1).Value.ToString, dgvnhaphang.Rows(i).Cells(3).Value.ToString, makho, 1, gia)
                ct.Insert()
            End If
        Next
        ' The amount paid is an expense tied to the batch and its supplier.
        If txtthanhtoan.Value <> 0 And cbbloaichiphi.SelectedValue IsNot Nothing Then
            Dim cp As New chiphi(frmMAIN.ngaygio, asset.taikhoan.taikhoan, "Nhập hàng mã " & lh.malohang, txtthanhtoan.Value, 0, lh.malohang, CInt(cbbloaichiphi.SelectedValue), nhacungcap, txtconno.Value, False, "", 0)
            cp.Insert()
        End If
        nhatky.Insert(asset.taikhoan.taikhoan, "Nhập hàng mã " & lh.malohang, frmMAIN.ngaygio, 0, "", -1)
        thongbao("Nhập hàng thành công")
        txtthanhtoan.Value = 0
        loadhang()
    End Sub
End Class
