Option Compare Text
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmBanHang
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The stay the sale goes onto (MenuDichVu sets it). Empty means the form opens on the walk-in
    ''' sale, index 0 of cbbmathuephong.
    ''' </summary>
    Public mathuephong As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmBanHang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbloaikho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho

        cbmakho.DataSource = danhsachkho.filltb("where loaikho = 0")
        cbmakho.ValueMember = danhsachkho._makho
        cbmakho.DisplayMember = danhsachkho._tenkho

        If cbloaikho.Items.Count = 0 Then
            MsgBox(dich("Xin vui lòng tạo kho trước khi nhập hàng")) : Exit Sub
        ElseIf cbloaikho.Items.Count = 1 Then
            cbloaikho.Hide() : dgv_ban_hang.Columns(7).Visible = False
        End If

        ' One tab per kind of goods on sale; "Tất cả" is already the first tab.
        Dim tbloai As DataTable = filltb("select chung_loai from dich_vu where banhang = true group by chung_loai")
        For i As Integer = 0 To tbloai.Rows.Count - 1
            If tbloai.Rows(i)(0).ToString <> dich("Tất cả") And tbloai.Rows(i)(0).ToString <> "Cho thuê" Then
                Dim st As New SuperTabItem
                st.Text = tbloai.Rows(i)(0).ToString : SuperTabStrip1.Tabs.Add(st)
            End If
        Next

        ' Index 0 is the walk-in sale; the others are the stays in use, by room name.
        Dim tbphong As DataTable = filltb("select ma_hd, ten_phong from phong where trang_thai = 1 or trang_thai = 4 ")
        Dim r As DataRow = tbphong.NewRow
        r(0) = "" : r(1) = dich("Khách lẻ")
        tbphong.Rows.InsertAt(r, 0)
        cbbmathuephong.DataSource = tbphong
        cbbmathuephong.ValueMember = "ma_hd"
        cbbmathuephong.DisplayMember = "ten_phong"
        cbbmathuephong.SelectedIndex = 0
        If mathuephong <> "" Then cbbmathuephong.SelectedValue = mathuephong

        cbtenkh.DataSource = khach.fillconbobox("")
        cbtenkh.ValueMember = "makhach"
        cbtenkh.DisplayMember = "hoten"
        cbtenkh.SelectedIndex = -1

        ' The base currency goes first with rate 1, as in the checkout forms.
        Dim tb1 As DataTable = filltb("select * from hinhthucthanhtoan")
        Dim r1 As DataRow = tb1.NewRow
        r1(0) = loaitien : r1(1) = 1
        tb1.Rows.InsertAt(r1, 0)
        cbbngoaite.DataSource = tb1
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.SelectedIndex = 0
        If tb1.Rows.Count = 1 Then cbbngoaite.Visible = False

        ckinhoadon.Checked = inhoadon : ckxemtruoc.Checked = xemtruocin : txtsoban.Value = sobanin
        cbngonngu.DataSource = mauhoadon.filltb
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu

        btnthemhangmoi.Visible = phanquyen2(Chuc_nang.Cho_phep_them_hang_moi)

        run = True
        cbloaikho_SelectedIndexChanged(sender, e)
        cbbmathuephong_SelectedIndexChanged(sender, e)
        dich(Me) : dich(dgv_ban_hang)
    End Sub

    ''' <summary>
    ''' The cart total is what this sale adds: the quantity above the saved one (column 6) times the
    ''' price in column 4, so the lines a stay already holds are not counted again in its batch. A
    ''' walk-in sale is paid in full by default (converted at the chosen rate); a sale onto a room's
    ''' bill is left for checkout.
    ''' </summary>
    Private Sub tong_tien()
        Dim tong As Integer = 0
        For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
            tong += (strtodouble(dgv_ban_hang.Rows(i).Cells(2).Value.ToString) - strtodouble(dgv_ban_hang.Rows(i).Cells(6).Value.ToString)) * strtodouble(dgv_ban_hang.Rows(i).Cells(4).Value.ToString)
        Next
        txt_tong_tien.Value = tong
        If cbbmathuephong.SelectedIndex = 0 Then
            cbbngoaite_SelectedIndexChanged(Nothing, Nothing)
        Else
            txtthanhtoan.Value = 0
            txtthanhtoan_ValueChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub set_readonlykho()
        dgvkho.Columns(2).Width = 40
        dgvkho.Columns(7).Width = 60
        If dgvkho.Rows.Count > 0 Then
            For i As Integer = 0 To dgvkho.Rows.Count - 1
                ' Name and price (columns 1 and 7) can be changed only for items flagged in column
                ' 4, by a user holding permission 53.
                If (dgvkho.Rows(i).Cells(4).Value = 1 Or dgvkho.Rows(i).Cells(4).Value = True) And phanquyen2(53) Then
                    dgvkho.Rows(i).Cells(7).ReadOnly = False
                    dgvkho.Rows(i).Cells(7).Style.BackColor = Color.Khaki
                    dgvkho.Rows(i).Cells(1).ReadOnly = False
                    dgvkho.Rows(i).Cells(1).Style.BackColor = Color.Khaki
                Else
                    dgvkho.Rows(i).Cells(7).ReadOnly = True
                    dgvkho.Rows(i).Cells(7).Style.BackColor = Color.White
                    dgvkho.Rows(i).Cells(1).ReadOnly = True
                    dgvkho.Rows(i).Cells(1).Style.BackColor = Color.White
                End If
            Next
        End If
        For Each col As DataGridViewColumn In dgvkho.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' The button in column 12 of the stock grid puts one unit of that item in the cart (or, for
    ''' items flagged in column 4 with permission 53, the name, price and quantity typed in
    ''' frmdoigia).
    ''' </summary>
    Private Sub dgvkho_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkho.CellContentClick
        tb.Text = ""
        If e.ColumnIndex = 12 And e.RowIndex >= 0 Then
            Dim row As DataGridViewRow = dgvkho.Rows(e.RowIndex)
            If Not chophepbanam Then
                If strtodouble(row.Cells(2).Value.ToString) <= 0 Then
                    thongbao("Mặt hàng đã hết trong kho")
                    Exit Sub
                End If
            End If
            Dim k As Integer = -2
            If (row.Cells(4).Value = 1 Or row.Cells(4).Value = True) And phanquyen2(53) Then
                Dim frm As New frmdoigia
                frm.txttenmathang.Text = row.Cells(1).Value
                frm.txtgia.Value = CInt(row.Cells(7).Value)
                frm.ShowDialog()
                If frm.ok = True Then
                    k = dgv_find_str(row.Cells(0).Value.ToString, frm.txttenmathang.Text, frm.txtgia.Value, cbloaikho.SelectedValue)
                    If k = -1 Then
                        dgv_ban_hang.Rows.Add(row.Cells(0).Value, frm.txttenmathang.Text, frm.txtsoluong.Value, row.Cells(3).Value, frm.txtgia.Value, frm.txtgia.Value * frm.txtsoluong.Value, 0, cbloaikho.SelectedValue, "", row.Cells(2).Value, row.Cells(8).Value, row.Cells(9).Value, row.Cells(10).Value)
                    Else
                        dgv_ban_hang.Rows(k).Cells(2).Value = dgv_ban_hang.Rows(k).Cells(2).Value + frm.txtsoluong.Value
                        dgv_ban_hang.Rows(k).Cells(9).Value = row.Cells(2).Value
                        dgv_ban_hang.Rows(k).Cells(10).Value = row.Cells(8).Value
                    End If
                End If
                frm.Dispose()
            Else
                k = dgv_find_str(row.Cells(0).Value.ToString, row.Cells(1).Value.ToString, row.Cells(7).Value.ToString, cbloaikho.SelectedValue)
                If k = -1 Then
                    dgv_ban_hang.Rows.Add(row.Cells(0).Value, row.Cells(1).Value, 1, row.Cells(3).Value, row.Cells(7).Value, row.Cells(7).Value, 0, cbloaikho.SelectedValue, "", row.Cells(2).Value, row.Cells(8).Value, row.Cells(9).Value, row.Cells(10).Value)
                Else
                    dgv_ban_hang.Rows(k).Cells(2).Value = dgv_ban_hang.Rows(k).Cells(2).Value + 1
                    dgv_ban_hang.Rows(k).Cells(9).Value = row.Cells(2).Value
                    dgv_ban_hang.Rows(k).Cells(10).Value = row.Cells(8).Value
                End If
            End If
            If k <> -2 And dgv_ban_hang.Rows.Count > 0 Then
                If k = -1 Then k = dgv_ban_hang.Rows.Count - 1
                dgv_ban_hang.Rows(k).Visible = True
                dgv_ban_hang.CurrentCell = dgv_ban_hang.Rows(k).Cells(1)
            End If
            tong_tien()
        End If
    End Sub

    ''' <summary>
    ''' Index of the cart line with the same code, name, price and warehouse, or -1.
    ''' </summary>
    Private Function dgv_find_str(ma_dich_vu As String, tendichvu As String, don_gia As String, makho As String) As Integer
        Dim vt As Integer = -1
        For i As Integer = 0 To dgv_ban_hang.Rows.Count - 1
            If dgv_ban_hang.Rows(i).Cells(0).Value.ToString.Equals(ma_dich_vu) And dgv_ban_hang.Rows(i).Cells(1).Value.ToString.Equals(tendichvu) And dgv_ban_hang.Rows(i).Cells(4).Value.ToString.Equals(don_gia) And dgv_ban_hang.Rows(i).Cells(7).Value.ToString.Equals(makho) Then
                vt = i
            End If
        Next
        Return vt
    End Function

    Private Sub dgv_ban_hang_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_ban_hang.CellContentClick
        ' The button in column 8 takes one unit off; a line not yet saved goes away at zero.
        If e.ColumnIndex = 8 And e.RowIndex >= 0 Then
            dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value = dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value - 1
            If dgv_ban_hang.Rows(e.RowIndex).Cells(6).Value = 0 And dgv_ban_hang.Rows(e.RowIndex).Cells(2).Value <= 0 Then
                dgv_ban_hang.Rows.RemoveAt(e.RowIndex)
            End If
            tong_tien()
        End If
    End Sub

    Private Sub dgv_ban_hang_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_ban_hang.CellValueChanged
        If Not run Or e.RowIndex < 0 Then Exit Sub
        Dim row As DataGridViewRow = dgv_ban_hang.Rows(e.RowIndex)
        If e.ColumnIndex = 2 Then
            Try
                ' What is sold above the saved quantity may not exceed the stock in column 9,
                ' unless selling below zero is allowed.
                If Not chophepbanam Then
                    If row.Cells(2).Value - row.Cells(6).Value > row.Cells(9).Value Then
                        thongbao("Không đủ mặt hàng " & row.Cells(1).Value.ToString & " trong kho")
                        row.Cells(2).Value = row.Cells(6).Value + row.Cells(9).Value
                    End If
                End If
                ' Without permission 28 a saved quantity cannot be lowered.
                If Not phanquyen2(Chuc_nang.Cho_phep_giam_so_luong_hang_da_goi) Then
                    If row.Cells(2).Value < row.Cells(6).Value Then row.Cells(2).Value = row.Cells(6).Value
                End If
                row.Cells(5).Value = CDbl(row.Cells(2).Value.ToString) * CDbl(row.Cells(4).Value.ToString)
            Catch ex As Exception

            End Try
        End If
        If e.ColumnIndex = 5 Then tong_tien()
    End Sub
End Class
