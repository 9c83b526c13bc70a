Option Compare Text
''' <summary>
''' Rights of one account: the phanquyen digit string on nguoi_dung, one tick per right, read with
''' getphanquyen. An empty string makes phanquyen2 use the rights of the account's group.
''' </summary>
Public Class frmphan_quyen
    Protected Overrides Sub napdanhsach()
        cbbchon.DataSource = nguoidung.filltb()
        cbbchon.ValueMember = nguoidung._taikhoan
        cbbchon.DisplayMember = nguoidung._tennguoidung
    End Sub

    Protected Overrides Function docquyen() As String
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
        clbquyen.Enabled = Not cktheonhom.Checked
        cktatca.Enabled = Not cktheonhom.Checked
        Return pq
    End Function

    Private Sub cktheonhom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cktheonhom.CheckedChanged
        clbquyen.Enabled = Not cktheonhom.Checked
        cktatca.Enabled = Not cktheonhom.Checked
    End Sub

    ''' <summary>
    ''' The account takes the ticks at its next login; with cktheonhom it keeps no string of its own.
    ''' </summary>
    Protected Overrides Sub luuquyen()
        nguoidung.Update(cbbchon.SelectedValue.ToString, If(cktheonhom.Checked, "", quyenchon()))
    End Sub
End Class
