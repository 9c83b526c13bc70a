Option Compare Text

''' <summary>
''' Which items each store may sell (table lockho, used when setting.lockho is on): a ticked item is
''' a lockho row for the chosen store.
''' </summary>
Public Class frmlockho
    Dim run As Boolean = False

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmlockho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbloaikho.DataSource = danhsachkho.filltb
        cbloaikho.ValueMember = danhsachkho._makho
        cbloaikho.DisplayMember = danhsachkho._tenkho
        dich(Me)
        run = True
        loaddgv()
    End Sub

    Private Sub loaddgv()
        If Not run Or cbloaikho.SelectedValue Is Nothing Then Exit Sub
        Dim dta As DataTable = db.filltb("select ma_dich_vu, ten_dich_vu, don_vi, chung_loai, LK.madichvu from dich_vu left join ( select madichvu from lockho where makho = @str ) as LK on dich_vu.ma_dich_vu = LK.madichvu where banhang = true order by ten_dich_vu", cbloaikho.SelectedValue.ToString)
        dgvlockho.Rows.Clear()
        For i = 0 To dta.Rows.Count - 1
            Dim co As Boolean = Not IsDBNull(dta.Rows(i)(4))
            ' The last, hidden column keeps the state as loaded, so only changes are saved.
            dgvlockho.Rows.Add(co, dta.Rows(i)(0), dta.Rows(i)(1), dta.Rows(i)(2), dta.Rows(i)(3), co)
        Next
        txttimkiem_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub cbloaikho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbloaikho.SelectedIndexChanged
        loaddgv()
    End Sub

    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        dgvlockho.CurrentCell = Nothing
        For r = 0 To dgvlockho.RowCount - 1
            dgvlockho.Rows(r).Visible = chuyensangkhongdau(dgvlockho.Rows(r).Cells(2).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper)
        Next
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If cbloaikho.SelectedValue Is Nothing Then Exit Sub
        luu()
        thongbao("Lưu thành công")
        loaddgv()
    End Sub

    ''' <summary>
    ''' Writes the ticks changed in the grid as lockho rows of the chosen store.
    ''' </summary>
    Friend Sub luu()
        dgvlockho.EndEdit()
        Dim makho As Integer = CInt(cbloaikho.SelectedValue)
        For i = 0 To dgvlockho.Rows.Count - 1
            Dim co As Boolean = CBool(dgvlockho.Rows(i).Cells(0).Value)
            If co <> CBool(dgvlockho.Rows(i).Cells(5).Value) Then
                If co Then
                    tblockho.Insert(makho, CInt(dgvlockho.Rows(i).Cells(1).Value))
                Else
                    tblockho.Delete(makho, CInt(dgvlockho.Rows(i).Cells(1).Value))
                End If
            End If
        Next
        nhatky.Insert(asset.taikhoan.taikhoan, "Sửa hàng bán ở kho " & cbloaikho.Text, frmMAIN.ngaygio, 0, "", -1)
    End Sub
End Class
