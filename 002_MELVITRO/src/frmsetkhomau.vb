' Lets the user pick a warehouse with loaikho = 1 and edit, in a grid, a quantity for each sale
' service held for it, then writes the changes through khomau. Load fills the combo, adds one tab
' per category of nhaphang services, sets run and loads the grid. Each grid row keeps its loaded
' quantity in column 4 beside the editable one in column 2, and saving compares the two. The
' search text and the selected tab together decide which rows are visible.
Option Compare Text
Imports DevComponents.DotNetBar.Controls

Public Class frmsetkhomau
	''' <summary>
	''' Stays False until Load finishes, so the SelectedIndexChanged events raised while the combo
	''' is bound and given an index do not query the grid data.
	''' </summary>
	Dim run As Boolean = False
	Private Sub btnthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnthoat.Click
		Me.Close()
	End Sub

	Private Sub frmNhapHang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		cbloaikho.DataSource = danhsachkho.filltb("where loaikho = 1")
		cbloaikho.ValueMember = danhsachkho._makho
		cbloaikho.DisplayMember = danhsachkho._tenkho

		' With no matching warehouse, Load stops here with run still False, so no tabs are added
		' and the grid is never filled.
		If cbloaikho.Items.Count = 0 Then
			MsgBox(dich("Xin vui lòng tạo kho mẫu trước khi set kho ( trong danh sách kho )"))
			Exit Sub
		Else
			cbloaikho.SelectedIndex = 0
		End If
		If setting.tabsingleline Then
			SuperTabStrip1.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.SingleLine
		End If

		Dim dta = db.filltb("select chung_loai from dich_vu where nhaphang = true group by chung_loai")
		If dta.Rows.Count > 0 Then
			For i = 0 To dta.Rows.Count - 1
				' Categories equal to either of these translated texts get no tab of their own.
				If dta.Rows(i)(0).ToString <> dich("Tất cả") And dta.Rows(i)(0).ToString <> dich("Cho thuê") Then
					Dim tab As New DevComponents.DotNetBar.SuperTabItem
					tab.Text = dta.Rows(i)(0).ToString
					SuperTabStrip1.Tabs.Add(tab)
				End If
			Next
		End If
		dich(Me)
		run = True
		' Called directly because the combo events raised earlier in Load were ignored while run
		' was False.
		cbloaikho_SelectedIndexChanged(sender, e)
	End Sub

	Private Sub dgvnhaphang_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvnhaphang.DataError
		dgvnhaphang.CancelEdit()
	End Sub

	Private Sub btnluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnluu.Click
		If MsgBox(dich("Bạn chắc chắn muốn lưu lại phải không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Đồng ý")) = MsgBoxResult.No Then
			Exit Sub
		End If

		For i = 0 To dgvnhaphang.Rows.Count - 1
			' Unchanged rows are skipped. For example, loaded 0 and edited to 5 gives Insert,
			' loaded 5 and edited to 0 gives Delete, and loaded 3 and edited to 7 gives Update.
			If Not dgvnhaphang.Rows(i).Cells(2).Value = dgvnhaphang.Rows(i).Cells(4).Value Then
				If dgvnhaphang.Rows(i).Cells(2).Value = 0 Then
					khomau.Delete(dgvnhaphang.Rows(i).Cells(0).Value, cbloaikho.SelectedValue)
				ElseIf dgvnhaphang.Rows(i).Cells(4).Value = 0 Then
					khomau.Insert(dgvnhaphang.Rows(i).Cells(0).Value, dgvnhaphang.Rows(i).Cells(2).Value, cbloaikho.SelectedValue)
				Else
					khomau.Update(dgvnhaphang.Rows(i).Cells(0).Value, dgvnhaphang.Rows(i).Cells(2).Value, cbloaikho.SelectedValue)
				End If
			End If
		Next
		MsgBox("Set kho mẫu thành công")
		' Reloading resets column 4 to the saved values, so the next save compares against them.
		cbloaikho_SelectedIndexChanged(sender, e)
	End Sub

	Private Sub txttimkiem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttimkiem.TextChanged
		' A row holding the current cell cannot be hidden, so the current cell is cleared before
		' the loop.
		dgvnhaphang.CurrentCell = Nothing
		If dgvnhaphang.RowCount > 0 Then
			For r = 0 To dgvnhaphang.RowCount - 1 'search trong datagridview
				' Both sides pass through chuyensangkhongdau and ToUpper before the match. A
				' nonzero quantity in column 2 or 4 keeps a row shown whatever the search text or
				' tab.
				If chuyensangkhongdau(dgvnhaphang.Rows(r).Cells(1).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) Or strtoint(dgvnhaphang.Rows(r).Cells(2).Value.ToString) <> 0 Or strtoint(dgvnhaphang.Rows(r).Cells(4).Value.ToString) <> 0 Then
					If SuperTabStrip1.SelectedTab.Text = dich("Tất cả") Or strtoint(dgvnhaphang.Rows(r).Cells(2).Value.ToString) <> 0 Or strtoint(dgvnhaphang.Rows(r).Cells(4).Value.ToString) <> 0 Then
						dgvnhaphang.Rows(r).Visible = True
					ElseIf SuperTabStrip1.SelectedTab.Text = dich(dgvnhaphang.Rows(r).Tag.ToString) Then
						dgvnhaphang.Rows(r).Visible = True
					Else
						dgvnhaphang.Rows(r).Visible = False
					End If
				Else
					dgvnhaphang.Rows(r).Visible = False
				End If
			Next
		End If
	End Sub

	Private Sub cbloaikho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbloaikho.SelectedIndexChanged
		If run Then
			' The left join keeps every banhang service, including services with no khomau row for
			' this warehouse.
			Dim dta As DataTable = db.filltb("SELECT ma_dich_vu, ten_dich_vu, soluong, don_vi, chung_loai from dich_vu left join ( select * from khomau where makho = " & cbloaikho.SelectedValue & ") as KM on dich_vu.ma_dich_vu = KM.madichvu where banhang = true order by soluong desc")
			dgvnhaphang.Rows.Clear()
			For i = 0 To dta.Rows.Count - 1
				Dim sl = strtoint(dta.Rows(i)(2).ToString)
				' Rows.Add returns the new row's index, and that index is used to set the row's
				' Tag to the category.
				dgvnhaphang.Rows(dgvnhaphang.Rows.Add(dta.Rows(i)(0), dta.Rows(i)(1), sl, dta.Rows(i)(3), sl)).Tag = dta.Rows(i)(4).ToString
			Next
		End If
	End Sub

	Private Sub SuperTabStrip1_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabStrip1.SelectedTabChanged
		Try
			' Runs the search filter again, so row visibility follows the newly selected tab.
			txttimkiem_TextChanged(sender, e)
		Catch ex As Exception

		End Try
	End Sub
End Class
