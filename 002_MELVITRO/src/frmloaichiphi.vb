' Shows every row of the loaichiphi table in a grid and saves, deletes or picks an expense type
' from it. A save calls loaichiphi.Update or Insert and then reruns the Load handler, so the grid
' is rebuilt from the table. A click on a row copies its cells 1 and 2 into the code and name
' fields that the next save uses. Deletion from column 0 is refused while chi_phi still has rows
' with that code.
Option Compare Text
Imports MySql.Data.MySqlClient
Imports System.ComponentModel

Public Class frmloaichiphi
    ''' <summary>
    ''' Declared without a type, so it is Object; when True, a double-click on a data cell resets it
    ''' and closes the form.
    ''' </summary>
    Public chonloaichiphi = False

    Private Sub frmLoai_Phong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgvloaiphong.DataSource = db.filltb("select * from loaichiphi")

        dich(Me)
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        ' kiemtra decides the case: a code it reports as existing, such as 5, has its name
        ' updated, and any other code is inserted.
        If loaichiphi.kiemtra(txtmaloaichiphi.Value) = True Then

            loaichiphi.Update(txtmaloaichiphi.Value, txttenloaichiphi.Text)
        Else
            loaichiphi.Insert(txtmaloaichiphi.Value, txttenloaichiphi.Text)
        End If
        frmLoai_Phong_Load(sender, e)
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgvloaiphong_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvloaiphong.CellContentClick
        ' A click on the header row has RowIndex -1 and is ignored.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            ' One matching chi_phi row is enough to block the delete; only a count of zero reaches
            ' the confirmation.
            If db.filltb("select * from chi_phi where maloaichiphi = " & CInt(dgvloaiphong.CurrentRow.Cells(1).Value)).Rows.Count > 0 Then
                thongbao("Bạn không thể xóa loại chi phí này vì nó có thể gây lỗi dữ liệu.")
                Exit Sub
            End If
            If MsgBox(dich("Bạn muốn xóa loại phí này phải không ?"), vbQuestion + vbYesNo, dich("Xóa")) = vbYes Then
                loaichiphi.Delete(dgvloaiphong.CurrentRow.Cells(1).Value)
                ' The row is removed from the grid directly, without reloading the table.
                dgvloaiphong.Rows.RemoveAt(dgvloaiphong.CurrentRow.Index)
            End If
        End If
    End Sub

    Private Sub dgvloaiphong_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvloaiphong.CellClick
        If dgvloaiphong.CurrentRow Is Nothing Then Exit Sub

        txttenloaichiphi.Text = dgvloaiphong.CurrentRow.Cells(2).Value.ToString
        txtmaloaichiphi.Value = dgvloaiphong.CurrentRow.Cells(1).Value

    End Sub

    Private Sub dgvloaiphong_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvloaiphong.CellDoubleClick
        ' Column 0 is left out, so double-clicking the delete column never closes the form.
        If e.ColumnIndex > 0 And e.RowIndex >= 0 Then
            If chonloaichiphi Then
                chonloaichiphi = False
                Me.Close()
            End If

        End If
    End Sub

    Private Sub frmloaichiphi_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' quanlychinh 1 and 2 pick different online pages; any other value opens the same page as
        ' 2.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                Process.Start("https://help.vendor.example/hdbida/index.htm#t=Th%C3%AAm_lo%E1%BA%A1i_thu_chi.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://help.vendor.example/hdkara/index.htm#t=Th%C3%AAm_lo%E1%BA%A1i_thu_chi.htm")
            Else
                Process.Start("https://help.vendor.example/hdkara/index.htm#t=Th%C3%AAm_lo%E1%BA%A1i_thu_chi.htm")
            End If

        Else
            ' Offline, a value of 2 tries help2.pdf first, then help.pdf, and shows a message if
            ' neither exists.
            If IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            Else
                If IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                    Process.Start(Application.StartupPath & "/help.pdf")
                Else
                    MsgBox("Không tìm thấy tài liệu")
                End If

            End If
        End If
    End Sub

End Class
