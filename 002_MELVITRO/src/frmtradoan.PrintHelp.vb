' Builds a provisional bill for a group from the room grid and prints it, starts a pay-later
' checkout, and opens help online or from local PDF files. Values from the dgvphong grid are read
' by cell position into a DataTable, which is passed to InHoaDontamtinh_tradoan together with the
' form's checkbox and combo box choices. The pay-later button sets the shared thanhtoansau field
' before it calls thanhtoan.
Imports System.IO

Partial Public Class frmtradoan
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub btnintamtinh_Click(sender As Object, e As EventArgs) Handles btnintamtinh.Click


        ' The columns are filled by position in Rows.Add below, so their order must match the
        ' order of the values passed there.
        Dim dtdat As DataTable = New DataTable()
        dtdat.Columns.Add("maphong", GetType(Integer))
        dtdat.Columns.Add("tenphong", GetType(String))
        dtdat.Columns.Add("nhanphong", GetType(Date))
        dtdat.Columns.Add("traphong", GetType(Date))
        dtdat.Columns.Add("phuthu", GetType(Double))
        dtdat.Columns.Add("giamtru", GetType(Double))
        dtdat.Columns.Add("sohoadon", GetType(String))
        dtdat.Columns.Add("tienthanhtoan", GetType(Double))
        dtdat.Columns.Add("datetraphong", GetType(Date))
        dtdat.Columns.Add("tienphong", GetType(Double))
        dtdat.Columns.Add("tiendichvu", GetType(Double))
        dtdat.Columns.Add("dattruoc", GetType(Double))
        dtdat.Columns.Add("tongtien", GetType(Double))
        dtdat.Columns.Add("no", GetType(Double))
        dtdat.Columns.Add("vat", GetType(Double))
        dtdat.Columns.Add("congno", GetType(Double))
        dtdat.Columns.Add("tenloaiphong", GetType(String))
        dtdat.Columns.Add("chuyenphong", GetType(Double))
        If dgvphong.Rows.Count > 0 Then
            For i As Integer = 0 To dgvphong.Rows.Count - 1
                ' The vat value is the sum of the cells chosen by the two checkboxes. With cell 4
                ' = 500000 and cell 5 = 200000, both checked gives 700000, only the room box gives
                ' 500000, and neither gives 0.
                Dim datapoint As Double = 0
                If ckbvatdichvu.Checked = True Then datapoint += dgvphong.Rows(i).Cells(5).Value
                If ckbvattienphong.Checked = True Then datapoint += dgvphong.Rows(i).Cells(4).Value
                ' tongtien is cell 9 plus cell 10, for example 1000000 + 3000000 = 4000000.
                ' traphong and datetraphong both take frmMAIN.ngaygio, sohoadon is "0", and no is
                ' 0.
                dtdat.Rows.Add(dgvphong.Rows(i).Cells(1).Value, dgvphong.Rows(i).Cells(3).Value.ToString, dgvphong.Rows(i).Cells(15).Value, frmMAIN.ngaygio, dgvphong.Rows(i).Cells(7).Value, dgvphong.Rows(i).Cells(8).Value, "0", dgvphong.Rows(i).Cells(10).Value, frmMAIN.ngaygio, dgvphong.Rows(i).Cells(4).Value, dgvphong.Rows(i).Cells(5).Value, dgvphong.Rows(i).Cells(9).Value, dgvphong.Rows(i).Cells(9).Value + dgvphong.Rows(i).Cells(10).Value, 0, datapoint, dgvphong.Rows(i).Cells(12).Value, dgvphong.Rows(i).Cells(16).Value.ToString, dgvphong.Rows(i).Cells(6).Value)
            Next
        End If
        ' conno stays 0 unless ckbcongno is checked. It is an Integer, so txtcongno.Value is
        ' converted to a whole number.
        Dim conno As Integer = 0
        If ckbcongno.Checked = True Then conno = txtcongno.Value
        InHoaDontamtinh_tradoan("hoadondoan.html", CInt(cbtendoan.SelectedValue), 0, ckxemtruoc.Checked, txtsoban.Value, {CStr(cbngonngu.SelectedValue)}, dtdat, conno)

    End Sub

    Private Sub btnthanhtoansau_Click(sender As Object, e As EventArgs) Handles btnthanhtoansau.Click
        ' The flag is set before thanhtoan is called, and this handler never resets it.
        thanhtoansau = True
        thanhtoan()
    End Sub

    Private Sub frmtradoan_HelpButtonClicked(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' With a connection, the help page opens in the default handler whatever the value of
        ' quanlychinh.
        If IsConnectedToInternet() Then
            If quanlychinh = 1 Then
                Process.Start("https://help.example/hdhotel/index.htm#t=Tr%E1%BA%A3_%C4%91o%C3%A0n.htm")
            ElseIf quanlychinh = 2 Then
                Process.Start("https://help.example/hdhotel/index.htm#t=Tr%E1%BA%A3_%C4%91o%C3%A0n.htm")
            Else
                Process.Start("https://help.example/hdhotel/index.htm#t=Tr%E1%BA%A3_%C4%91o%C3%A0n.htm")
            End If
        Else

        ' Offline, help<quanlychinh>.pdf in the startup folder is tried first (help2.pdf when
        ' quanlychinh is 2), then help.pdf. A message is shown if neither exists.
        If File.Exists(Application.StartupPath & "/help" & quanlychinh & ".pdf") Then
            Process.Start(Application.StartupPath & "/help" & quanlychinh & ".pdf")
        ElseIf File.Exists(Application.StartupPath & "/help" & ".pdf") Then
            Process.Start(Application.StartupPath & "/help" & ".pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
