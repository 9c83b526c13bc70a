' Shows a guest's stay history. On load, the form fills the guest combo box, preselects the guest
' given in makhach, and runs the same handler the combo box's DropDownClosed event uses. That
' handler counts the guest's checkout invoices with tlhd = 1. It then loads their invoice and
' rental details into the grid, replacing the numeric rental-type code with label text from
' Cac_ham_dung_chung.dich. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Public Class frmchitietkhach
    ''' <summary>
    ''' A value of 0 leaves the combo box on its default selection; any other value is matched
    ''' against the makhach column.
    ''' </summary>
    Public makhach As Integer = 0
    Private Sub frmchitietkhach_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Bounds = Screen.PrimaryScreen.Bounds
        cbbmakhach.DataSource = khach.fillconbobox("")
        cbbmakhach.ValueMember = "makhach"
        cbbmakhach.DisplayMember = "hoten"
        If Not makhach = 0 Then
            cbbmakhach.SelectedValue = makhach
        End If
        ' Called directly so the grid is filled when the form opens, without the user touching the
        ' combo box.
        cbbmakhach_DropDownClosed(sender, e)
        Cac_ham_dung_chung.dich(Me)

    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub cbbmakhach_DropDownClosed(sender As Object, e As EventArgs) Handles cbbmakhach.DropDownClosed
        ' With nothing selected, for example an empty guest list, the count and grid keep their
        ' previous contents.
        If cbbmakhach.SelectedIndex = -1 Then
            Exit Sub
        End If
        txtsolannghi.Text = 0
        ' Only the number of matching rows is used; the selected value is converted with CLng
        ' before being concatenated into the SQL.
        txtsolannghi.Text = db.filltb("select nhom_khach.makh from nhom_khach inner join hoa_don_tra_phong on (nhom_khach.ma_thue_phong = hoa_don_tra_phong.ma_hd and hoa_don_tra_phong.tlhd = 1 ) where nhom_khach.makh = " & CLng(cbbmakhach.SelectedValue)).Rows.Count
        Dim dt As DataTable = db.filltb("select hoa_don_tra_phong.so_hoa_don as [Số Hóa Đơn], hoa_don_tra_phong.ma_hd as[Mã HĐ], thue_phong.ma_phong as [Mã Phòng], thue_phong.nhan_phong as [Nhận Phòng], hoa_don_tra_phong.date as [Trả Phòng / Thanh Toán], thue_phong.hinh_thuc as [Hình thức],  hoa_don_tra_phong.tien_phong as [Tiền Phòng], hoa_don_tra_phong.tiendichvu as [Dịch Vụ], thue_phong.chuyen_phong as [Chuyển Phòng], thue_phong.phu_thu as [Phụ Thu], thue_phong.giam_tru as [Giảm trừ], hoa_don_tra_phong.dattruoc as [Đặt Trước], hoa_don_tra_phong.tongtien as [Tổng Tiền], hoa_don_tra_phong.tien_thanh_toan as [Nhân viên thu], hoa_don_tra_phong.no as [Còn Nợ], thue_phong.ghi_chu as [Ghi Chú Thuê Phòng], hoa_don_tra_phong.nhan_vien as [Nhân Viên], hoa_don_tra_phong.tt as [Thanh Toán], hoa_don_tra_phong.ghi_chu as [Ghi Chú Thanh Toán]  from ( nhom_khach inner join thue_phong on nhom_khach.ma_thue_phong = thue_phong.hd_thue ) inner join hoa_don_tra_phong on (nhom_khach.ma_thue_phong = hoa_don_tra_phong.ma_hd and hoa_don_tra_phong.tlhd = 1 ) where nhom_khach.makh = " & CLng(cbbmakhach.SelectedValue))
        ' Inserted at position 6, right after hinh_thuc at index 5, so the loop reads index 5 and
        ' writes index 6. Codes outside 1 to 5 leave the label empty.
        dt.Columns.Add(Cac_ham_dung_chung.dich("Hình thức thuê")).SetOrdinal(6)


        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1 Step 1
                If dt.Rows(i).Item(5).ToString = "1" Then dt.Rows(i).Item(6) = Cac_ham_dung_chung.dich("Nghỉ giờ")
                If dt.Rows(i).Item(5).ToString = "2" Then dt.Rows(i).Item(6) = Cac_ham_dung_chung.dich("Nghỉ qua đêm")
                If dt.Rows(i).Item(5).ToString = "3" Then dt.Rows(i).Item(6) = Cac_ham_dung_chung.dich("Nghỉ ngày đêm")
                If dt.Rows(i).Item(5).ToString = "4" Then dt.Rows(i).Item(6) = Cac_ham_dung_chung.dich("Nghỉ tuần")
                If dt.Rows(i).Item(5).ToString = "5" Then dt.Rows(i).Item(6) = Cac_ham_dung_chung.dich("Nghỉ tháng")
            Next

        End If
        ' Removing the raw code moves the label to index 5 and Tiền Phòng to 6, so columns 6 to 14
        ' (Tiền Phòng through Còn Nợ) get the money format.
        dt.Columns.RemoveAt(5)
        dgv.DataSource = dt
        ' With "#,###", 1500000 shows as 1,500,000 using the culture's group separator, and 0
        ' shows as an empty cell.
        dgv.Columns(6).DefaultCellStyle.Format = "#,###"
        dgv.Columns(7).DefaultCellStyle.Format = "#,###"
        dgv.Columns(8).DefaultCellStyle.Format = "#,###"
        dgv.Columns(9).DefaultCellStyle.Format = "#,###"
        dgv.Columns(10).DefaultCellStyle.Format = "#,###"
        dgv.Columns(11).DefaultCellStyle.Format = "#,###"
        dgv.Columns(12).DefaultCellStyle.Format = "#,###"
        dgv.Columns(13).DefaultCellStyle.Format = "#,###"
        dgv.Columns(14).DefaultCellStyle.Format = "#,###"
    End Sub
End Class
