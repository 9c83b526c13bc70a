Option Compare Text
Imports System.Text.RegularExpressions

Partial Public Class frmkhach
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>Names of the custom customer fields (setting id 48, value2, split by ";").</summary>
    Dim tentruongcustom As String() = {}

    Private Sub frmkhach_Load(sender As Object, e As EventArgs) Handles Me.Load
        cbbnhomkhach.DataSource = db.filltb("select manhomkhach, tennhomkhach from nhomkhach")
        cbbnhomkhach.ValueMember = "manhomkhach"
        cbbnhomkhach.DisplayMember = "tennhomkhach"
        ' One row of dgvcustom per custom field, named in its row header.
        Dim dtcustom As DataTable = db.filltb("select value2 from setting where id = 48")
        If dtcustom.Rows.Count > 0 AndAlso dtcustom.Rows(0)(0).ToString <> "" Then tentruongcustom = Regex.Split(dtcustom.Rows(0)(0).ToString, ";")
        dgvcustom.Rows.Clear()
        For i As Integer = 0 To tentruongcustom.Length - 1
            dgvcustom.Rows.Add("")
            dgvcustom.Rows(i).HeaderCell.Value = tentruongcustom(i)
        Next
        ' A picker opened for suppliers or agents starts on that filter.
        If nhacungcap Then
            cbtimkiemindex = timkiemType.nhacungcap
        ElseIf daily Then
            cbtimkiemindex = timkiemType.daily
        ElseIf khachhang Then
            cbtimkiemindex = timkiemType.khachhang
        End If
        btnthoat.Visible = chonkhach
        chon.Visible = gopkhach
        btngopkhach.Enabled = gopkhach
        cbtimkiem.SelectedIndex = cbtimkiemindex
        If suamakhach <> 0 Then
            hienthi(" where makhach = " & CInt(suamakhach))
            dgv_find_str(suamakhach)
            If dgvdskhach.CurrentRow IsNot Nothing Then hienthongtin(dgvdskhach.CurrentRow.Index)
        Else
            txttimkiem_TextChanged(sender, e)
        End If
        dich(Me)
    End Sub

    ''' <summary>
    ''' Fills the grid from the customer table: the 21 columns of khach.filltb from cell 2 on, the
    ''' custom string ("index|value;...") spread into one column per custom field from cell 23.
    ''' </summary>
    Private Sub hienthi(ByVal wheresql As String, Optional ByVal timkiem As String = "")
        Dim sql As String = "select makhach as [Mã khách], cmnd_passport as [Số giấy tờ], hoten as [Họ tên], dienthoai as [Điện thoại], diachi as [Địa chỉ], nghenghiep as [Nghề nghiệp],ngaycap as [Ngày cấp giấy tờ], ngaysinh as [Ngày sinh], email as [Hộp thư], gioitinh as [Giới tính], ghichu as [Ghi chú], quoctich as [Quốc tịch], sovisa as [Số visa], thoihanvisa as [Thời hạn Visa], nguoitiepnhan as [Người tiếp nhận], tamtrutu as [Tạm trú từ ], tamtruden as [Tạm trú đến], khachhang as [Khách hàng], nhacungcap as [Nhà cung cấp], daily as [Đại lý], manhomkhach as [Mã Nhóm], custom from khach " & wheresql & " order by makhach desc"
        If db.DBtype = 0 Then sql = "select top 100 " & sql.Substring(7) Else sql &= " limit 100"
        dtdgv = db.filltb(sql, timkiem)
        For i As Integer = 0 To tentruongcustom.Length - 1
            If Not dtdgv.Columns.Contains(tentruongcustom(i)) Then dtdgv.Columns.Add(tentruongcustom(i), GetType(String))
        Next
        For Each r As DataRow In dtdgv.Rows
            For i As Integer = 0 To tentruongcustom.Length - 1
                r(tentruongcustom(i)) = ""
            Next
            For Each cap As String In r("custom").ToString.Split(";"c)
                Dim phan As String() = cap.Split("|"c)
                If phan.Length >= 2 AndAlso strtoint(phan(0), -1) >= 0 AndAlso strtoint(phan(0)) < tentruongcustom.Length Then r(tentruongcustom(strtoint(phan(0)))) = phan(1)
            Next
        Next
        dtdgv.Columns.Remove("custom")
        dgvdskhach.DataSource = dtdgv
        For c As Integer = 2 To dgvdskhach.ColumnCount - 1
            dgvdskhach.Columns(c).ReadOnly = True
        Next
        dgvdskhach.Columns(2).Width = 50
    End Sub

    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        Dim dk As String = ""
        Select Case cbtimkiem.SelectedIndex
            Case timkiemType.khachhang : dk = " khachhang = true "
            Case timkiemType.nhacungcap : dk = " nhacungcap = true "
            Case timkiemType.daily : dk = " daily = true "
        End Select
        If txttimkiem.Text.Trim <> "" Then
            If dk <> "" Then dk &= " and "
            dk &= " (hoten like @str or cmnd_passport like @str or dienthoai like @str) "
        End If
        If dk <> "" Then dk = " where " & dk
        hienthi(dk, "%" & txttimkiem.Text.Trim & "%")
    End Sub

    Private Sub cbtimkiem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtimkiem.SelectedIndexChanged
        txttimkiem_TextChanged(sender, e)
    End Sub

    ''' <summary>Selects the grid row whose customer id (cell 2) is makhach; no match leaves the selection.</summary>
    Private Sub dgv_find_str(ByVal makhach As Integer)
        For i As Integer = 0 To dgvdskhach.Rows.Count - 1
            If dgvdskhach.Rows(i).Cells(2).Value = makhach Then
                dgvdskhach.CurrentCell = dgvdskhach.Rows(i).Cells(2)
                dgvdskhach.CurrentRow.Cells(2).Selected = True
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Fills the edit fields from grid row i (the first-row block of btndienthongtin_Click).</summary>
    Private Sub hienthongtin(ByVal i As Integer)
        txtmakhach.Value = dgvdskhach.Rows(i).Cells(2).Value
        txtcmnd.Text = dgvdskhach.Rows(i).Cells(3).Value.ToString()
        txttenkh.Text = dgvdskhach.Rows(i).Cells(4).Value.ToString
        txtdienthoai.Text = dgvdskhach.Rows(i).Cells(5).Value.ToString
        txtdiachi.Text = dgvdskhach.Rows(i).Cells(6).Value.ToString
        txtnghenghiep.Text = dgvdskhach.Rows(i).Cells(7).Value.ToString
        Try
            Me.dtngaycap.Value = CType(dgvdskhach.Rows(i).Cells(8).Value, Date)
        Catch ex As Exception
            dtngaycap.Text = ""
        End Try
        Try
            Me.dtngaysinh.Value = CType(dgvdskhach.Rows(i).Cells(9).Value, Date)
        Catch ex As Exception
            dtngaysinh.Text = ""
        End Try
        Try
            Me.dtthoihanvisa.Value = CType(dgvdskhach.Rows(i).Cells(15).Value, Date)
        Catch ex As Exception
            dtthoihanvisa.Text = ""
        End Try
        Try
            Me.dttamtrutu.Value = CType(dgvdskhach.Rows(i).Cells(17).Value, Date)
        Catch ex As Exception
            dttamtrutu.Text = ""
        End Try
        Try
            Me.dttamtruden.Value = CType(dgvdskhach.Rows(i).Cells(18).Value, Date)
        Catch ex As Exception
            dttamtruden.Text = ""
        End Try
        txtemail.Text = dgvdskhach.Rows(i).Cells(10).Value.ToString
        cbgioitinh.Text = dgvdskhach.Rows(i).Cells(11).Value.ToString
        txtghichu.Text = dgvdskhach.Rows(i).Cells(12).Value.ToString
        cbquoctich.Text = dgvdskhach.Rows(i).Cells(13).Value.ToString
        txtsovisa.Text = dgvdskhach.Rows(i).Cells(14).Value.ToString
        txtnguoinhan.Text = dgvdskhach.Rows(i).Cells(16).Value.ToString
        cbkhachhang.Checked = dgvdskhach.Rows(i).Cells(19).Value
        cbncc.Checked = dgvdskhach.Rows(i).Cells(20).Value
        cbdaily.Checked = dgvdskhach.Rows(i).Cells(21).Value
        cbbnhomkhach.SelectedValue = dgvdskhach.Rows(i).Cells(22).Value
        If dgvdskhach.ColumnCount > 23 Then
            For c = 23 To dgvdskhach.ColumnCount - 1
                dgvcustom.Rows(c - 23).Cells(0).Value = dgvdskhach.Rows(i).Cells(c).Value.ToString()
            Next
        End If
        txtgdkh.Value = (nhom_khach.solanthuephong(txtmakhach.Value) + lohang.solanmuahang(txtmakhach.Value))
        txtgdncc.Value = lohang.solannhaphang(txtmakhach.Value)
        txtgdaily.Value = thuephong.solangioithieukhach(txtmakhach.Value)
    End Sub

    ''' <summary>The customer in the edit fields; makhach is the id it is saved under.</summary>
    Private Function khachtunhap(ByVal makhach As Integer) As khach
        Dim customs As String = ""
        For i As Integer = 0 To dgvcustom.RowCount - 1
            If i > 0 Then customs &= ";"
            customs &= i.ToString & "|" & Convert.ToString(dgvcustom.Rows(i).Cells(0).Value)
        Next
        Return New khach(txtcmnd.Text, txttenkh.Text, txtdiachi.Text, txtemail.Text, txtdienthoai.Text, cbgioitinh.Text, cbquoctich.Text,
                           txtghichu.Text, txtsovisa.Text, txtnguoinhan.Text, txtnghenghiep.Text, makhach, dtngaycap.Value, dtngaysinh.Value,
                           dtthoihanvisa.Value, dttamtrutu.Value, dttamtruden.Value, cbdaily.Checked, cbncc.Checked, cbkhachhang.Checked, customs, strtoint(Convert.ToString(cbbnhomkhach.SelectedValue)))
    End Function

    Private Sub btnedt_Click(sender As Object, e As EventArgs) Handles btnedt.Click
        Dim kh As khach = khachtunhap(0)
        kh.Insert()
        txtmakhach.Value = kh.makhach
        txttimkiem.Text = ""
        txttimkiem_TextChanged(sender, e)
        dgv_find_str(kh.makhach)
        thongbao("Thêm thành công")
    End Sub

    Private Sub btnsua_Click(sender As Object, e As EventArgs) Handles btnsua.Click
        If Not khach.kiemtra(txtmakhach.Value) Then
            thongbao("Chưa có khách hàng này")
            Exit Sub
        End If
        Dim kh As khach = khachtunhap(txtmakhach.Value)
        kh.Update()
        For i As Integer = 0 To dgvdskhach.Rows.Count - 1
            If dgvdskhach.Rows(i).Cells(2).Value = kh.makhach Then update_dgv(i)
        Next
        OK = True
        ' Opened to edit one guest (suamakhach): the caller reads the saved fields after closing.
        If suamakhach <> 0 Then
            Me.Close()
        Else
            thongbao("Cập nhật thành công")
        End If
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvdskhach_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvdskhach.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex > 1 Then hienthongtin(e.RowIndex)
    End Sub

    Private Sub dgvdskhach_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvdskhach.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim mk As Integer = strtoint(Convert.ToString(dgvdskhach.Rows(e.RowIndex).Cells(2).Value))
        If e.ColumnIndex = 0 Then
            ' A customer with stays or purchases keeps its history and cannot be deleted.
            If nhom_khach.solanthuephong(mk) + lohang.solanmuahang(mk) > 0 Then
                thongbao("Khách hàng đã có giao dịch, không thể xóa")
                Exit Sub
            End If
            If MsgBox(dich("Bạn có chắc chắn muốn xóa khách hàng") & " " & dgvdskhach.Rows(e.RowIndex).Cells(4).Value.ToString & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                khach.Delete(mk)
                nhatky.Insert(asset.taikhoan.taikhoan, "Xóa khách hàng " & dgvdskhach.Rows(e.RowIndex).Cells(4).Value.ToString, frmMAIN.ngaygio, 0, "", -1)
                txttimkiem_TextChanged(sender, e)
            End If
        ElseIf e.ColumnIndex = 1 Then
            dgvdskhach.Rows(e.RowIndex).Cells(1).Value = Not CBool(If(dgvdskhach.Rows(e.RowIndex).Cells(1).Value, False))
        End If
    End Sub

    Private Sub dgvdskhach_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvdskhach.CellDoubleClick
        ' In a picker a double click chooses the customer: callers read CurrentRow.Cells(2).
        If chonkhach And e.RowIndex >= 0 Then
            dgvdskhach.CurrentCell = dgvdskhach.Rows(e.RowIndex).Cells(2)
            makhach = dgvdskhach.Rows(e.RowIndex).Cells(2).Value
            OK = True
            Me.Close()
        End If
    End Sub

    Private Sub txtgdkh_DoubleClick(sender As Object, e As EventArgs) Handles txtgdkh.DoubleClick
        If khach.kiemtra(txtmakhach.Value) Then
            Dim fr As New frmchitietkhach()
            fr.makhach = txtmakhach.Value
            fr.ShowDialog()
            fr.Dispose()
        End If
    End Sub

    ''' <summary>The grid's data columns, from the customer id on, as a table for Excel.</summary>
    Private Function bangdulieu(ByVal cohang As Boolean) As DataTable
        Dim dt As New DataTable
        For c As Integer = 2 To dgvdskhach.ColumnCount - 1
            dt.Columns.Add(dgvdskhach.Columns(c).HeaderText, GetType(String))
        Next
        If cohang Then
            For i As Integer = 0 To dgvdskhach.Rows.Count - 1
                Dim r As DataRow = dt.NewRow
                For c As Integer = 2 To dgvdskhach.ColumnCount - 1
                    r(c - 2) = Convert.ToString(dgvdskhach.Rows(i).Cells(c).FormattedValue)
                Next
                dt.Rows.Add(r)
            Next
        End If
        Return dt
    End Function

    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        exportxls.export("danhsachkhach.xls", bangdulieu(True), {"Danh sách khách hàng", "", setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {}, False, True, "")
    End Sub

    ''' <summary>The import template: the grid's column headers on row 7, data typed from row 8.</summary>
    Private Sub LabelX18_Click(sender As Object, e As EventArgs) Handles LabelX18.Click
        exportxls.export("mauimportkhach.xls", bangdulieu(False), {"Danh sách khách hàng"}, New Integer() {}, False, True, "")
    End Sub

    ''' <summary>
    ''' Imports customers from a sheet laid out as the template (LabelX18): headers on row 7, one
    ''' customer a row from row 8, columns as the grid from "Số giấy tờ" on (column A is the id,
    ''' ignored). Rows without a name are skipped; the import ends at the first row with no name and
    ''' no id card after row 8.
    ''' </summary>
    Private Sub LabelX19_Click(sender As Object, e As EventArgs) Handles LabelX19.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Excel|*.xls;*.xlsx"
        If ofd.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim app As New Microsoft.Office.Interop.Excel.Application()
        Dim wb As Microsoft.Office.Interop.Excel.Workbook = app.Workbooks.Open(ofd.FileName)
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets(1)
        Dim dem As Integer = 0
        Dim hang As Integer = 8
        Do
            Dim cmnd As String = Convert.ToString(ws.Cells(hang, 2).Text).Trim
            Dim hoten As String = Convert.ToString(ws.Cells(hang, 3).Text).Trim
            If hoten = "" And cmnd = "" And hang > 8 Then Exit Do
            If hoten <> "" Then
                Dim kh As New khach(hoten, cmnd, Convert.ToString(ws.Cells(hang, 4).Text), Convert.ToString(ws.Cells(hang, 5).Text), Convert.ToString(ws.Cells(hang, 6).Text))
                kh.email = Convert.ToString(ws.Cells(hang, 9).Text)
                kh.gioitinh = Convert.ToString(ws.Cells(hang, 10).Text)
                kh.ghichu = Convert.ToString(ws.Cells(hang, 11).Text)
                kh.quoctich = Convert.ToString(ws.Cells(hang, 12).Text)
                kh.sovisa = Convert.ToString(ws.Cells(hang, 13).Text)
                kh.nguoitiepnhan = Convert.ToString(ws.Cells(hang, 15).Text)
                kh.Insert()
                dem += 1
            End If
            hang += 1
        Loop
        wb.Close(False)
        app.Quit()
        thongbao(dich("Đã nhập") & " " & dem & " " & dich("khách hàng"))
        txttimkiem_TextChanged(sender, e)
    End Sub

    ''' <summary>Merge mode: shows the tick column and the merge button, or hides them again.</summary>
    Private Sub LabelX20_Click(sender As Object, e As EventArgs) Handles LabelX20.Click
        gopkhach = Not gopkhach
        chon.Visible = gopkhach
        btngopkhach.Enabled = gopkhach
    End Sub
End Class
