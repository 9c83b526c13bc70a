' Discount codes are kept on this form. Loading fills the grid from the magiamgia table. Clicking
' a row copies its values into the editors. Saving writes the editors back and reloads the grid,
' and a click in the first grid column deletes a code. Each pair of radio buttons chooses between
' a percentage with a cap or a fixed amount only.
Option Compare Text

Imports DevComponents.DotNetBar

Public Class frmMaGiamGia
    Private Sub rdbpttienphong_CheckedChanged(sender As Object, e As EventArgs) Handles rdbpttienphong.CheckedChanged
        If rdbpttienphong.Checked Then
            txtpttienphong.Enabled = True
            txttienphong.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fixed-amount mode zeroes the percentage, so a stale value in the disabled box is not saved
    ''' with the code.
    ''' </summary>
    Private Sub rdbtienphong_CheckedChanged(sender As Object, e As EventArgs) Handles rdbtienphong.CheckedChanged
        If rdbtienphong.Checked Then
            txtpttienphong.Enabled = False
            txtpttienphong.Value = 0
            txttienphong.Enabled = True
        End If
    End Sub

    Private Sub rdbpttiendv_CheckedChanged(sender As Object, e As EventArgs) Handles rdbpttiendv.CheckedChanged
        If rdbpttiendv.Checked Then
            txtpttiendv.Enabled = True
            txttiendv.Enabled = True
        End If
    End Sub

    Private Sub rdbtiendv_CheckedChanged(sender As Object, e As EventArgs) Handles rdbtiendv.CheckedChanged
        If rdbtiendv.Checked Then
            txtpttiendv.Enabled = False
            txtpttiendv.Value = 0
            txttiendv.Enabled = True
        End If
    End Sub


    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If magiamgia.kiemtra(txtmagiamgia.Text) Then
            ' When kiemtra returns True for the entered code the record is updated, otherwise a
            ' new one is inserted; both paths convert the four amounts with CInt.
            Dim kh As New magiamgia(txtmagiamgia.Text, CInt(txtpttienphong.Value), CInt(txttienphong.Value), CInt(txtpttiendv.Value), CInt(txttiendv.Value), dtp1.Value, dtp2.Value)
            kh.Update()
        Else
            Dim kh As New magiamgia(txtmagiamgia.Text, CInt(txtpttienphong.Value), CInt(txttienphong.Value), CInt(txtpttiendv.Value), CInt(txttiendv.Value), dtp1.Value, dtp2.Value)
            kh.Insert()
        End If
        ' Calling the load handler re-queries the table, so the grid shows the result of either
        ' write.
        frmMaGiamGia_Load(sender, e)
    End Sub

    Private Sub frmMaGiamGia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The seven aliased query columns sit at grid indexes 1 to 7, after column 0, and the
        ' click handlers read them by position.
        dgvkhuvuc.DataSource = db.filltb("select magg as [Mã giảm giá], pttienphong as [Phần trăm Tiền phòng], tienphong as [Tiền phòng giảm tối đa], pttiendv as [Phần trăm tiền DV], tiendv as [DV giảm tối đa], batdau as [Từ], ketthuc as [Đến] from magiamgia")
    End Sub


    Private Sub dgvkhuvuc_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhuvuc.CellContentClick
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            If MsgBox(dich("Bạn muốn xóa mã giảm giá này phải không ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Xóa mã giảm giá")) = MsgBoxResult.Yes Then
                ' The key comes from cell 1 of the current row, and the row is removed from the
                ' grid directly without a reload.
                magiamgia.Delete(dgvkhuvuc.CurrentRow.Cells(1).Value.ToString)
                dgvkhuvuc.Rows.RemoveAt(e.RowIndex)
            End If
        End If
    End Sub

    Private Sub dgvkhuvuc_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvkhuvuc.CellClick
        ' Column 0 is skipped so that a delete click does not also load the row into the editors.
        If e.ColumnIndex > 0 AndAlso dgvkhuvuc.CurrentRow IsNot Nothing Then
            txtmagiamgia.Text = dgvkhuvuc.CurrentRow.Cells(1).Value
            txtpttienphong.Value = dgvkhuvuc.CurrentRow.Cells(2).Value
            txttienphong.Value = dgvkhuvuc.CurrentRow.Cells(3).Value
            txtpttiendv.Value = dgvkhuvuc.CurrentRow.Cells(4).Value
            txttiendv.Value = dgvkhuvuc.CurrentRow.Cells(5).Value
            dtp1.Value = dgvkhuvuc.CurrentRow.Cells(6).Value
            dtp2.Value = dgvkhuvuc.CurrentRow.Cells(7).Value
        End If
    End Sub
End Class
