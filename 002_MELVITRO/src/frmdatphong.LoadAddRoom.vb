' Loads the booking form and keeps its grid of chosen rooms, dgvphong, free of time clashes. On
' load it fills dgvthemphong with the rooms of the current theloai and binds the lookup combos. It
' then either reloads the booking being edited, or creates a new code and adds every room listed
' in dsmaphong. Rooms reach dgvphong through btnadd_Click (from the room list) or btnadd (by
' code). Both add or re-date a row only after a btnadd_check overload finds no overlapping
' thue_phong record for dtp1–dtp2. Option Compare Text makes string comparisons such as the
' booking-code test in hasotherbooking case-insensitive.
Option Compare Text
Imports System.Text.RegularExpressions
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Partial Public Class frmdatphong
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub frmdatphong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dichitem(cbbchonhd)
        ' When license.quanlychinh is 1 or 4, "phòng" becomes "bàn" in only these listed captions
        ' and grid headers, so any other caption containing the word is left unchanged.
        If license.quanlychinh = 1 Or license.quanlychinh = 4 Then
            LabelX1.Text = LabelX1.Text.Replace("phòng", "bàn")
            LabelX5.Text = LabelX5.Text.Replace("phòng", "bàn")
            Me.Text = Me.Text.Replace("phòng", "bàn")
            btnluu.Text = btnluu.Text.Replace("phòng", "bàn")
            GroupPanel2.Text = GroupPanel2.Text.Replace("phòng", "bàn")
            dgvthemphong.Columns(2).HeaderText = dgvthemphong.Columns(2).HeaderText.Replace("phòng", "bàn")
            dgvphong.Columns(2).HeaderText = dgvphong.Columns(2).HeaderText.Replace("phòng", "bàn")
            dgvphong.Columns(3).HeaderText = dgvphong.Columns(3).HeaderText.Replace("phòng", "bàn")
        End If
        ' theloai is concatenated into the SQL. Rows come back ordered by ma_phong and fill
        ' dgvthemphong as code, name, an empty third cell, then trang_thai.
        Dim tb0 As DataTable = db.filltb("select ma_phong, ten_phong, trang_thai from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where theloai = " & theloai & " order by ma_phong asc ")
        If tb0.Rows.Count > 0 Then
            For d As Integer = 0 To tb0.Rows.Count - 1
                dgvthemphong.Rows.Add(tb0.Rows(d)(0), tb0.Rows(d)(1), "", tb0.Rows(d)(2))
            Next
        End If
        cbtendoan.DataSource = datphong.fillcbtendoan
        cbtendoan.ValueMember = "tendoan"
        cbtendoan.DisplayMember = "tendoan"
        cbtendoan.SelectedIndex = -1

        cbnguon.DataSource = datphong.fillcbnguon
        cbnguon.ValueMember = "nguon"
        cbnguon.DisplayMember = "nguon"
        cbnguon.SelectedIndex = -1

        cbbchonhd.SelectedIndex = 0
        Dim tb4 As DataTable = db.filltb("select * from hinhthucthanhtoan")
        ' A row holding setting.loaitien with value 1 is inserted at index 0, so the home currency
        ' is always the first and default choice.
        Dim dr As DataRow = tb4.NewRow
        dr(0) = setting.loaitien
        dr(1) = 1
        tb4.Rows.InsertAt(dr, 0)
        cbbngoaite.DataSource = tb4
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.SelectedIndex = 0
        ' A single row means hinhthucthanhtoan was empty, so the currency picker is hidden and the
        ' deposit box is widened into its space.
        If tb4.Rows.Count = 1 Then
            cbbngoaite.Visible = False
            txtdatcoc.Size = New Size(138, 24)
        Else
            txtdatcoc.DisplayFormat = "#,###"
            txtdatcoc.WatermarkText = ""
        End If
        ckxemtruoc.Checked = setting.xemtruocin
        txtsoban.Value = setting.sobanin
        cbngonngu.DataSource = mauhoadon.filltb
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu

        Dim tb5 As DataTable = khach.fillconbobox(" where khachhang = true ")
        cbtenkh.DataSource = khach.fillconbobox("")
        cbtenkh.ValueMember = "makhach"
        cbtenkh.DisplayMember = "hoten"
        cbtenkh.SelectedIndex = -1
        txtdiachi.Text = ""
        txtdienthoai.Text = ""
        txtdienthoai.Text = ""
        txtnghenghiep.Text = ""

        If suadatphong Then
            loaddatphong()
        End If
        ' The contract-price checkbox stays visible only when a hinhthucnghi row with hinhthuc 7
        ' exists and permission 63 is granted.
        If hinhthucnghi.filltb(" where hinhthuc = 7").Rows.Count = 0 Or Not phanquyen2(63) Then
            ckbgiatheohd.Visible = False
        End If


        ' A new booking gets a fresh code from datphong.taoma. Each ";"-separated room code in
        ' dsmaphong then goes through btnadd, which silently skips rooms busy in the dtp1–dtp2
        ' window.
        If datphongmoi Then
            txtmadatphong.Text = datphong.taoma
            loaddatphong()
            Dim s() As String = Regex.Split(dsmaphong, ";")
            For i As Integer = 0 To s.Length - 1
                btnadd(s(i))
            Next
        End If

        ' Once the grids are filled, btnkiemtra_Click and the customer change handler are each run
        ' once by hand, and run is set to True just before the last call.
        btnkiemtra_Click(sender, e)
        dich(Me)
        run = True
        cbtenkh_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Takes a dgvthemphong row index and matches its code (cell 0) against dgvphong cell 1, either
    ''' adding the room or re-dating the existing row.
    ''' </summary>
    Private Sub btnadd_Click(row As Integer)
        tb.Text = ""
        tb.Hide()
        Dim d As Integer = -1
        For i As Integer = 0 To dgvphong.Rows.Count - 1
            If dgvphong.Rows(i).Cells(1).Value = dgvthemphong.Rows(row).Cells(0).Value Then
                d = i
                Exit For
            End If
        Next
        If d = -1 Then
            If btnadd_check(dgvthemphong.Rows(row).Cells(0).Value) Then
                ' New rows hold the delete icon, code, name, start, end, an empty booking code in
                ' cell 5, 0 in cell 6, 1 in cell 7 and txtgiatrihd's value.
                dgvphong.Rows.Add(My.Resources.Delete1, dgvthemphong.Rows(row).Cells(0).Value, dgvthemphong.Rows(row).Cells(1).Value, dtp1.Value, dtp2.Value, "", 0, 1, txtgiatrihd.Value)
                dgvphong.CurrentCell = dgvphong.Rows(dgvphong.Rows.Count - 1).Cells(2)
                dgvphong.Rows(dgvphong.Rows.Count - 1).Selected = True
            Else
                tb.Text = dich("Phòng đã có khách đặt")
                tb.Show()
            End If
        Else
            ' Cell 6 equal to "1" locks the row. An empty cell 5 means no saved booking, so any
            ' overlap blocks the move. A filled cell 5 lets the check ignore that booking's own
            ' records.
            If dgvphong.Rows(d).Cells(6).Value.ToString <> "1" Then
                If dgvphong.Rows(d).Cells(5).Value.ToString = "" Then
                    If btnadd_check(dgvthemphong.Rows(row).Cells(0).Value) Then
                        dgvphong.Rows(d).Cells(3).Value = dtp1.Value
                        dgvphong.Rows(d).Cells(4).Value = dtp2.Value
                        dgvphong.Rows(d).Cells(7).Value = 1
                    Else
                        tb.Text = dich("Phòng bận trong khoảng thời gian bạn chọn")
                        tb.Show()
                    End If
                Else
                    If btnadd_check(dgvthemphong.Rows(row).Cells(0).Value, dgvphong.Rows(d).Cells(5).Value.ToString) Then
                        dgvphong.Rows(d).Cells(3).Value = dtp1.Value
                        dgvphong.Rows(d).Cells(4).Value = dtp2.Value
                        dgvphong.Rows(d).Cells(7).Value = 1
                    Else
                        tb.Text = dich("Phòng bận trong khoảng thời gian bạn chọn")
                        tb.Show()
                    End If
                End If
                If btnadd_check(dgvthemphong.Rows(row).Cells(0).Value) Then
                    dgvphong.Rows(d).Cells(3).Value = dtp1.Value
                    dgvphong.Rows(d).Cells(4).Value = dtp2.Value
                    dgvphong.Rows(d).Cells(7).Value = 1
                End If
            Else
                tb.Text = dich("Phòng này không thể sửa")
                tb.Show()
            End If
            dgvphong.CurrentCell = dgvphong.Rows(d).Cells(2)
            dgvphong.Rows(d).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Adds a room by code, fetching its name from phong. It passes eight cell values, one fewer
    ''' than btnadd_Click, and shows no message when the room is busy.
    ''' </summary>
    Private Sub btnadd(maphong As Integer)
        tb.Text = ""
        tb.Hide()
        If btnadd_check(maphong) Then
            Dim tb3 As Object = db.filltb("select ten_phong from phong where ma_phong = " & maphong).Rows(0)(0)
            dgvphong.Rows.Add(My.Resources.Delete1, maphong, tb3, dtp1.Value, dtp2.Value, "", 0, 1)
            dgvphong.CurrentCell = dgvphong.Rows(dgvphong.Rows.Count - 1).Cells(2)
            dgvphong.Rows(dgvphong.Rows.Count - 1).Selected = True

        End If
    End Sub

    ''' <summary>
    ''' Returns False when any thue_phong record for the room ends after dtp1 and starts before
    ''' dtp2. Example: an existing 10:00–12:00 stay and a new 12:00–14:00 stay give 12:00 &gt; 12:00
    ''' false, so back-to-back stays pass.
    ''' </summary>
    Private Function btnadd_check(maphong As Integer) As Boolean
        Dim re As Boolean = True
        Dim tb As DataTable = db.filltb("select thue_phong.hd_thue from thue_phong where  thue_phong.ma_phong = " & maphong & "  and thue_phong.du_kien_tra > @datetime1 and thue_phong.nhan_phong < @datetime2", dtp1.Value, dtp2.Value)
        If tb.Rows.Count > 0 Then
            re = False
        End If
        Return re
    End Function

    ''' <summary>
    ''' Same overlap test, using the caller's dt1 and dt2 instead of the pickers.
    ''' </summary>
    Private Function btnadd_check(maphong As Integer, dt1 As Date, dt2 As Date) As Boolean
        Dim re As Boolean = True
        Dim tb As DataTable = db.filltb("select thue_phong.hd_thue from thue_phong where  thue_phong.ma_phong = " & maphong & "  and thue_phong.du_kien_tra > @datetime1 and thue_phong.nhan_phong < @datetime2", dt1, dt2)
        If tb.Rows.Count > 0 Then
            re = False
        End If
        Return re
    End Function

    Private Function btnadd_check(maphong As Integer, mathuephong As String) As Boolean
        Dim re As Boolean = True
        Dim tb As DataTable = db.filltb("select thue_phong.hd_thue,thue_phong.kq, phong.trang_thai from thue_phong left join phong on ( thue_phong.hd_thue = phong.ma_hd and ( phong.trang_thai = 1 or phong.trang_thai = 4 ) ) where thue_phong.kq = 0 and thue_phong.ma_phong = " & maphong & " and thue_phong.nhan_phong < @datetime1 and thue_phong.du_kien_tra > @datetime2", dtp2.Value, dtp1.Value)

        If hasotherbooking(tb, mathuephong) Then re = False
        Return re
    End Function

    ''' <summary>
    ''' Like the previous overload but with the caller's dates and without the kq filter.
    ''' </summary>
    Private Function btnadd_check(maphong As Integer, mathuephong As String, dt1 As Date, dt2 As Date) As Boolean
        Dim re As Boolean = True
        Dim tb As DataTable = db.filltb("select thue_phong.hd_thue from thue_phong where thue_phong.ma_phong = " & maphong & " and thue_phong.nhan_phong < @datetime1 and thue_phong.du_kien_tra > @datetime2", dt2, dt1)
        If hasotherbooking(tb, mathuephong) Then re = False
        Return re
    End Function

    ''' <summary>
    ''' Returns True at the first row whose first column is non-null and differs from mathuephong.
    ''' An empty table, or one holding only that booking's rows, gives False.
    ''' </summary>
    Private Function hasotherbooking(tb As DataTable, mathuephong As String) As Boolean
        For Each r As DataRow In tb.Rows
            If Not IsDBNull(r(0)) AndAlso r(0).ToString <> mathuephong Then Return True
        Next
        Return False
    End Function
End Class
