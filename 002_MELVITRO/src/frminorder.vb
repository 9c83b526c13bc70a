' Shows the goods ordered for one room rental and prints them as an order slip. On load the grid
' sums each item over every type-2 lot named with the rental's id and joins the quantity from the
' newest such lot. The category and type combos hide grid rows that do not match, and the quantity
' combo switches between the total and newest-lot columns. Printing repeats the same filters on a
' copy of the table, adds line amounts and passes the result to the invoice builder. Option
' Compare Text makes the filter comparisons case-insensitive.
Option Compare Text

Public Class frminorder
    ''' <summary>
    ''' tp, p and lp must be set before the form is shown, because Load reads tp and printing passes
    ''' on all three.
    ''' </summary>
    Public tp As thuephong
    Public p As phong
    Public lp As loaiphong
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The two queries differ only in picking the newest lot, with TOP 1 for DBtype 0 and LIMIT
        ' 1 otherwise. Columns come out as 0 code, 1 name, 2 total, 3 newest-lot quantity, 4 unit,
        ' 5 price, 6 category and 7 type, and later code indexes them by these positions.
        If db.DBtype = 0 Then
            dgv_ban_hang.DataSource = db.filltb("select B.ma_dich_vu as [Mã hàng], B.ten_dich_vu as [Tên hàng], B.soluong as [Đã mua], C.so_luong as [Đã mua gần nhất], B.don_vi as [Đơn vị], B.don_gia as [Đơn giá], dich_vu.chung_loai as [Chủng loại], tentheloaihanghoa as [Thể loại] from ((( select ma_dich_vu, ten_dich_vu, sum(so_luong) as soluong , don_vi, don_gia, sum(thanh_tien) as thanh_tien from chi_tiet_lo_hang  inner  join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id  where tllohang = 2 and ten_lo_hang = @str group by ma_dich_vu, ten_dich_vu, don_vi, don_gia ) as B left join ( select ma_dich_vu, so_luong from chi_tiet_lo_hang inner join ( select top 1 id from lo_hang where tllohang = 2 and ten_lo_hang = @str order by id desc ) as A on chi_tiet_lo_hang.ma_lo_hang = A.id ) as C on B.ma_dich_vu = C.ma_dich_vu )  left join dich_vu on B.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ", tp.mathuephong)
        Else
            dgv_ban_hang.DataSource = db.filltb("select B.ma_dich_vu as [Mã hàng], B.ten_dich_vu as [Tên hàng], B.soluong as [Đã mua], C.so_luong as [Đã mua gần nhất], B.don_vi as [Đơn vị], B.don_gia as [Đơn giá], dich_vu.chung_loai as [Chủng loại], tentheloaihanghoa as [Thể loại] from ((( select ma_dich_vu, ten_dich_vu, sum(so_luong) as soluong , don_vi, don_gia, sum(thanh_tien) as thanh_tien from chi_tiet_lo_hang  inner  join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id  where tllohang = 2 and ten_lo_hang = @str group by ma_dich_vu, ten_dich_vu, don_vi, don_gia ) as B left join ( select ma_dich_vu, so_luong from chi_tiet_lo_hang inner join ( select id from lo_hang where tllohang = 2 and ten_lo_hang = @str order by id desc limit 1) as A on chi_tiet_lo_hang.ma_lo_hang = A.id ) as C on B.ma_dich_vu = C.ma_dich_vu )  left join dich_vu on B.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ", tp.mathuephong)
        End If

        cbngonngu.DataSource = mauhoadon.filltb
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu
        ' Index 1 defaults to the newest-lot quantity. The handler does nothing here because run
        ' is still False.
        cbchonsoluong.SelectedIndex = 1
        Dim rw As DataRow
        Dim dt2 As DataTable
        dt2 = db.filltb("select chung_loai from dich_vu group by chung_loai")

        ' The extra first row stands for every category, and the handlers treat SelectedIndex 0 as
        ' no filter.
        rw = dt2.NewRow
        rw.Item(0) = dich("Tất cả")
        dt2.Rows.InsertAt(rw, 0)
        cbbchungloai.DataSource = dt2
        cbbchungloai.DisplayMember = "chung_loai"
        cbbchungloai.ValueMember = "chung_loai"


        Dim dt As DataTable
        dt = theloaihanghoa.filltb

        rw = dt.NewRow
        rw.Item(0) = -1
        rw.Item(1) = dich("Tất cả")
        dt.Rows.InsertAt(rw, 0)

        cbbtheloai.DataSource = dt
        cbbtheloai.DisplayMember = theloaihanghoa._tentheloai
        cbbtheloai.ValueMember = theloaihanghoa._matheloai

        ckxemtruoc.Checked = setting.xemtruocin
        txtsoban.Value = setting.sobanin
        ' run is set only after every combo is bound, because binding raises SelectedIndexChanged
        ' before the grid filters can work.
        run = True

        cbchonsoluong_SelectedIndexChanged(sender, e)
        cbbchungloai_SelectedIndexChanged(sender, e)
    End Sub
    Dim run = False
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cbchonsoluong_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbchonsoluong.SelectedIndexChanged
        If run = True Then
            ' Index 0 shows the total column 2, and any other index shows the newest-lot column 3.
            If cbchonsoluong.SelectedIndex = 0 Then
                dgv_ban_hang.Columns(3).Visible = False
                dgv_ban_hang.Columns(2).Visible = True
            Else
                dgv_ban_hang.Columns(3).Visible = True
                dgv_ban_hang.Columns(2).Visible = False
            End If
        End If
    End Sub


    Private Sub cbbchungloai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbchungloai.SelectedIndexChanged
        If run = True Then
            If dgv_ban_hang.RowCount > 0 Then
                For i = 0 To dgv_ban_hang.RowCount - 1
                    ' The current cell is cleared first, because DataGridView refuses to hide the
                    ' row that holds it.
                    dgv_ban_hang.CurrentCell = Nothing
                    ' Each row is made visible again before it is tested, so loosening a filter
                    ' brings back rows hidden earlier.
                    dgv_ban_hang.Rows(i).Visible = True
                    If cbbchungloai.SelectedIndex <> 0 Then
                        If dgv_ban_hang.Rows(i).Cells(6).Value.ToString <> cbbchungloai.Text Then
                            dgv_ban_hang.Rows(i).Visible = False
                        End If
                    End If

                    If cbbtheloai.SelectedIndex <> 0 Then
                        If dgv_ban_hang.Rows(i).Cells(7).Value.ToString <> cbbtheloai.Text Then
                            dgv_ban_hang.Rows(i).Visible = False
                        End If
                    End If

                Next

            End If

        End If
    End Sub

    Private Sub cbbtheloai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbtheloai.SelectedIndexChanged
        ' Either combo reruns the combined filter, so both selections always apply together.
        cbbchungloai_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub btnin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnin.Click
        Dim dt As DataTable = dgv_ban_hang.DataSource
        ' The copy keeps the grid's bound table unchanged by the moves and removals below.
        Dim dgv As DataTable = dt.Copy

        ' Moving column 3 to ordinal 2 puts the newest-lot quantity at index 2, so the rest of the
        ' method reads the chosen quantity there.
        If cbchonsoluong.SelectedIndex <> 0 Then
            dgv.Columns(3).SetOrdinal(2)
        End If
        If dgv.Rows.Count > 0 Then
            ' The loop runs backwards, so RemoveAt never shifts a row that is still to be checked.
            For i = dgv.Rows.Count - 1 To 0 Step (-1)
                If strtodouble(dgv.Rows(i).Item(2).ToString) = 0 Then
                    dgv.Rows.RemoveAt(i)
                Else
                    If cbbchungloai.SelectedIndex <> 0 Then
                        If dgv.Rows(i).Item(6).ToString <> cbbchungloai.Text Then
                            dgv.Rows.RemoveAt(i)
                            Continue For
                        End If
                    End If
                    If cbbtheloai.SelectedIndex <> 0 Then
                        If dgv.Rows(i).Item(7).ToString <> cbbtheloai.Text Then
                            dgv.Rows.RemoveAt(i)
                            Continue For
                        End If
                    End If
                    ' Index 3 is overwritten with the line amount. For example, 3 at a price of
                    ' 20000 gives 60000.
                    dgv.Rows(i).Item(3) = dgv.Rows(i).Item(2) * dgv.Rows(i).Item(5)

                End If
            Next
        End If

        ' Moving the price to ordinal 2 and then removing columns 7, 6 and 0, in falling order so
        ' the indexes stay valid, leaves name, price, quantity, amount and unit.
        dgv.Columns(5).SetOrdinal(2)
        dgv.Columns.RemoveAt(7)
        dgv.Columns.RemoveAt(6)
        dgv.Columns.RemoveAt(0)
        taohoadon.InHoaDon_Order("order.html", p, "", tp, dgv, ckxemtruoc.Checked, txtsoban.Value, lp, cbngonngu.SelectedValue, lp.theloai, lp.maloaiphong)
    End Sub
End Class
