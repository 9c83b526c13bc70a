Option Compare Text
''' <summary>
''' Rights of one account: the phanquyen digit string on nguoi_dung, one tick per right, read with
''' getphanquyen. An empty string makes phanquyen2 use the rights of the account's group.
''' </summary>
Public Class frmphan_quyen
    Dim run As Boolean = False

    Private Sub frmphan_quyen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbbchon.DataSource = nguoidung.filltb()
        cbbchon.ValueMember = nguoidung._taikhoan
        cbbchon.DisplayMember = nguoidung._tennguoidung
        run = True
        hienquyen()
        dich(Me)
    End Sub

    Private Sub hienquyen()
        If cbbchon.SelectedIndex < 0 Then Exit Sub
        run = False
        Dim dt As DataTable = db.filltb("select phanquyen, manhomnguoidung from nguoi_dung where tai_khoan = @str", cbbchon.SelectedValue.ToString)
        Dim pq As String = ""
        Dim manhom As Integer = 0
        If dt.Rows.Count > 0 Then
            pq = dt.Rows(0)(0).ToString
            manhom = strtoint(dt.Rows(0)(1).ToString)
        End If
        cktheonhom.Checked = (pq = "")
        If pq = "" And nhomnguoidung.kiemtra(manhom) Then
            pq = New nhomnguoidung(manhom).phanquyen
        End If
        For i As Integer = 0 To clbquyen.Items.Count - 1
            clbquyen.SetItemChecked(i, getphanquyen(pq, i))
        Next
        clbquyen.Enabled = Not cktheonhom.Checked
        cktatca.Enabled = Not cktheonhom.Checked
        run = True
    End Sub

    Private Sub cbbchon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbchon.SelectedIndexChanged
        If run Then hienquyen()
    End Sub

    Private Sub cktheonhom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cktheonhom.CheckedChanged
        clbquyen.Enabled = Not cktheonhom.Checked
        cktatca.Enabled = Not cktheonhom.Checked
    End Sub

    Private Sub cktatca_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cktatca.CheckedChanged
        If Not run Then Exit Sub
        For i As Integer = 0 To clbquyen.Items.Count - 1
            clbquyen.SetItemChecked(i, cktatca.Checked)
        Next
    End Sub

    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        If cbbchon.SelectedIndex < 0 Then Exit Sub
        ' Digit i is 1 when right i is ticked; the account takes it at its next login.
        Dim pq As String = ""
        If Not cktheonhom.Checked Then
            For i As Integer = 0 To clbquyen.Items.Count - 1
                pq &= If(clbquyen.GetItemChecked(i), "1", "0")
            Next
        End If
        nguoidung.Update(cbbchon.SelectedValue.ToString, pq)
        thongbao("Lưu thành công")
    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
