' Shows a stock-on-hand report in a grid, filtered by warehouse, product kind and category. On
' load the three combo boxes are filled, each with a translated "all" row placed first, and the
' report runs once. Closing any of the dropdowns or clicking the view button reruns btn_xem_Click,
' which turns "all" choices into -1 or an empty string before calling chitietlohang.filltbtonkho.
' The export button writes the grid's bound DataTable to a spreadsheet, and the search box only
' hides or shows rows already loaded. Option Compare Text makes the "all" text checks
' case-insensitive.
Option Compare Text

Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv

Public Class frmbaocaotonkho
    Private Sub frmbaocaotonkho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtp.Value = frmMAIN.ngaygio
        Dim tbkho = danhsachkho.filltb
        ' With no warehouses, loading stops before any combo box is bound or the report runs, so
        ' the grid stays empty.
        If tbkho.Rows.Count = 0 Then
            thongbao("Bạn chưa tạo kho")
            Exit Sub
        End If
        Dim dr = tbkho.NewRow
        ' The "all" row carries -1 as its value and is inserted at index 0 so it appears first.
        dr(0) = -1
        dr(1) = dich("Tất cả")
        tbkho.Rows.InsertAt(dr, 0)
        cbmakho.DataSource = tbkho
        cbmakho.ValueMember = danhsachkho._makho
        cbmakho.DisplayMember = danhsachkho._tenkho


        ' Kinds are the distinct dich_vu.chung_loai values; the table has one column, so the "all"
        ' text serves as both display and value.
        Dim tbchungloai = db.filltb("select chung_loai from dich_vu group by chung_loai")
        dr = tbchungloai.NewRow
        dr(0) = dich("Tất cả")
        tbchungloai.Rows.InsertAt(dr, 0)
        cbbchungloai.DataSource = tbchungloai
        cbbchungloai.DisplayMember = "chung_loai"
        cbbchungloai.ValueMember = "chung_loai"

        Dim tbtheloai = theloaihanghoa.filltb
        dr = tbtheloai.NewRow
        dr(0) = -1
        dr(1) = dich("Tất cả")
        tbtheloai.Rows.InsertAt(dr, 0)
        cbbtheloai.DataSource = tbtheloai
        cbbtheloai.DisplayMember = theloaihanghoa._tentheloai
        cbbtheloai.ValueMember = theloaihanghoa._matheloai
        ' The initial report uses each combo's first item.
        btn_xem_Click(sender, e)
        dich(Me)
    End Sub

    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        Dim tb = DirectCast(dgv_bc_nhap_kho.DataSource, DataTable)
        ' The title uses frmMAIN.ngaygio formatted as HH:mm dd/MM/yy, not the dtp picker value.
        exportxls.export("baocaotonkho.xls", tb, {"Báo cáo tồn kho ", cbmakho.Text & " Thời gian : " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {}, True, True, "")
    End Sub

    Private Sub btn_xem_Click(sender As Object, e As EventArgs) Handles btn_xem.Click
        Dim matheloai As Integer
        matheloai = -1

        ' A category filter applies only when the text differs from "all" and something is
        ' selected; choosing "all" leaves matheloai at -1.
        If dich("Tất cả") <> cbbtheloai.Text And cbbtheloai.SelectedIndex <> -1 Then
            matheloai = cbbtheloai.SelectedValue
        End If
        Dim chungloai As String
        chungloai = ""
        If dich("Tất cả") <> cbbchungloai.Text And cbbchungloai.SelectedIndex <> -1 Then
            chungloai = cbbchungloai.Text
        End If
        ' The warehouse value is passed unchanged, so "all" sends -1.
        dgv_bc_nhap_kho.DataSource = chitietlohang.filltbtonkho(cbmakho.SelectedValue, chungloai, matheloai)
    End Sub

    Private Sub cbbtheloai_DropDownClosed(ByVal sender As Object, ByVal e As EventArgs) Handles cbbtheloai.DropDownClosed
        btn_xem_Click(sender, e)
    End Sub

    Private Sub cbbchungloai_DropDownClosed(ByVal sender As Object, ByVal e As EventArgs) Handles cbbchungloai.DropDownClosed
        btn_xem_Click(sender, e)
    End Sub
    Private Sub cbmakho_DropDownClosed(ByVal sender As Object, ByVal e As EventArgs) Handles cbmakho.DropDownClosed
        btn_xem_Click(sender, e)
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub txttimkiem2_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem2.TextChanged
        If txttimkiem2.Text <> "" Then 'Là người dùng đang nhập dữ liệu
            If dgv_bc_nhap_kho.RowCount > 0 Then
                ' Clearing the current cell first is needed because DataGridView refuses to hide
                ' the row holding it.
                dgv_bc_nhap_kho.CurrentCell = Nothing
                ' Each row's column 1 is compared after stripping diacritics and uppercasing both
                ' sides, so typing "ca" matches "Cá".
                For i = 0 To dgv_bc_nhap_kho.RowCount - 1 'Chạy vòng lặp từ 0 hàng đến hàng cuối cùng
                    'Tự động ẩn/hiện dòng được search (tìm kiếm textchage)
                    If chuyensangkhongdau(dgv_bc_nhap_kho.Rows(i).Cells(1).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem2.Text).ToUpper) Then
                        dgv_bc_nhap_kho.Rows(i).Visible = True 'Hiển thị ROW khớp điều kiện
                    Else
                        dgv_bc_nhap_kho.Rows(i).Visible = False 'Ẩn ROW không khớp điều kiện
                    End If
                Next
            End If
        Else 'Không có kí tự nào -> Hiển thị
            ' Empty search text makes every row visible again.
            If dgv_bc_nhap_kho.RowCount > 0 Then
                For i = 0 To dgv_bc_nhap_kho.RowCount - 1
                    dgv_bc_nhap_kho.Rows(i).Visible = True
                Next
            End If
        End If
    End Sub

End Class
