''' <summary>
''' Copies the price string of one room type onto another room type of the same category. On load,
''' the source combo is filled with every room type. Each time the source dropdown closes, the
''' destination combo is rebuilt from the source's theloai, and Save is enabled only when that list
''' has entries. Saving writes the source's chuoigia onto the destination, persists it, and records
''' the change in the log.
''' </summary>
Public Class frmCopygiaphong
    Private Sub frmCopygiaphong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbmaloaiphong1.DataSource = loaiphong.filltb()
        cbbmaloaiphong1.DisplayMember = loaiphong._tenloaiphong
        cbbmaloaiphong1.ValueMember = loaiphong._maloaiphong
        If cbbmaloaiphong1.Items.Count = 0 Then
            Cac_ham_dung_chung.thongbao("Chưa có loại phòng")
            cbbmaloaiphong1.Enabled = False
            btnluu.Enabled = False
        Else
            ' Calling the handler directly fills the destination list for the initially selected
            ' source, because otherwise cbbmaloaiphong2 would stay empty until the user opens the
            ' dropdown.
            cbbmaloaiphong1_DropDownClosed(sender, e)
            Cac_ham_dung_chung.dich(Me)
        End If
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        Dim lp1 As New loaiphong(cbbmaloaiphong1.SelectedValue) ' copy từ
        Dim lp2 As New loaiphong(cbbmaloaiphong2.SelectedValue) ' dán tới
        ' Only chuoigia is transferred, and Update_chuoigia then persists it for the destination
        ' room type.
        lp2.chuoigia = lp1.chuoigia
        lp2.Update_chuoigia()
        nhatky.Insert(asset.taikhoan.taikhoan, "Sửa giá phòng : loại phòng " & lp2.maloaiphong & " - " & lp2.tenloaiphong, frmMAIN.ngaygio, 0, "", -1)
        tb.Text = Cac_ham_dung_chung.dich("Sao chép giá phòng thành công")
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub cbbmaloaiphong1_DropDownClosed(sender As Object, e As EventArgs) Handles cbbmaloaiphong1.DropDownClosed
        Dim lp1 As New loaiphong(cbbmaloaiphong1.SelectedValue) ' copy từ
        ' The destination choices are room types sharing the source's theloai, so the source
        ' itself also appears in this list.
        cbbmaloaiphong2.DataSource = loaiphong.filltb(" where theloai = " & lp1.theloai)
        cbbmaloaiphong2.DisplayMember = loaiphong._tenloaiphong
        cbbmaloaiphong2.ValueMember = loaiphong._maloaiphong
        If cbbmaloaiphong2.Items.Count = 0 Then
            Cac_ham_dung_chung.thongbao("Chưa có loại phòng")
            cbbmaloaiphong2.Enabled = False
            btnluu.Enabled = False
        Else
            ' Both controls are re-enabled here because an earlier empty result may have disabled
            ' them.
            cbbmaloaiphong2.Enabled = True
            btnluu.Enabled = True
        End If
    End Sub
End Class
