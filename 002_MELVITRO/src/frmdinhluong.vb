' A recipe editor that lists the items flagged sanpham and, for the selected one, every item
' flagged nguyenlieu together with its amount from the chebien table. Each ingredient row keeps
' the loaded amount twice: once in editable column 2 and once in column 4 as a baseline. Saving
' compares the two columns and sends only changed rows to chebien. The endload flag keeps
' selection changes from loading ingredients until Load has finished configuring the product grid.
' Two search boxes filter the grids by row visibility only.
Option Compare Text
Imports DevComponents.DotNetBar
Public Class frmdinhluong
    ''' <summary>
    ''' Starts False, so SelectionChanged events raised while the product grid is bound during Load
    ''' are ignored.
    ''' </summary>
    Dim endload As Object = False
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If Me.dgvnguyenlieu.RowCount > 0 Then
            For i As Integer = 0 To Me.dgvnguyenlieu.RowCount - 1
                ' Column 4 is the hidden copy of each quantity as last loaded or saved, so only rows
                ' whose edited amount differs from it are written back.
                If Cac_ham_dung_chung.strtodouble(dgvnguyenlieu.Rows(i).Cells(2).Value.ToString) <> Cac_ham_dung_chung.strtodouble(dgvnguyenlieu.Rows(i).Cells(4).Value.ToString) Then
                    ' Example: a baseline of 0 edited to 2.5 calls Insert, 2.5 edited to 0 calls
                    ' Delete, and 2.5 edited to 3 calls Update.
                    If Cac_ham_dung_chung.strtodouble(dgvnguyenlieu.Rows(i).Cells(2).Value.ToString) = 0 Then
                        chebien.Delete(Me.dgvsanpham.CurrentRow.Cells(0).Value, Me.dgvnguyenlieu.Rows(i).Cells(0).Value)
                    ElseIf Cac_ham_dung_chung.strtodouble(dgvnguyenlieu.Rows(i).Cells(4).Value.ToString) = 0 Then
                        chebien.Insert(Me.dgvsanpham.CurrentRow.Cells(0).Value, Me.dgvnguyenlieu.Rows(i).Cells(0).Value, Me.dgvnguyenlieu.Rows(i).Cells(2).Value)
                    Else
                        chebien.Update(Me.dgvsanpham.CurrentRow.Cells(0).Value, Me.dgvnguyenlieu.Rows(i).Cells(0).Value, Me.dgvnguyenlieu.Rows(i).Cells(2).Value)

                    End If
                    ' Moving the baseline up to the saved value stops a second save from sending
                    ' the same row again.
                    Me.dgvnguyenlieu.Rows(i).Cells(4).Value = Me.dgvnguyenlieu.Rows(i).Cells(2).Value
                End If
            Next
        End If
        ' Shown even when no row changed or the ingredient grid is empty.
        Cac_ham_dung_chung.thongbao("Cập nhật định lượng thành công")
    End Sub

    Private Sub frmchuyenkhonoibo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.dgvsanpham.DataSource = db.filltb("select ma_dich_vu , ten_dich_vu as [Tên sản phẩm], don_vi as [Đơn vị] from dich_vu where sanpham = true")



        ' With no products the whole form is disabled, and neither endload nor the ingredient grid
        ' is ever set up.
        If Me.dgvsanpham.RowCount = 0 Then
            Cac_ham_dung_chung.thongbao("Chưa có sản phẩm cần chế biến")
            Me.Enabled = False
        Else

            dgvsanpham.Columns(0).Visible = False
            dgvsanpham.Columns(1).ReadOnly = True
            dgvsanpham.Columns(2).ReadOnly = True

            If dgvsanpham.RowCount > 0 Then
                ' Column 1 is used because column 0 was just hidden, and a hidden column cannot
                ' hold the current cell.
                dgvsanpham.CurrentCell = dgvsanpham(1, 0)
                lbtensp.Text = "Nhập công thức chế biến cho : 1 " + dgvsanpham.CurrentRow.Cells(2).Value.ToString & " " & dgvsanpham.CurrentRow.Cells(1).Value.ToString.ToUpper
            End If


            endload = True
            ' Needed because the handler returned early while endload was still False.
            dgvsanpham_SelectionChanged(sender, e)
            Cac_ham_dung_chung.dich(Me)
        End If

    End Sub

    Private Sub dgvsanpham_SelectionChanged(sender As Object, e As EventArgs) Handles dgvsanpham.SelectionChanged
        If endload Then
            ' The label shows the unit from column 2 and the upper-cased name from column 1.
            If dgvsanpham.CurrentRow.Index >= 0 Then
                lbtensp.Text = "Nhập công thức chế biến cho : 1 " + dgvsanpham.CurrentRow.Cells(2).Value.ToString & " " & dgvsanpham.CurrentRow.Cells(1).Value.ToString.ToUpper
            End If
            Try
                ' Rows are rebuilt on every product change, so unsaved edits for the previous
                ' product are discarded.
                Me.dgvnguyenlieu.Rows.Clear()
                ' The left join keeps every ingredient, even one with no chebien row for this
                ' product. Such an ingredient gets an empty quantity, which the save logic treats
                ' as the zero baseline.
                Dim db_kho As DataTable = db.filltb("select ma_dich_vu , ten_dich_vu as [Tên nguyên liệu], soluong as [Số lượng], don_vi as [Đơn vị] from dich_vu left join chebien on ( dich_vu.ma_dich_vu = chebien.manguyenlieu and masanpham = " & CInt(dgvsanpham.CurrentRow.Cells(0).Value) & ") where nguyenlieu = true ")
                If db_kho.Rows.Count > 0 Then
                    For i As Integer = 0 To db_kho.Rows.Count - 1
                        ' The quantity goes into column 2 for editing and into column 4 as the
                        ' unchanged baseline.
                        dgvnguyenlieu.Rows.Add(db_kho.Rows(i)(0), db_kho.Rows(i)(1), db_kho.Rows(i)(2), db_kho.Rows(i)(3), db_kho.Rows(i)(2))
                    Next
                End If

            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub txttimkiem_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged
        If Me.txttimkiem.Text <> "" Then
            If Me.dgvsanpham.RowCount > 0 Then

                For i As Integer = 0 To Me.dgvsanpham.RowCount - 1

                    ' The current row always stays visible, because DataGridView refuses to hide
                    ' the row that holds the current cell.
                    Dim tim = Cac_ham_dung_chung.chuyensangkhongdau(Me.dgvsanpham.Rows(i).Cells(1).Value.ToString).ToUpper.Contains(Cac_ham_dung_chung.chuyensangkhongdau(txttimkiem.Text).ToUpper) Or i = Me.dgvsanpham.CurrentRow.Index
                    If tim = True Then
                        Me.dgvsanpham.Rows(i).Visible = True
                    Else
                        Me.dgvsanpham.Rows(i).Visible = False
                    End If
                Next
            End If
        Else
            ' Empty search text shows every product again.
            If Me.dgvsanpham.RowCount > 0 Then

                For i As Integer = 0 To Me.dgvsanpham.RowCount - 1
                    Me.dgvsanpham.Rows(i).Visible = True
                Next
            End If
        End If
    End Sub


    Private Sub txttimkiem2_TextChanged(sender As Object, e As EventArgs) Handles txttimkiem2.TextChanged
        ' Clearing the current cell lets any ingredient row, including the one just edited, be
        ' hidden.
        dgvnguyenlieu.CurrentCell = Nothing
        If Me.txttimkiem2.Text <> "" Then
            If Me.dgvnguyenlieu.RowCount > 0 Then

                For i As Integer = 0 To Me.dgvnguyenlieu.RowCount - 1

                    ' A row whose amount differs from its baseline stays visible whatever the
                    ' filter, so pending edits remain in view before saving.
                    Dim tim = Cac_ham_dung_chung.chuyensangkhongdau(Me.dgvnguyenlieu.Rows(i).Cells(1).Value.ToString).ToUpper.Contains(Cac_ham_dung_chung.chuyensangkhongdau(txttimkiem2.Text).ToUpper) Or Cac_ham_dung_chung.strtodouble(Me.dgvnguyenlieu.Rows(i).Cells(2).Value.ToString) <> Cac_ham_dung_chung.strtodouble(Me.dgvnguyenlieu.Rows(i).Cells(4).Value.ToString)
                    If tim = True Then
                        Me.dgvnguyenlieu.Rows(i).Visible = True
                    Else
                        Me.dgvnguyenlieu.Rows(i).Visible = False
                    End If
                Next
            End If
        Else
            If Me.dgvnguyenlieu.RowCount > 0 Then

                For i As Integer = 0 To Me.dgvnguyenlieu.RowCount - 1
                    Me.dgvnguyenlieu.Rows(i).Visible = True
                Next
            End If
        End If
    End Sub
End Class
