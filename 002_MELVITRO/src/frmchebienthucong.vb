Option Compare Text

''' <summary>
''' Manual processing: makes a quantity of a product from its recipe (table chebien) in one store.
''' One lo_hang batch with tllohang 3 takes the ingredients out (heso -1) and puts the product in
''' (heso 1), as the automatic processing at sale time does.
''' </summary>
Public Class frmchebienthucong
    Dim run As Boolean = False

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmchebienthucong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbloaikho.DataSource = danhsachkho.filltb
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho
        ' Only items that have a recipe can be processed.
        cbbsanpham.DataSource = db.filltb("select ma_dich_vu, ten_dich_vu, don_vi from dich_vu where ma_dich_vu in ( select masanpham from chebien where soluong <> 0 ) order by ten_dich_vu")
        cbbsanpham.ValueMember = "ma_dich_vu"
        cbbsanpham.DisplayMember = "ten_dich_vu"
        dich(Me)
        run = True
        loaddgv()
    End Sub

    Private Sub loaddgv()
        If Not run Then Exit Sub
        dgvnguyenlieu.Rows.Clear()
        If cbbsanpham.SelectedValue Is Nothing Or cbloaikho.SelectedValue Is Nothing Then Exit Sub
        Dim cb As DataTable = db.filltb("select manguyenlieu, ten_dich_vu, soluong, don_vi, giavon from chebien inner join dich_vu on chebien.manguyenlieu = dich_vu.ma_dich_vu where masanpham = @str and soluong <> 0", cbbsanpham.SelectedValue.ToString)
        Dim tonkho As DataTable = chitietlohang.filltbtonkho(CInt(cbloaikho.SelectedValue))
        For k = 0 To cb.Rows.Count - 1
            Dim ton As Double = 0
            For j = 0 To tonkho.Rows.Count - 1
                If tonkho.Rows(j)(0).ToString = cb.Rows(k)(0).ToString Then ton = strtodouble(tonkho.Rows(j)(2).ToString)
            Next
            Dim dinhluong As Double = strtodouble(cb.Rows(k)(2).ToString)
            dgvnguyenlieu.Rows.Add(cb.Rows(k)(0), cb.Rows(k)(1), dinhluong, dinhluong * txtsoluong.Value, cb.Rows(k)(3), ton, strtoint(cb.Rows(k)(4).ToString))
        Next
    End Sub

    Private Sub chon_Changed(sender As Object, e As EventArgs) Handles cbbsanpham.SelectedIndexChanged, cbloaikho.SelectedIndexChanged, txtsoluong.ValueChanged
        loaddgv()
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If cbbsanpham.SelectedValue Is Nothing Or cbloaikho.SelectedValue Is Nothing Then Exit Sub
        chebien()
        thongbao("Chế biến thành công")
        loaddgv()
    End Sub

    ''' <summary>
    ''' Writes the processing batch of the chosen product, store and quantity.
    ''' </summary>
    Friend Sub chebien()
        Dim makho As Integer = CInt(cbloaikho.SelectedValue)
        Dim masp As Integer = CInt(cbbsanpham.SelectedValue)
        Dim sl As Double = txtsoluong.Value
        Dim lh As New lohang(0, "", 0, 0, "Chế biến", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 3, 0)
        lh.Insert()
        ' Per-unit recipe cost: the sum of amount × cost of every ingredient.
        Dim giavonsp As Integer = 0
        For k = 0 To dgvnguyenlieu.Rows.Count - 1
            Dim r As DataGridViewRow = dgvnguyenlieu.Rows(k)
            Dim ct As New chitietlohang(CInt(r.Cells(0).Value), CDbl(r.Cells(3).Value), 0, lh.malohang, 0, makho, 0, r.Cells(1).Value.ToString, r.Cells(4).Value.ToString, makho, -1, r.Cells(6).Value.ToString)
            ct.Insert()
            giavonsp += CDbl(r.Cells(2).Value) * CInt(r.Cells(6).Value)
        Next
        If setting.tudongtinhgiavongsp Then
            ' As at sale time: the new cost is the average of the stock on hand and this batch.
            Dim dt As DataTable = db.filltb("Select dich_vu.ma_dich_vu, sum(so_luong * heso) as [tonkho], dich_vu.giavon from chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where dich_vu.ma_dich_vu = @str group by dich_vu.ma_dich_vu, dich_vu.giavon ", masp.ToString)
            If dt.Rows.Count > 0 Then
                If strtodouble(dt.Rows(0)(1).ToString) + sl <> 0 Then
                    dichvu.Updategiavon(masp, Convert.ToInt32((strtodouble(dt.Rows(0)(1).ToString) * strtoint(dt.Rows(0)(2).ToString) + giavonsp * sl) / (strtodouble(dt.Rows(0)(1).ToString) + sl)))
                End If
            Else
                dichvu.Updategiavon(masp, giavonsp)
            End If
        End If
        Dim drv As DataRowView = cbbsanpham.SelectedItem
        Dim ct2 As New chitietlohang(masp, sl, 0, lh.malohang, 0, 0, makho, cbbsanpham.Text, drv("don_vi").ToString, makho, 1, giavonsp.ToString)
        ct2.Insert()
        nhatky.Insert(asset.taikhoan.taikhoan, "Chế biến " & doubletostring(sl) & " " & cbbsanpham.Text & " mã lô " & lh.malohang, frmMAIN.ngaygio, 0, "", -1)
    End Sub
End Class
