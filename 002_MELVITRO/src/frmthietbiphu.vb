' Lists each entry of the congtacphu table joined to its room in a grid, with a final column
' holding a clickable toggle label. Clicking that label calls HW.SetRelay or HW.ResetRelay with
' the row's bo_mach, cong and kenh. Only when the call returns True does it save the new state
' through congtacphu.Update and flip the row's state and label. The button swaps the grid between
' rooms with trang_thai = 1 and all rooms, and its own text records which filter the next click
' applies.
Option Compare Text
Imports MySql.Data.MySqlClient
Public Class frmthietbiphu
    Private Sub frmthietbiphu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The query's column order fixes the indexes 0 to 6 used below, and grid column 7 gets the
        ' built label, so the grid must keep this layout.
        Dim dt As DataTable = db.filltb("select ma_phong, ten_phong, bo_mach, cong, kenh, trangthai, ten from congtacphu inner join phong on congtacphu.maphong = phong.ma_phong order by ma_phong asc")

        dgv.Rows.Clear()


        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim s As String = "Bật"
                ' The label names the action that applies to the current state: for trangthai 1
                ' and ten "Quat" the cell reads "Tắt Quat", and for 0 it reads "Bật Quat".
                If dt.Rows(i)(5) = 1 Then
                    s = "Tắt"
                End If

                s &= " " & dt.Rows(i)(6)
                dgv.Rows.Add(dt.Rows(i)(0), dt.Rows(i)(1), dt.Rows(i)(2), dt.Rows(i)(3), dt.Rows(i)(4), dt.Rows(i)(5), dt.Rows(i)(6), s)
            Next
        End If
    End Sub

    Private Sub dgv_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        Dim bo_mach, cong, kenh, trangthai As Object
        ' RowIndex is -1 for header clicks, so only column 7 cells of data rows switch anything.
        If e.ColumnIndex = 7 AndAlso e.RowIndex >= 0 Then


            bo_mach = dgv.CurrentRow.Cells(2).Value
            cong = dgv.CurrentRow.Cells(3).Value
            kenh = dgv.CurrentRow.Cells(4).Value
            ' On failure the database and cells are left as they were, and the message repeats the
            ' current label.
            If dgv.CurrentRow.Cells(5).Value = 0 Then
                Dim b As Boolean = HW.SetRelay(bo_mach, cong, kenh)
                If b = True Then
                    congtacphu.Update(dgv.CurrentRow.Cells(0).Value, kenh, 1)
                    dgv.CurrentRow.Cells(5).Value = 1
                    dgv.CurrentRow.Cells(7).Value = "Tắt " & dgv.CurrentRow.Cells(6).Value
                Else
                    MsgBox(dgv.CurrentRow.Cells(7).Value & " Thất bại ")
                End If
            Else
                Dim b As Boolean = HW.ResetRelay(bo_mach, cong, kenh)
                If b = True Then
                    ' Writes 0 to mirror the branch above, keeping the stored state, cell 5 and
                    ' the label in step.
                    congtacphu.Update(dgv.CurrentRow.Cells(0).Value, kenh, 0)
                    dgv.CurrentRow.Cells(5).Value = 0
                    dgv.CurrentRow.Cells(7).Value = "Bật " & dgv.CurrentRow.Cells(6).Value
                Else
                    MsgBox(dgv.CurrentRow.Cells(7).Value & " Thất bại ")
                End If
            End If

        End If
    End Sub

    Private Sub btnchonphong_Click(sender As System.Object, e As System.EventArgs) Handles btnchonphong.Click
        ' Option Compare Text makes this string match case-insensitive.
        If btnchonphong.Text = "Phòng có khách" Then
            Dim dt As DataTable = db.filltb("select ma_phong, ten_phong, bo_mach, cong, kenh, trangthai, ten from congtacphu inner join phong on congtacphu.maphong = phong.ma_phong where trang_thai = 1 order by ma_phong asc")

            dgv.Rows.Clear()


            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    Dim s As String = "Bật"
                    If dt.Rows(i)(5) = 1 Then
                        s = "Tắt"
                    End If

                    s &= " " & dt.Rows(i)(6)
                    dgv.Rows.Add(dt.Rows(i)(0), dt.Rows(i)(1), dt.Rows(i)(2), dt.Rows(i)(3), dt.Rows(i)(4), dt.Rows(i)(5), dt.Rows(i)(6), s)
                Next
            End If
            ' Swapping the text makes the next click load every room.
            btnchonphong.Text = "Tất cả phòng"
        Else
            Dim dt As DataTable = db.filltb("select ma_phong, ten_phong, bo_mach, cong, kenh, trangthai, ten from congtacphu inner join phong on congtacphu.maphong = phong.ma_phong order by ma_phong asc")

            dgv.Rows.Clear()


            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    Dim s As String = "Bật"
                    If dt.Rows(i)(5) = 1 Then
                        s = "Tắt"
                    End If

                    s &= " " & dt.Rows(i)(6)
                    dgv.Rows.Add(dt.Rows(i)(0), dt.Rows(i)(1), dt.Rows(i)(2), dt.Rows(i)(3), dt.Rows(i)(4), dt.Rows(i)(5), dt.Rows(i)(6), s)
                Next
            End If
            btnchonphong.Text = "Phòng có khách"
        End If
    End Sub
End Class
