Option Compare Text
Imports System.Text.RegularExpressions

Partial Public Class frmhanghoa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Codes of the items changed directly in the grid since it was loaded; btnsuanhieu saves them.
    ''' </summary>
    Dim dasua As New List(Of Integer)

    Private Sub frmhanghoa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        filltheloai()
        cbchungloai.DataSource = db.filltb("select chung_loai from dich_vu group by chung_loai")
        cbchungloai.ValueMember = "chung_loai"
        cbchungloai.DisplayMember = "chung_loai"
        cbdonvi.DataSource = db.filltb("select don_vi from dich_vu group by don_vi")
        cbdonvi.ValueMember = "don_vi"
        cbdonvi.DisplayMember = "don_vi"
        txtmadichvu.Value = dichvu.taoma()

        dgv.AutoGenerateColumns = False
        napdulieu()

        ' Renting out (feature 2) and barcodes (feature 5) are shown only when they are on.
        GroupPanel3.Visible = chucnang(setting.type_chucnang.thuedo)
        txtmavach.Visible = chucnang(setting.type_chucnang.mavach) : LabelX16.Visible = chucnang(setting.type_chucnang.mavach)
        mavach.Visible = chucnang(setting.type_chucnang.mavach) : MenuinmavachToolStripMenuItem.Visible = chucnang(setting.type_chucnang.mavach)
        ckbchothue_CheckedChanged(sender, e)
        dich(Me)
    End Sub

    Private Sub filltheloai()
        cbtheloai.DataSource = theloaihanghoa.filltb()
        cbtheloai.ValueMember = theloaihanghoa._matheloai
        cbtheloai.DisplayMember = theloaihanghoa._tentheloai
        cbbtheloaidgv.DataSource = theloaihanghoa.filltb()
        cbbtheloaidgv.ValueMember = theloaihanghoa._matheloai
        cbbtheloaidgv.DisplayMember = theloaihanghoa._tentheloai
    End Sub

    ''' <summary>
    ''' Reloads the list from dich_vu and applies the search text again.
    ''' </summary>
    Private Sub napdulieu()
        dgv.DataSource = dichvu.filltb()
        dasua.Clear()
        txttimkiem_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The rental string read by giachothue and chitietlohang.filltbkhoban: price per hour or per
    ''' time; rounding unit; rounding (0 up, 1 to the nearest); minutes not charged; minimum charge;
    ''' price per day; unit (Giờ, Ngày, Lần). An item not for rent has an empty string.
    ''' </summary>
    Private Function chuoichothue() As String
        If Not ckbchothue.Checked Then Return ""
        Return txtgia1h.Value & ";" & txtdonvilamtro.Value & ";" & IIf(ckblamtronlen.Checked, 0, 1) & ";" & txtthoigiantre.Value & ";" & txttienmoban.Value & ";" & txtgiangay.Value & ";" & cbdonvithue.Text
    End Function

    Private Sub hienchuoichothue(ByVal chuoi As String)
        Dim s() As String = Regex.Split(chuoi, ";")
        If s.Length >= 7 Then
            ckbchothue.Checked = True
            txtgia1h.Value = strtoint(s(0)) : txtdonvilamtro.Value = strtoint(s(1))
            ckblamtronlen.Checked = s(2) = "0" : ckblamtronchinhxac.Checked = s(2) <> "0"
            txtthoigiantre.Value = strtoint(s(3)) : txttienmoban.Value = strtoint(s(4)) : txtgiangay.Value = strtoint(s(5))
            cbdonvithue.SelectedIndex = cbdonvithue.FindStringExact(s(6))
        Else
            ckbchothue.Checked = False
            txtgia1h.Value = 0 : txtdonvilamtro.Value = 0 : txtthoigiantre.Value = 0 : txttienmoban.Value = 0 : txtgiangay.Value = 0
        End If
    End Sub

    Private Function laybool(ByVal v As Object) As Boolean
        If v Is Nothing OrElse IsDBNull(v) Then Return False
        Return CBool(v)
    End Function

    ''' <summary>
    ''' The item's picture is img\dv\&lt;code&gt;.jpg, where the quick-sale screen looks for it.
    ''' </summary>
    Private Function duongdananh(ByVal ma As Integer) As String
        Return Application.StartupPath & "\img\dv\" & ma & ".jpg"
    End Function

    Private Function docanh(ByVal file As String) As Image
        Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(file)))
    End Function

    Private Sub luuanh(ByVal ma As Integer)
        If link <> "" AndAlso IO.File.Exists(link) Then
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(duongdananh(ma)))
            Using anh As Image = docanh(link)
                anh.Save(duongdananh(ma), Imaging.ImageFormat.Jpeg)
            End Using
        End If
        link = ""
    End Sub

    Private Sub logohh_Click(sender As Object, e As EventArgs) Handles logohh.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            link = OpenFileDialog1.FileName
            logohh.Image = docanh(link)
        End If
    End Sub

    Private Sub ckbchothue_CheckedChanged(sender As Object, e As EventArgs) Handles ckbchothue.CheckedChanged
        For Each c As Control In GroupPanel3.Controls
            If c IsNot ckbchothue Then c.Enabled = ckbchothue.Checked
        Next
    End Sub

    Private Sub ckblamtronlen_CheckedChanged(sender As Object, e As EventArgs) Handles ckblamtronlen.CheckedChanged
        If ckblamtronlen.Checked Then ckblamtronchinhxac.Checked = False
    End Sub

    Private Sub ckblamtronchinhxac_CheckedChanged(sender As Object, e As EventArgs) Handles ckblamtronchinhxac.CheckedChanged
        If ckblamtronchinhxac.Checked Then ckblamtronlen.Checked = False
    End Sub

    Private Sub dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Or e.ColumnIndex = xoa.Index Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        txtmadichvu.Value = strtoint(r.Cells(Column1.Index).Value.ToString)
        txttendichvu.Text = r.Cells(Column2.Index).Value.ToString
        txtdongia.Value = CInt(strtodouble(r.Cells(Column4.Index).Value.ToString))
        cbdonvi.Text = r.Cells(Column3.Index).Value.ToString
        cbchungloai.Text = r.Cells(Column5.Index).Value.ToString
        cbtheloai.SelectedValue = r.Cells(cbbtheloaidgv.Index).Value
        cbnhaphang.Checked = laybool(r.Cells(Column6.Index).Value)
        cbbanhang.Checked = laybool(r.Cells(Column7.Index).Value)
        cbthaydoigia.Checked = laybool(r.Cells(Column8.Index).Value)
        cbnguyenlieu.Checked = laybool(r.Cells(Column9.Index).Value)
        cbsanpham.Checked = laybool(r.Cells(Column10.Index).Value)
        ckbinhoadon.Checked = laybool(r.Cells(Column11.Index).Value)
        txtgiavon.Value = CInt(strtodouble(r.Cells(giavon.Index).Value.ToString))
        txtmavach.Text = r.Cells(mavach.Index).Value.ToString
        hienchuoichothue(r.Cells(chothue.Index).Value.ToString)
        link = ""
        If IO.File.Exists(duongdananh(txtmadichvu.Value)) Then logohh.Image = docanh(duongdananh(txtmadichvu.Value)) Else logohh.Image = Nothing
    End Sub

    ''' <summary>
    ''' Add: the code must be new and not 0 (as in frmTaoHangNhanh).
    ''' </summary>
    Private Sub btnedt_Click(sender As Object, e As EventArgs) Handles btnedt.Click
        tb.Text = ""
        If dichvu.kiemtra(txtmadichvu.Value) Or txtmadichvu.Value = 0 Then
            Cac_ham_dung_chung.MsgBox("Mã hàng đã tồn tại. Vui lòng chọn mã khác")
            txtmadichvu.Value = dichvu.taoma()
            Exit Sub
        End If
        Dim dv As New dichvu(txtmadichvu.Value, txtdongia.Value, cbtheloai.SelectedValue, txttendichvu.Text.Trim, cbdonvi.Text, cbchungloai.Text, cbnhaphang.Checked, cbbanhang.Checked, cbthaydoigia.Checked, cbnguyenlieu.Checked, cbsanpham.Checked, ckbinhoadon.Checked, chuoichothue(), 1, cbdonvi.Text, txtgiavon.Value, txtmavach.Text.Trim)
        dv.Insert()
        luuanh(dv.madichvu)
        nhatky.Insert(asset.taikhoan.taikhoan, "Thêm hàng hóa mã " & dv.madichvu, frmMAIN.ngaygio, 0, "", -1)
        napdulieu()
        txtmadichvu.Value = dichvu.taoma()
        tb.Text = dich("Đã thêm hàng hóa")
    End Sub

    Private Sub btnsua_Click(sender As Object, e As EventArgs) Handles btnsua.Click
        tb.Text = ""
        If Not dichvu.kiemtra(txtmadichvu.Value) Then tb.Text = dich("Mã hàng không tồn tại") : Exit Sub
        dichvu.Update(txtmadichvu.Value, txtdongia.Value, cbtheloai.SelectedValue, txttendichvu.Text.Trim, cbdonvi.Text, cbchungloai.Text, cbnhaphang.Checked, cbbanhang.Checked, cbthaydoigia.Checked, cbnguyenlieu.Checked, cbsanpham.Checked, ckbinhoadon.Checked, chuoichothue(), txtgiavon.Value, txtmavach.Text.Trim)
        luuanh(txtmadichvu.Value)
        nhatky.Insert(asset.taikhoan.taikhoan, "Sửa hàng hóa mã " & txtmadichvu.Value, frmMAIN.ngaygio, 0, "", -1)
        napdulieu()
        tb.Text = dich("Đã sửa hàng hóa")
    End Sub

    Private Sub dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex >= 0 And e.ColumnIndex = xoa.Index Then
            Dim ma As Integer = strtoint(dgv.Rows(e.RowIndex).Cells(Column1.Index).Value.ToString)
            If Cac_ham_dung_chung.MsgBox(dich("Bạn muốn xóa hàng hóa này phải không ?"), vbQuestion + vbYesNo, dich("Xóa hàng hóa")) = vbYes Then
                dichvu.Delete(ma)
                nhatky.Insert(asset.taikhoan.taikhoan, "Xóa hàng hóa mã " & ma, frmMAIN.ngaygio, 0, "", -1)
                napdulieu()
            End If
        End If
    End Sub

    Private Sub dgv_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellValueChanged
        If e.RowIndex < 0 Then Exit Sub
        Dim ma As Integer = strtoint(dgv.Rows(e.RowIndex).Cells(Column1.Index).Value.ToString)
        If Not dasua.Contains(ma) Then dasua.Add(ma)
    End Sub

    ''' <summary>
    ''' Saves the items changed directly in the grid (price, kind, barcode, flags, cost).
    ''' </summary>
    Private Sub btnsuanhieu_Click(sender As Object, e As EventArgs) Handles btnsuanhieu.Click
        tb.Text = ""
        dgv.EndEdit()
        If dasua.Count = 0 Then tb.Text = dich("Bạn chưa có thay đổi nào") : Exit Sub
        For Each r As DataGridViewRow In dgv.Rows
            Dim ma As Integer = strtoint(r.Cells(Column1.Index).Value.ToString)
            If dasua.Contains(ma) Then
                dichvu.Update(ma, CInt(strtodouble(r.Cells(Column4.Index).Value.ToString)), strtoint(r.Cells(cbbtheloaidgv.Index).Value.ToString), r.Cells(Column2.Index).Value.ToString, r.Cells(Column3.Index).Value.ToString, r.Cells(Column5.Index).Value.ToString, laybool(r.Cells(Column6.Index).Value), laybool(r.Cells(Column7.Index).Value), laybool(r.Cells(Column8.Index).Value), laybool(r.Cells(Column9.Index).Value), laybool(r.Cells(Column10.Index).Value), laybool(r.Cells(Column11.Index).Value), r.Cells(chothue.Index).Value.ToString, CInt(strtodouble(r.Cells(giavon.Index).Value.ToString)), r.Cells(mavach.Index).Value.ToString)
                nhatky.Insert(asset.taikhoan.taikhoan, "Sửa hàng hóa mã " & ma, frmMAIN.ngaygio, 0, "", -1)
            End If
        Next
        napdulieu()
        tb.Text = dich("Cập nhật thành công")
    End Sub

    Private Sub btntheloai_Click(sender As Object, e As EventArgs) Handles btntheloai.Click
        Dim f As New frmtheloai
        f.ShowDialog()
        f.Dispose()
        filltheloai()
    End Sub

    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        Dim dt As DataTable = dgvtodatatable(dgv)
        ' The first column is the delete button.
        dt.Columns.RemoveAt(0)
        exportxls.export("hanghoa.xls", dt, New String() {"Danh sách hàng hóa", "", setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {}, True, True, "")
    End Sub

    ''' <summary>
    ''' Filters by name or kind (containing the text) or by exact code or barcode.
    ''' </summary>
    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        Dim dt As DataTable = TryCast(dgv.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim s As String = txttimkiem.Text.Replace("'", "''").Replace("[", "").Replace("]", "").Replace("%", "").Replace("*", "")
        If s = "" Then
            dt.DefaultView.RowFilter = ""
        Else
            dt.DefaultView.RowFilter = "[" & dichvu._tendichvu & "] like '%" & s & "%' or [" & dichvu._chungloai & "] like '%" & s & "%' or convert([" & dichvu._madichvu & "], 'System.String') = '" & s & "' or [" & dichvu._mavach & "] = '" & s & "'"
        End If
    End Sub

    ''' <summary>
    ''' Prints barcode labels for the selected items, one of each (frmInMaVach takes the count).
    ''' </summary>
    Private Sub MenuinmavachToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuinmavachToolStripMenuItem.Click
        Dim f As New frmInMaVach
        Dim dachon As New List(Of Integer)
        For Each c As DataGridViewCell In dgv.SelectedCells
            If Not dachon.Contains(c.RowIndex) Then dachon.Add(c.RowIndex)
        Next
        dachon.Sort()
        For Each i As Integer In dachon
            Dim r As DataGridViewRow = dgv.Rows(i)
            f.dgv.Rows.Add(r.Cells(Column2.Index).Value.ToString, r.Cells(mavach.Index).Value.ToString, r.Cells(Column4.Index).Value, 1)
        Next
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Gives the selected item a new code. When the new code is already an item, the two are merged:
    ''' the stock lines, recipes and provisional bills of the old code move to the new one and the
    ''' old item is removed (the Update_gopmahang members).
    ''' </summary>
    Private Sub ĐổiMãHàngHóaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ĐổiMãHàngHóaToolStripMenuItem.Click
        If dgv.CurrentRow Is Nothing Then Exit Sub
        Dim macu As Integer = strtoint(dgv.CurrentRow.Cells(Column1.Index).Value.ToString)
        Dim mamoi As Integer = strtoint(input_box(dich("Nhập mã hàng hóa mới"), dich("Đổi mã hàng hóa")))
        If mamoi <= 0 Or mamoi = macu Then Exit Sub
        Dim hoi As String = dich("Đổi mã hàng hóa") & " " & macu & " => " & mamoi
        If dichvu.kiemtra(mamoi) Then hoi = dich("Mã hàng đã tồn tại. Gộp hàng hóa") & " " & macu & " => " & mamoi
        If Cac_ham_dung_chung.MsgBox(hoi & " ?", vbQuestion + vbYesNo, dich("Đổi mã hàng hóa")) = vbYes Then
            chitietlohang.Update_gopmahang(mamoi, macu)
            chebien.Update_gopmahang(mamoi, macu)
            hdintamtinh.Update_gopmahang(mamoi, macu)
            dichvu.Update_gopmahang(mamoi, macu)
            nhatky.Insert(asset.taikhoan.taikhoan, "Đổi mã hàng hóa " & macu & " thành " & mamoi, frmMAIN.ngaygio, 0, "", -1)
            napdulieu()
        End If
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
