Option Compare Text
''' <summary>
''' Rights of a user group: the phanquyen digit string on nhomnguoidung, one tick per right. The
''' accounts of the group use it while their own string is empty.
''' </summary>
Public Class frmphan_quyen_nhom
    Dim run As Boolean = False

    Private Sub frmphan_quyen_nhom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbbchon.DataSource = nhomnguoidung.filltb()
        cbbchon.ValueMember = nhomnguoidung._manhomnguoidung
        cbbchon.DisplayMember = nhomnguoidung._tennhom
        run = True
        hienquyen()
        dich(Me)
    End Sub

    Private Sub hienquyen()
        If cbbchon.SelectedIndex < 0 Then Exit Sub
        run = False
        Dim pq As String = New nhomnguoidung(CInt(cbbchon.SelectedValue)).phanquyen
        For i As Integer = 0 To clbquyen.Items.Count - 1
            clbquyen.SetItemChecked(i, getphanquyen(pq, i))
        Next
        run = True
    End Sub

    Private Sub cbbchon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbchon.SelectedIndexChanged
        If run Then hienquyen()
    End Sub

    Private Sub cktatca_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cktatca.CheckedChanged
        If Not run Then Exit Sub
        For i As Integer = 0 To clbquyen.Items.Count - 1
            clbquyen.SetItemChecked(i, cktatca.Checked)
        Next
    End Sub

    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        If cbbchon.SelectedIndex < 0 Then Exit Sub
        Dim nhom As New nhomnguoidung(CInt(cbbchon.SelectedValue))
        nhom.phanquyen = ""
        For i As Integer = 0 To clbquyen.Items.Count - 1
            nhom.phanquyen &= If(clbquyen.GetItemChecked(i), "1", "0")
        Next
        nhom.Update()
        thongbao("Lưu thành công")
    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
