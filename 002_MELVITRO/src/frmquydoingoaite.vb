' Maintains the hinhthucthanhtoan table, where each row holds a code, a rate and a 0/1 kind chosen
' through cbloaitien. The Load handler fills the code combo and the grid from that table. Saving
' inserts or updates by code and then reruns the Load handler to refresh the form. Clicking the
' grid's first column deletes the row unless hoa_don_tra_phong still uses its code, while any
' other cell copies the row into the editors.
Option Compare Text
Imports DevComponents.DotNetBar
Imports System.ComponentModel

Public Class frmquydoingoaite

    Private Sub frmquydoingoaite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo lists existing codes, so picking one makes btnluu update that row rather than
        ' insert a new one.
        cbmangoaite.DataSource = db.filltb("select mangoaite from hinhthucthanhtoan")
        cbmangoaite.ValueMember = "mangoaite"
        cbmangoaite.DisplayMember = "mangoaite"
        ' Rerunning Load after a save or delete resets the kind to index 0, which re-enables the
        ' rate editor through SelectedIndexChanged.
        cbloaitien.SelectedIndex = 0
        loaddgv()
        LabelX1.Text = dich("Tỷ giá so với ") & setting.loaitien.ToString()
        dich(Me)
        dichitem(cbloaitien)
    End Sub
    Private Sub loaddgv()
        Dim table As DataTable = db.filltb("select * from hinhthucthanhtoan")
        dgvloaiphong.Rows.Clear()
        If table.Rows.Count > 0 Then
            For i = 0 To table.Rows.Count - 1
                ' Column 2 holds the kind: 0 shows one label, and any other value shows the second
                ' label with 1. Hidden grid column 4 keeps that 0 or 1 for the row-click handler.
                If table.Rows(i)(2) = 0 Then
                    dgvloaiphong.Rows.Add(dich("Xóa"), table.Rows(i)(0), table.Rows(i)(1), dich("Tiền mặt"), 0)
                Else
                    dgvloaiphong.Rows.Add(dich("Xóa"), table.Rows(i)(0), table.Rows(i)(1), dich("Tiền nợ"), 1)
                End If
            Next
        End If
    End Sub
    Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
        Me.Close()
        Exit Sub
    End Sub
    Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
        ' kiemtra on the typed code chooses insert or update, and the kind is stored as the combo
        ' index that loaddgv reads back.
        If hinhthucthanhtoan.kiemtra(cbmangoaite.Text) = False Then
            hinhthucthanhtoan.Insert(cbmangoaite.Text, txttygia.Value, cbloaitien.SelectedIndex)
        Else
            hinhthucthanhtoan.Update(cbmangoaite.Text, txttygia.Value, cbloaitien.SelectedIndex)
        End If
        frmquydoingoaite_Load(sender, e)
    End Sub

    Private Sub dgvloaiphong_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvloaiphong.CellContentClick
        ' Column 0 is the delete cell; clicks on the header row (index -1) are ignored.
        If e.RowIndex >= 0 And e.ColumnIndex = 0 Then
            Dim tb As DataTable = db.filltb("select * from hoa_don_tra_phong where mangoaite = @str", dgvloaiphong.Rows(e.RowIndex).Cells(1).Value.ToString)
            If tb.Rows.Count > 0 Then
                thongbao(dich("Không thể xóa ngoại tệ này"))
                Exit Sub
            Else
                hinhthucthanhtoan.Delete(dgvloaiphong.Rows(e.RowIndex).Cells(1).Value.ToString)
            End If
            frmquydoingoaite_Load(sender, e)
        ElseIf e.RowIndex >= 0 Then
            cbmangoaite.Text = dgvloaiphong.CurrentRow.Cells(1).Value.ToString
            txttygia.Value = dgvloaiphong.CurrentRow.Cells(2).Value
            ' The index is set after the rate, so a kind-1 row makes the handler overwrite the
            ' rate with 1.
            cbloaitien.SelectedIndex = dgvloaiphong.CurrentRow.Cells(4).Value
        End If
    End Sub

    Private Sub cbloaitien_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbloaitien.SelectedIndexChanged
        ' Kind 1 always uses rate 1, so input is locked.
        If cbloaitien.SelectedIndex = 1 Then
            txttygia.Value = 1
            txttygia.Enabled = False
            txttygia.IsInputReadOnly = True
        Else
            txttygia.IsInputReadOnly = False
            txttygia.Enabled = True
        End If
    End Sub

    Private Sub frmquydoingoaite_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        ' Cancelling stops the form's default help handling.
        e.Cancel = True
        ' The online page depends on license.quanlychinh, and values other than 1 open the same
        ' page.
        If IsConnectedToInternet() = True Then
            If license.quanlychinh = 1 Then
                Process.Start("https://huongdan.example/hdbida/index.htm#t=Th%C3%AAm_t%E1%BB%B7_gi%C3%A1.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://huongdan.example/hdkara/index.htm#t=Th%C3%AAm_t%E1%BB%B7_gi%C3%A1.htm")
            Else
                Process.Start("https://huongdan.example/hdkara/index.htm#t=Th%C3%AAm_t%E1%BB%B7_gi%C3%A1.htm")
            End If
        Else
            ' Offline, a help file suffixed with license.quanlychinh is preferred over the generic
            ' help.pdf.
            If System.IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf System.IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub

End Class
