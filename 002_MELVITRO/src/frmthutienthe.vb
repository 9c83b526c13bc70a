' Lists unsettled checkout invoices (loaitien = 1, tt false) with a tick column, and keeps a
' running total of the ticked rows' amounts. Load fills both grids and ticks every row. The click
' handlers toggle a tick and call tongtien to recompute the total. Saving marks each ticked
' invoice through hoadontraphong and logs the total once. Cell positions are hard-coded: column 0
' is the invoice number, column 3 the amount, and the last column the tick.
Option Compare Text
Imports System
Imports System.Data
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Public Class frmthutienthe
    Private Sub frmthutienthe_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The column order in this SELECT fixes the indices used elsewhere. Moving so_hoa_don or
        ' tien_thanh_toan would break the cell lookups at 0 and 3.
        Dim _Table As DataTable = db.filltb("select  hoa_don_tra_phong.so_hoa_don as [Mã hóa đơn], hoa_don_tra_phong.mangoaite as [Mã ngoại tệ],hoa_don_tra_phong.quydoi as [Số tiền ngoại tệ], hoa_don_tra_phong.tien_thanh_toan as [Tiền " & setting.loaitien & "], hoa_don_tra_phong.ma_hd as [Mã thuê phòng], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], thue_phong.du_kien_tra as [Trả phòng], thue_phong.madatphong as [Mã đặt phòng], dat_phong.tendoan as [Tên đoàn], dat_phong.nguon as [Nguồn], malohang as [Bán hàng], hoa_don_tra_phong.nhan_vien as [Tài khoản]  from ((((( hoa_don_tra_phong left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite ) left join thue_phong on thue_phong.hd_thue = hoa_don_tra_phong.ma_hd ) ) left join lo_hang on hoa_don_tra_phong.malohang = lo_hang.id ) left join dat_phong on dat_phong.ma_dat_phong = hoa_don_tra_phong.madatphong ) left join phong on phong.ma_phong = thue_phong.ma_phong  where loaitien = 1 and tt = false")
        ' This column is added after the query columns, so it is always the last column, which is
        ' what every ColumnCount - 1 lookup relies on.
        Dim Column As DataColumn = New DataColumn("Thanh toán")
        Column.DataType = System.Type.GetType("System.Boolean")
        Column.DefaultValue = True
        _Table.Columns.Add(Column)

        dgvthutien.DataSource = _Table
        txt_tong_tien.Value = 0

        If dgvthutien.RowCount > 0 Then
            ' Every row starts ticked, so the starting total is the sum of column 3 over all rows.
            For i = 0 To dgvthutien.RowCount - 1
                dgvthutien.Rows(i).Cells(dgvthutien.ColumnCount - 1).Value = True
                txt_tong_tien.Value += strtoint(dgvthutien.Rows(i).Cells(3).Value.ToString)
            Next
        End If

        ' Per-currency summary using the same joins and filter, grouped by mangoaite and summing
        ' quydoi. It is filled only here, so unticking rows does not change it.
        dgvtongtien.DataSource = db.filltb("select hoa_don_tra_phong.mangoaite as [Mã ngoại tệ],sum(hoa_don_tra_phong.quydoi) as [Số tiền]  from ((((( hoa_don_tra_phong left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite ) left join thue_phong on thue_phong.hd_thue = hoa_don_tra_phong.ma_hd )  ) left join lo_hang on hoa_don_tra_phong.malohang = lo_hang.id ) left join dat_phong on dat_phong.ma_dat_phong =  hoa_don_tra_phong.madatphong ) left join phong on phong.ma_phong = thue_phong.ma_phong  where loaitien = 1 and tt = 0 group by hoa_don_tra_phong.mangoaite")
        Call dich(Me)
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' Only Yes proceeds. No or Cancel leaves the form open with nothing written.
        If MsgBox(dich("Xác nhận đã nhận đc các khoản tiền trên. Sau khi xác nhận số tiền trên sẽ được xác nhận là bạn đã thu."), MsgBoxStyle.YesNoCancel, dich("Xác nhận")) = MsgBoxResult.Yes Then
            If dgvthutien.RowCount > 0 Then
                For i = 0 To dgvthutien.RowCount - 1
                    ' The tick value is used directly as the condition, so only rows still ticked
                    ' are updated.
                    If dgvthutien.Rows(i).Cells(dgvthutien.Columns.Count - 1).Value Then
                        hoadontraphong.Updatett_tienthe(dgvthutien.Rows(i).Cells(0).Value.ToString)
                    End If
                Next
                ' txt_tong_tien already reflects only ticked rows, because tongtien runs after
                ' each toggle. A zero total writes no log entry.
                If txt_tong_tien.Value <> 0 Then nhatkythutien.Insert(frmMAIN.ngaygio, 0, txt_tong_tien.Value, 0, "Tất cả tài khoản thẻ", 0, asset.taikhoan.taikhoan)

            End If
            ' Runs on Yes even when the grid is empty.
            thongbao("Lưu dữ liệu thành công")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the total from scratch rather than adjusting it. For example, rows with amounts
    ''' 500000 and 300000, with the second unticked, give 500000.
    ''' </summary>
    Private Sub tongtien()
        txt_tong_tien.Value = 0
        If dgvthutien.RowCount > 0 Then
            For i = 0 To dgvthutien.RowCount - 1
                If dgvthutien.Rows(i).Cells(dgvthutien.ColumnCount - 1).Value Then
                    txt_tong_tien.Value += strtoint(dgvthutien.Rows(i).Cells(3).Value.ToString)
                End If
            Next
        End If
    End Sub

    Private Sub dgvthutien_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvthutien.CellContentClick
        ' Only the tick column of a data row qualifies; header clicks have RowIndex -1. The value
        ' is flipped in code, then the total is refreshed.
        If e.ColumnIndex = dgvthutien.ColumnCount - 1 And e.RowIndex >= 0 Then
            If (dgvthutien.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                dgvthutien.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
            Else
                dgvthutien.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
            End If
            tongtien()
        End If
    End Sub

    Private Sub dgvthutien_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvthutien.CellContentDoubleClick
        ' Same toggle and recount as the single-click handler.
        If e.ColumnIndex = dgvthutien.ColumnCount - 1 And e.RowIndex >= 0 Then
            If (dgvthutien.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                dgvthutien.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
            Else
                dgvthutien.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
            End If
            tongtien()
        End If
    End Sub

    Private Sub frmthutienthe_HelpButtonClicked(sender As Object, e As ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        ' With a connection, opens online help chosen by license.quanlychinh (1, 2, or any other
        ' value) and returns, skipping the local files.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                Process.Start("https://help.example/hdbida/index.htm#t=X%C3%A1c_nh%E1%BA%ADn_thu_ti%E1%BB%81n_qua_th%E1%BA%BB.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://help.example/hdkara/index.htm#t=X%C3%A1c_nh%E1%BA%ADn_thu_ti%E1%BB%81n_qua_th%E1%BA%BB.htm")
            Else
                Process.Start("https://help.example/hdhotel/index.htm#t=X%C3%A1c_nh%E1%BA%ADn_thu_ti%E1%BB%81n_qua_th%E1%BA%BB.htm&rhsearch=th%C3%AAm%20t%E1%BB%A7%20gi%C3%A1&rhsyns=%20")
            End If
            Return
        End If

        ' Offline, it tries a PDF numbered by license.quanlychinh, then the generic help.pdf, then
        ' reports that nothing was found.
        If IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
            Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
        ElseIf IO.File.Exists(Application.StartupPath & "/help.pdf") Then
            Process.Start(Application.StartupPath & "/help.pdf")
        Else
            MsgBox("Không tìm thấy tài liệu")
        End If
    End Sub
End Class
