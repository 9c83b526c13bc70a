Option Compare Text

''' <summary>
''' Picks one sample store (danhsachkho with loaikho 1, filled in frmsetkhomau). makho stays 0
''' unless a store is chosen with btnok.
''' </summary>
Public Class frmchonkhomau
    Public makho As Integer = 0
    Dim run As Boolean = False

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        makho = 0
        Me.Close()
    End Sub

    Private Sub frmchonkhomau_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbkhomau.DataSource = danhsachkho.filltb("where loaikho = 1")
        cbbkhomau.ValueMember = danhsachkho._makho
        cbbkhomau.DisplayMember = danhsachkho._tenkho
        run = True
        cbbkhomau_SelectedIndexChanged(sender, e)
        dich(Me)
    End Sub

    Private Sub cbbkhomau_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbkhomau.SelectedIndexChanged
        If Not run Or cbbkhomau.SelectedValue Is Nothing Then Exit Sub
        Dim tbl As DataTable = db.filltb("select madichvu, ten_dich_vu, soluong, don_vi from dich_vu inner join khomau on dich_vu.ma_dich_vu = khomau.madichvu where makho = @str", cbbkhomau.SelectedValue.ToString)
        dgvkhomau.Rows.Clear()
        For i As Integer = 0 To tbl.Rows.Count - 1
            dgvkhomau.Rows.Add(tbl.Rows(i)(0), tbl.Rows(i)(1), tbl.Rows(i)(2), tbl.Rows(i)(3))
        Next
    End Sub

    Private Sub btnok_Click(sender As Object, e As EventArgs) Handles btnok.Click
        If cbbkhomau.SelectedValue IsNot Nothing Then makho = CInt(cbbkhomau.SelectedValue)
        Me.Close()
    End Sub
End Class
