Option Compare Text
Imports MELVITRO.Cac_ham_dung_chung
Public Class frmdocghithe

    Private Sub frmkhoathetu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid is emptied first because this handler is also re-run after card operations to
        ' rebuild the whole list from the database.
        dgv.Rows.Clear()
        Dim tb As DataTable
        ' Both queries are identical except for the remainder operator: DBtype 0 uses the "mod"
        ' keyword, while any other type uses "%". Rooms are kept when trang_thai mod 10 is 1 or 4,
        ' so a status of 21 or 14 qualifies but 12 does not. Rooms with an empty or null makhoa
        ' are dropped. Only card rows with xoa = 0 are joined, so a rental whose cards are all
        ' marked deleted comes back with a null card code.
        If db.DBtype = 0 Then
            tb = db.filltb("select iif(dat_phong.tendoan is null, 'Phòng lẻ', dat_phong.tendoan ) , A.ten_phong, A.ma_hd, A.makhoa, thetu.mathe, iif( thetu.hansudung is null, thue_phong.du_kien_tra , thetu.hansudung ), thue_phong.ma_phong   from  (((( select * from phong where trang_thai mod 10 = 1 or  trang_thai mod 10 = 4 order by ma_phong asc ) as A inner join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join thetu on ( A.ma_hd = thetu.mathuephong and thetu.xoa = 0 )) ) left join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong where A.makhoa <> '' and A.makhoa is not null")
        Else
            tb = db.filltb("select iif(dat_phong.tendoan is null, 'Phòng lẻ', dat_phong.tendoan ) , A.ten_phong, A.ma_hd, A.makhoa, thetu.mathe, iif( thetu.hansudung is null, thue_phong.du_kien_tra , thetu.hansudung ), thue_phong.ma_phong   from  (((( select * from phong where trang_thai % 10 = 1 or  trang_thai % 10 = 4 order by ma_phong asc ) as A inner join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join thetu on ( A.ma_hd = thetu.mathuephong and thetu.xoa = 0 )) ) left join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong where A.makhoa <> '' and A.makhoa is not null")
        End If
        mathecu.Visible = setting.ghinhieuthe
        ' Grid columns are filled as follows: 0 holds the group name or 'Phòng lẻ'; 1 the room
        ' name; 2 ma_hd; 3 makhoa; 4 the card code; 5 the card expiry, or the expected checkout
        ' when the card has none; 6 and 7 the action labels; 8 ma_phong.
        If tb.Rows.Count > 0 Then
            For i = 0 To tb.Rows.Count - 1
                ' A null card code from the left join becomes "" here, so the row gets only the
                ' column 6 write action and an empty column 7. A row with a code gets both the
                ' extend and delete labels.
                If tb.Rows(i).Item(4).ToString = "" Then
                    dgv.Rows.Add(New Object() {tb.Rows(i).Item(0), tb.Rows(i).Item(1), tb.Rows(i).Item(2), tb.Rows(i).Item(3), tb.Rows(i).Item(4), tb.Rows(i).Item(5), "Ghi thẻ mới", "", tb.Rows(i).Item(6)})
                Else
                    dgv.Rows.Add(New Object() {tb.Rows(i).Item(0), tb.Rows(i).Item(1), tb.Rows(i).Item(2), tb.Rows(i).Item(3), tb.Rows(i).Item(4), tb.Rows(i).Item(5), "Gia hạn thẻ", "Xóa thẻ", tb.Rows(i).Item(6)})
                End If
            Next
        End If

        ' This sets only the starting state. dgv_SelectionChanged later narrows it to rows that
        ' also carry a card code.
        btnbaomat.Enabled = phanquyen2(50)
        btnghinhieuthe.Enabled = setting.ghinhieuthe
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub dgv_khach_no_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellContentClick
        ' A RowIndex of -1 is a header click, which is excluded. Only columns 6 and 7 are acted on
        ' below.
        If e.ColumnIndex > 5 And e.RowIndex >= 0 Then 'theo dõi thao tác

            If e.ColumnIndex = 6 Then
                If MessageBox.Show("Bạn muốn " & dgv.Rows(e.RowIndex).Cells(6).Value.ToString & " cho " & dgv.Rows(e.RowIndex).Cells(1).Value.ToString & " phải không ?", dgv.Rows(e.RowIndex).Cells(6).Value.ToString, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                    ' An expiry already behind frmMAIN.ngaygio is moved to the next day at
                    ' setting.giocheckout hours. For example, with the clock at day D 15:30 and
                    ' giocheckout 12, TimeSpan(1, 12, 0, 0) yields day D+1 at 12:00. A later
                    ' expiry is kept as is.
                    If dgv.Rows(e.RowIndex).Cells(5).Value < frmMAIN.ngaygio Then
                        dgv.Rows(e.RowIndex).Cells(5).Value = frmMAIN.ngaygio.Date + New TimeSpan(1, CInt(setting.giocheckout), 0, 0)
                    End If

                    ' An empty column 4 means no active card, so a fresh card is written. On
                    ' success, mathe is placed in column 4, the expiry is saved to the rental
                    ' through Update_dukientra, and the row labels switch to the extend/delete
                    ' pair.
                    If dgv.Rows(e.RowIndex).Cells(4).Value.ToString = "" Then
                        Dim mathe As String = ""
                        If khoathetu.ghithemoi(dgv.Rows(e.RowIndex).Cells(2).Value.ToString(), dgv.Rows(e.RowIndex).Cells(3).Value.ToString(), CDate(dgv.Rows(e.RowIndex).Cells(5).Value), mathe) Then
                            thongbao(dgv.Rows(e.RowIndex).Cells(6).Value.ToString & " thành công.")
                            dgv.Rows(e.RowIndex).Cells(4).Value = mathe
                            thuephong.Update_dukientra(dgv.CurrentRow.Cells(2).Value.ToString, CDate(dgv.CurrentRow.Cells(5).Value))
                            dgv.Rows(e.RowIndex).Cells(6).Value = "Gia hạn thẻ"
                            dgv.Rows(e.RowIndex).Cells(7).Value = "Xóa thẻ"
                            ' This is called directly so the lost-card button reflects the card
                            ' code that now sits in column 4.
                            dgv_SelectionChanged(sender, e)
                        Else
                            MsgBox("Ghi thẻ mới thất bại. Vui lòng thử lại")
                        End If
                    Else
                        ' In multi-card mode, the card on the reader only needs to belong to this
                        ' rental (kiemtra_thecuaphong), not match column 4. The card is physically
                        ' erased and marked deleted before the rewrite. The grid is then fully
                        ' reloaded, because the shown card code may differ from the one that was
                        ' rewritten.
                        If setting.ghinhieuthe Then
                            Dim thecu As String = ""
                            If khoathetu.docthe(thecu) Then
                                If thetu.kiemtra_thecuaphong(thecu, dgv.Rows(e.RowIndex).Cells(2).Value.ToString) Then
                                    If khoathetu.xoathe Then
                                        thetu.Update_xoathe(thecu, dgv.Rows(e.RowIndex).Cells(2).Value.ToString)
                                        If khoathetu.ghithemoi(dgv.Rows(e.RowIndex).Cells(2).Value.ToString, dgv.Rows(e.RowIndex).Cells(3).Value.ToString, CDate(dgv.Rows(e.RowIndex).Cells(5).Value), thecu) Then
                                            frmkhoathetu_Load(sender, e)
                                            thongbao("Gia hạn thẻ thành công")
                                        Else
                                            MsgBox("Ghi thẻ thất bại")
                                        End If
                                    Else
                                        MsgBox("Xóa thẻ thất bại")
                                    End If
                                Else
                                    MsgBox("Vui lòng đặt đúng thẻ phòng.")
                                End If
                            Else
                                MsgBox("Không đọc được thẻ")
                            End If
                        Else
                            ' In single-card mode, the card read must equal the code in column 4.
                            ' Under Option Compare Text, that comparison ignores case. The old
                            ' record is marked deleted and the card is rewritten without a
                            ' separate erase call. The row is then updated in place instead of
                            ' reloaded.
                            Dim mathe As String = ""
                            If khoathetu.docthe(mathe) Then
                                If mathe = dgv.Rows(e.RowIndex).Cells(4).Value.ToString Then
                                    Dim thecu As String = mathe
                                    thetu.Update_xoathe(thecu, dgv.Rows(e.RowIndex).Cells(2).Value.ToString)
                                    If khoathetu.ghithemoi(dgv.Rows(e.RowIndex).Cells(2).Value.ToString, dgv.Rows(e.RowIndex).Cells(3).Value.ToString, CDate(dgv.Rows(e.RowIndex).Cells(5).Value), mathe) Then
                                        dgv.Rows(e.RowIndex).Cells(4).Value = mathe
                                        thuephong.Update_dukientra(dgv.CurrentRow.Cells(2).Value.ToString, CDate(dgv.CurrentRow.Cells(5).Value))
                                        dgv.Rows(e.RowIndex).Cells(6).Value = "Gia hạn thẻ"
                                        dgv.Rows(e.RowIndex).Cells(7).Value = "Xóa thẻ"
                                        thongbao("Gia hạn thẻ thành công")
                                        dgv_SelectionChanged(sender, e)
                                    Else
                                        MsgBox("Gia hạn thất bại")
                                    End If
                                Else
                                    MsgBox("Vui lòng đặt đúng thẻ phòng.")
                                End If
                            Else
                                MsgBox("Không đọc được thẻ")
                            End If
                        End If
                    End If
                End If
            End If

            ' Column 7 deletes the card. A row without a card code only shows a notice.
            If e.ColumnIndex = 7 Then
                If dgv.Rows(e.RowIndex).Cells(4).Value.ToString = "" Then
                    thongbao("Không có thao tác")
                Else
                    If MessageBox.Show("Bạn muốn " & dgv.Rows(e.RowIndex).Cells(7).Value.ToString & " cho " & dgv.Rows(e.RowIndex).Cells(1).Value.ToString & " phải không ?", dgv.Rows(e.RowIndex).Cells(6).Value.ToString, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                        ' This follows the same reader check as extending: multi-card mode
                        ' requires the card to belong to the rental and reloads the grid
                        ' afterward. Single-card mode requires an exact match with column 4 and
                        ' resets the row to its no-card state locally.
                        If setting.ghinhieuthe Then
                            Dim mathe As String = ""
                            If khoathetu.docthe(mathe) Then
                                If thetu.kiemtra_thecuaphong(mathe, dgv.Rows(e.RowIndex).Cells(2).Value.ToString) Then
                                    If khoathetu.xoathe Then
                                        thetu.Update_xoathe(mathe, dgv.Rows(e.RowIndex).Cells(2).Value.ToString)
                                        frmkhoathetu_Load(sender, e)
                                        thongbao("Xóa thẻ thành công")
                                    Else
                                        MsgBox("Xóa thẻ thất bại")
                                    End If
                                Else
                                    MsgBox("Vui lòng đặt đúng thẻ phòng.")
                                End If
                            Else
                                MsgBox("Không đọc được thẻ")
                            End If
                        Else
                            Dim mathe As String = ""
                            If khoathetu.docthe(mathe) Then
                                If mathe = dgv.Rows(e.RowIndex).Cells(4).Value.ToString() Then
                                    If khoathetu.xoathe Then
                                        thetu.Update_xoathe(mathe, dgv.Rows(e.RowIndex).Cells(2).Value.ToString)
                                        dgv.Rows(e.RowIndex).Cells(4).Value = ""
                                        dgv.Rows(e.RowIndex).Cells(6).Value = "Ghi thẻ mới"
                                        dgv.Rows(e.RowIndex).Cells(7).Value = ""
                                        thongbao("Xóa thẻ thành công")
                                        dgv_SelectionChanged(sender, e)
                                    Else
                                        MsgBox("Xóa thẻ thất bại")
                                    End If
                                Else
                                    MsgBox("Vui lòng đặt đúng thẻ phòng.")
                                End If
                            Else
                                MsgBox("Không đọc được thẻ")
                            End If
                        End If
                    End If
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Reporting a lost card requires the logged-in user's password. Its md5 hash must equal the
    ''' stored asset.taikhoan.matkhau. Any exception raised along the way is shown as a message box.
    ''' </summary>
    Private Sub btnbaomat_Click(sender As Object, e As EventArgs) Handles btnbaomat.Click
        Try
            If dgv.CurrentCell.RowIndex >= 0 Then
                Dim md As String = input_box("Hãy nhập mật khẩu dằng nhập tài khoản " & asset.taikhoan.taikhoan & " để đồng ý báo mất thẻ !", "Báo mất thẻ")
                If mahoa.md5(md) = asset.taikhoan.matkhau Then
                    ' The rental's cards are flagged through Update_matthe. The room then receives
                    ' the code returned by returnmakhoa_and_sttkhoa from its current makhoa.
                    ' Update_makhoa is given that new code together with the current one, and
                    ' column 3 is updated to match.
                    thetu.Update_matthe(dgv.CurrentRow.Cells(2).Value.ToString)
                    Dim mapcu As String = Cac_ham_dung_chung.returnmakhoa_and_sttkhoa(dgv.CurrentRow.Cells(3).Value.ToString)
                    phong.Update_makhoa(mapcu, dgv.CurrentRow.Cells(3).Value.ToString)
                    dgv.CurrentRow.Cells(3).Value = mapcu
                    ' The log entry needs column 8 (ma_phong) to parse as an integer for CInt, and
                    ' it records ma_hd from column 2.
                    nhatky.Insert(asset.taikhoan.taikhoan, "Mất thẻ từ " + dgv.CurrentRow.Cells(1).Value.ToString, frmMAIN.ngaygio, CInt(dgv.CurrentRow.Cells(8).Value.ToString), dgv.CurrentRow.Cells(2).Value.ToString, -1)
                    Cac_ham_dung_chung.thongbao("Báo mất thành công.")
                    ' In multi-card mode, other cards of the rental may still be listed, so the
                    ' grid is rebuilt. Otherwise, the row is reset to the no-card state.
                    If setting.ghinhieuthe Then
                        frmkhoathetu_Load(sender, e)
                    Else
                        dgv.CurrentRow.Cells(4).Value = ""
                        dgv.CurrentRow.Cells(6).Value = "Ghi thẻ mới"
                        dgv.CurrentRow.Cells(7).Value = ""
                    End If
                Else
                    Cac_ham_dung_chung.thongbao("Mật khẩu không đúng")
                End If
            Else
                Cac_ham_dung_chung.thongbao("Vui lòng chọn phòng")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is also called directly after grid edits, not only on selection changes. The button is
    ''' enabled only when permission 50 is granted and the current row has a card code, so rows
    ''' without a card cannot be reported lost.
    ''' </summary>
    Private Sub dgv_SelectionChanged(sender As Object, e As EventArgs) Handles dgv.SelectionChanged
        If dgv.CurrentCell IsNot Nothing AndAlso dgv.CurrentCell.RowIndex >= 0 Then
            If Cac_ham_dung_chung.phanquyen2(50) And dgv.CurrentRow.Cells(4).Value.ToString <> "" Then
                btnbaomat.Enabled = True
            Else
                btnbaomat.Enabled = False
            End If
        Else
            btnbaomat.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This writes an additional card for the current row without reading, checking or erasing any
    ''' existing card. On success, it saves the row's expiry to the rental and reloads the grid so
    ''' the new card shows.
    ''' </summary>
    Private Sub btnghinhieuthe_Click(sender As Object, e As EventArgs) Handles btnghinhieuthe.Click
        ' Ghi thêm thẻ
        Dim mathe As String = ""
        If dgv.CurrentRow Is Nothing Then Exit Sub
        If khoathetu.ghithemoi(dgv.CurrentRow.Cells(2).Value.ToString(), dgv.CurrentRow.Cells(3).Value.ToString(), CDate(dgv.CurrentRow.Cells(5).Value), mathe) Then
            Cac_ham_dung_chung.thongbao("Ghi thêm thẻ mới thành công.")
            thuephong.Update_dukientra(dgv.CurrentRow.Cells(2).Value.ToString, CDate(dgv.CurrentRow.Cells(5).Value))
            frmkhoathetu_Load(sender, e)
        End If
    End Sub

End Class
