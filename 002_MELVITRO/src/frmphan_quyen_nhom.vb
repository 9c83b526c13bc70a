Option Compare Text
''' <summary>
''' Rights of a user group: the phanquyen digit string on nhomnguoidung, one tick per right. The
''' accounts of the group use it while their own string is empty. frmphan_quyen shows the same list
''' for one account (napdanhsach, docquyen and luuquyen overridden).
''' </summary>
Public Class frmphan_quyen_nhom
    Protected run As Boolean = False

    Private Sub frmphan_quyen_nhom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        napdanhsach()
        run = True
        hienquyen()
        dich(Me)
    End Sub

    Protected Overridable Sub napdanhsach()
        cbbchon.DataSource = nhomnguoidung.filltb()
        cbbchon.ValueMember = nhomnguoidung._manhomnguoidung
        cbbchon.DisplayMember = nhomnguoidung._tennhom
    End Sub

    ''' <summary>
    ''' The rights string of the entry picked in cbbchon.
    ''' </summary>
    Protected Overridable Function docquyen() As String
        Return New nhomnguoidung(CInt(cbbchon.SelectedValue)).phanquyen
    End Function

    Private Sub hienquyen()
        If cbbchon.SelectedIndex < 0 Then Exit Sub
        run = False
        Dim pq As String = docquyen()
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

    ''' <summary>
    ''' The ticks as a rights string: digit i is 1 when right i is ticked.
    ''' </summary>
    Protected Function quyenchon() As String
        Dim pq As String = ""
        For i As Integer = 0 To clbquyen.Items.Count - 1
            pq &= If(clbquyen.GetItemChecked(i), "1", "0")
        Next
        Return pq
    End Function

    Protected Overridable Sub luuquyen()
        Dim nhom As New nhomnguoidung(CInt(cbbchon.SelectedValue))
        nhom.phanquyen = quyenchon()
        nhom.Update()
    End Sub

    Protected Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        If cbbchon.SelectedIndex < 0 Then Exit Sub
        luuquyen()
        thongbao("Lưu thành công")
    End Sub

    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
