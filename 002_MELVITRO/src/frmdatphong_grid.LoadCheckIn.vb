' Loads and acts on the booking grid of the booking form. Load fills the combos and settings.
' dsdatphong queries rentals for the chosen category and date window, and the row and string
' helpers locate grid rows and add up ";"-separated counts. Each grid cell keeps its state in its
' foreground colour, which is compared with the booked and occupied colours from setting, and in
' its Tag, which holds a booking id. The first cell of a row has a Tag starting with "P" or "LP".
' A right click enables menu items from the selected cells and the user's permissions, and
' check-in runs nhanphong for each booked cell and then reloads the combos and the grid. Option
' Compare Text makes the "P" and "LP" prefix tests case-insensitive.
Option Compare Text
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevComponents.AdvTree
Imports Google.Apis.Drive.v3.Data
Imports MimeKit
Imports DevComponents.Editors.DateTimeAdv
Partial Public Class frmdatphong_grid
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Adds soluong to the item at index vitri of a ";"-separated list and joins the list again.
    ''' For example, setchuoi(1, 3, "2;5;7") gives "2;8;7" if strtoint reads "5" as 5. If vitri is
    ''' past the last item, chuoi comes back unchanged. If chuoi is Nothing, ToString throws, the
    ''' error is swallowed and "" is returned.
    ''' </summary>
    Private Function setchuoi(ByVal vitri As Integer, ByVal soluong As Integer, ByVal chuoi As String) As String
        Dim setgiatri As String = ""
        Try
            setgiatri = chuoi.ToString
            Dim str = chuoi.Split(";")
            If str.Length > vitri Then
                ' The Integer sum is converted back to String implicitly, because str is a String
                ' array.
                str(vitri) = soluong + strtoint(str(vitri))
                For i = 0 To str.Length - 1
                    If i = 0 Then
                        setgiatri = str(i)
                    Else
                        setgiatri = setgiatri & ";" & str(i)
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
        Return setgiatri
    End Function

    ''' <summary>
    ''' Adds two ";"-separated lists item by item, and chuoi1 decides how many items there are. For
    ''' example, "1;2" and "3;4;5" give "4;6", and the extra item of chuoi2 is dropped. chuoi2 must
    ''' have at least as many items as chuoi1, or the indexing throws, since there is no Try here.
    ''' </summary>
    Private Function congchuoi(ByVal chuoi1 As String, ByVal chuoi2 As String) As String
        Dim setgiatri As String = ""
        Dim str1 = chuoi1.Split(";")
        Dim str2 = chuoi2.Split(";")

        For i = 0 To str1.Length - 1
            If i = 0 Then
                setgiatri = (strtoint(str1(i)) + strtoint(str2(i))).ToString
            Else
                setgiatri = setgiatri & ";" & (strtoint(str1(i)) + strtoint(str2(i))).ToString
            End If
        Next
        Return setgiatri
    End Function

    ''' <summary>
    ''' Returns the rentals of the category selected in cbtheloaiphong that overlap the window from
    ''' dtp1 to the day after dtp2, plus every rental with kq = 1 whatever its dates. A name typed
    ''' in cbbtenkh wins over a booking code in cbbmabooking, and with both empty there is no text
    ''' filter. The customer name and phone come from the rental's own customer once kq &gt; 0, and
    ''' from the booking's customer before that. The fifth column reports 2 instead of 1 when
    ''' trang_thai mod 10 is neither 1 nor 4. Rows are sorted by kq, highest first.
    ''' </summary>
    Private Function dsdatphong() As DataTable
        If cbbtenkh.Text <> "" Then
            ' The two trailing values fill @datetime1 and @datetime2 in that order. AND binds
            ' tighter than OR, so the date test and kq = 1 are alternatives inside the
            ' parentheses. Quotes in the typed text are doubled so they stay inside the LIKE
            ' literal. The name is matched against the booking's customer, khach, not KH.
            Return db.filltb("select thue_phong.nhan_phong, thue_phong.du_kien_tra, thue_phong.madatphong, iif(thue_phong.kq > 0, KH.hoten, khach.hoten), iif(thue_phong.kq = 1 and trang_thai mod 10 <> 1 and trang_thai  mod 10 <> 4 , 2 ,thue_phong.kq),  iif(thue_phong.kq > 0, KH.dienthoai,khach.dienthoai), dat_phong.tendoan, dat_phong.nguon, dat_phong.ghi_chu , thue_phong.ma_phong, dat_phong.mabooking, dat_phong.mausac, thue_phong.hinh_thuc, thue_phong.giatrihopdong, thue_phong.chuoigia from ((( thue_phong left join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong ) left join khach on  khach.makhach = dat_phong.makh ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach as KH on thue_phong.makhach = KH.makhach   where thue_phong.tl  = " & cbtheloaiphong.SelectedValue & " and ( thue_phong.nhan_phong < @datetime1 and thue_phong.du_kien_tra > @datetime2 or thue_phong.kq = 1 )  and khach.hoten like '%" & cbbtenkh.Text.Replace("'", "''") & "%' order by thue_phong.kq desc", dtp2.Value + New TimeSpan(1, 0, 0, 0), dtp1.Value)
        ElseIf cbbmabooking.Text <> "" Then
            Return db.filltb("select thue_phong.nhan_phong, thue_phong.du_kien_tra, thue_phong.madatphong, iif(thue_phong.kq > 0, KH.hoten, khach.hoten), iif(thue_phong.kq = 1 and trang_thai mod 10  <> 1 and trang_thai  mod 10 <> 4 , 2 ,thue_phong.kq),  iif(thue_phong.kq > 0, KH.dienthoai,khach.dienthoai), dat_phong.tendoan, dat_phong.nguon, dat_phong.ghi_chu , thue_phong.ma_phong, dat_phong.mabooking, dat_phong.mausac, thue_phong.hinh_thuc, thue_phong.giatrihopdong, thue_phong.chuoigia from ((( thue_phong left join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong ) left join khach on khach.makhach = dat_phong.makh ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach as KH on thue_phong.makhach = KH.makhach     where thue_phong.tl  = " & cbtheloaiphong.SelectedValue & " and ( thue_phong.nhan_phong < @datetime1 and thue_phong.du_kien_tra > @datetime2 or thue_phong.kq = 1 ) and dat_phong.mabooking like '%" & cbbmabooking.Text.Replace("'", "''") & "%'  order by thue_phong.kq desc", dtp2.Value + New TimeSpan(1, 0, 0, 0), dtp1.Value)
        Else

            Return db.filltb("select thue_phong.nhan_phong, thue_phong.du_kien_tra, thue_phong.madatphong, iif(thue_phong.kq > 0, KH.hoten, khach.hoten),iif(thue_phong.kq = 1 and trang_thai mod 10  <> 1 and trang_thai  mod 10 <> 4 , 2 ,thue_phong.kq), iif(thue_phong.kq > 0, KH.dienthoai,khach.dienthoai), dat_phong.tendoan, dat_phong.nguon, dat_phong.ghi_chu , thue_phong.ma_phong, dat_phong.mabooking, dat_phong.mausac, thue_phong.hinh_thuc, thue_phong.giatrihopdong, thue_phong.chuoigia from ((( thue_phong left join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong ) left join khach on khach.makhach = dat_phong.makh ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach as KH on thue_phong.makhach = KH.makhach   where thue_phong.tl  = " & cbtheloaiphong.SelectedValue & " and ( thue_phong.nhan_phong < @datetime1 and thue_phong.du_kien_tra > @datetime2 or thue_phong.kq = 1 )  order by thue_phong.kq desc", dtp2.Value + New TimeSpan(1, 0, 0, 0), dtp1.Value)
        End If
    End Function

    ''' <summary>
    ''' Returns the index of the first grid row whose first cell equals maphong. If nothing matches,
    ''' the function returns 0, the Integer default, and this cannot be told apart from a match in
    ''' row 0.
    ''' </summary>
    Private Function returnrow(ByVal maphong As Integer) As Integer
        If dgv.Rows.Count > 0 Then
            For i = 0 To dgv.Rows.Count - 1
                If dgv.Rows(i).Cells(0).Value = maphong Then
                    returnrow = i
                    Exit Function
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Searches from row index sophong onward for a row whose first-cell Tag has the form
    ''' "LP;&lt;id&gt;..." with the id equal to malp. Like returnrow, it returns 0 when nothing
    ''' matches.
    ''' </summary>
    Private Function returnrowlp(ByVal malp As Integer, ByVal sophong As Integer) As Integer
        If dgv.Rows.Count > 0 Then
            For i = sophong To dgv.Rows.Count - 1
                ' The length test keeps Substring(0, 2) from failing on short tags. A Nothing tag
                ' would still throw at ToString.
                If dgv.Rows(i).Cells(0).Tag.ToString.Length > 2 Then
                    If dgv.Rows(i).Cells(0).Tag.ToString.Substring(0, 2) = "LP" Then
                        Dim str = dgv.Rows(i).Cells(0).Tag.ToString.Split(";")
                        If str(1) = malp Then
                            returnrowlp = i
                            Exit Function
                        End If
                    End If
                End If

            Next
        End If
    End Function
    ''' <summary>
    ''' Fills the three filter combos. SelectedIndex = -1 leaves the customer and booking-code
    ''' combos empty, so dsdatphong starts without a text filter.
    ''' </summary>
    Private Sub loadkhach()
        ' Only customers who have at least one booking are listed. Grouping removes the duplicates
        ' that the join produces for customers with several bookings.
        cbbtenkh.DataSource = db.filltb("select khach.hoten, khach.makhach from  khach inner join dat_phong on khach.makhach = dat_phong.makh group by khach.hoten, khach.makhach")
        cbbtenkh.DisplayMember = "hoten"
        cbbtenkh.ValueMember = "makhach"
        cbbtenkh.SelectedIndex = -1
        Dim dtbkhuvuc = db.filltb("select makhuvuc, tenkhuvuc from khuvuc")
        ' Adds a first row with id -1 and the translated "all" label, and selects it as the
        ' default area.
        Dim row = dtbkhuvuc.NewRow
        row(0) = -1
        row(1) = dich("Tất cả")
        dtbkhuvuc.Rows.InsertAt(row, 0)
        cbbkhuvuc.DataSource = dtbkhuvuc
        cbbkhuvuc.ValueMember = "makhuvuc"
        cbbkhuvuc.DisplayMember = "tenkhuvuc"
        cbbkhuvuc.SelectedIndex = 0
        cbbmabooking.DataSource = db.filltb("select mabooking from dat_phong group by mabooking")
        cbbmabooking.ValueMember = "mabooking"
        cbbmabooking.DisplayMember = "mabooking"
        cbbmabooking.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Order matters here. Labels are translated, settings and permissions are applied, and the
    ''' combos and room list are filled before xem builds the grid. The form-wide translation runs
    ''' last, and run becomes True only after all of this.
    ''' </summary>
    Private Sub frmdatphong2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Menunhandatphong.Text = dich(Menunhandatphong.Text)
        Menudatphong.Text = dich(Menudatphong.Text)
        Menuhuydatphong.Text = dich(Menuhuydatphong.Text)
        Menusuadatphong.Text = dich(Menusuadatphong.Text)
        Menutraphong.Text = dich(Menutraphong.Text)
        Me.Parent = Nothing
        ckbviewphong.Checked = setting.viewphong
        ckbviewloaiphong.Checked = setting.viewloaiphong
        ckbviewtong.Checked = setting.viewtong
        ' For license.quanlychinh 1 or 3, the category and total views are switched off, and
        ' "phòng" is replaced by "bàn" in the labels. The menu texts were translated above first,
        ' so the replacement only works if the translated text still contains the original word.
        If (license.quanlychinh = 1) Or (license.quanlychinh = 3) Then
            ckbviewloaiphong.Checked = False
            ckbviewtong.Checked = False
            ckbviewloaiphong.Text = ckbviewloaiphong.Text.Replace("phòng", "bàn")
            ckbviewphong.Text = ckbviewphong.Text.Replace("phòng", "bàn")
            ckbviewtong.Text = ckbviewtong.Text.Replace("phòng", "bàn")
            ckbviewphongle.Text = ckbviewphongle.Text.Replace("phòng", "bàn")
            ckbviewphongdatra.Text = ckbviewphongdatra.Text.Replace("phòng", "bàn")
            Menudatphong.Text = Menudatphong.Text.Replace("phòng", "bàn")
            Menunhandatphong.Text = Menunhandatphong.Text.Replace("phòng", "bàn")
            Menutraphong.Text = Menutraphong.Text.Replace("phòng", "bàn")
            Menusuadatphong.Text = Menusuadatphong.Text.Replace("phòng", "bàn")
            Menuhuydatphong.Text = Menuhuydatphong.Text.Replace("phòng", "bàn")
            btndatphongmoi.Text = btndatphongmoi.Text.Replace("phòng", "bàn")
            btnnhandatphong.Text = btnnhandatphong.Text.Replace("phòng", "bàn")
            btnhuydatphong.Text = btnhuydatphong.Text.Replace("phòng", "bàn")
            btntraphong.Text = btntraphong.Text.Replace("phòng", "bàn")
            btnsuadatphong.Text = btnsuadatphong.Text.Replace("phòng", "bàn")
            p0.Text = p0.Text.Replace("phòng", "bàn")
            p4.Text = p4.Text.Replace("phòng", "bàn")
            Me.Text = Me.Text.Replace("phòng", "bàn")
            btnxem.Text = btnxem.Text.Replace("phòng", "bàn")
            dgv.Columns(0).HeaderText = dgv.Columns(0).HeaderText.Replace("phòng", "bàn")
        End If
        ' The window starts today at hour setting.giodatphong and spans setting.songaydatphong
        ' days. For example, hour 14 and 7 days give today 14:00 to seven days later at 14:00.
        dtp1.Value = frmMAIN.ngaygio.Date + New TimeSpan(setting.giodatphong, 0, 0)
        dtp2.Value = dtp1.Value + New TimeSpan(setting.songaydatphong, 0, 0, 0)
        p0.BackColor = setcolor(setting.maunendp0)
        p0.ForeColor = setcolor(setting.mauchudp0)
        p1.BackColor = setcolor(setting.maunendp1)
        p1.ForeColor = setcolor(setting.mauchudp1)
        p4.BackColor = setcolor(setting.maunendp2)
        p4.ForeColor = setcolor(setting.mauchudp2)
        loadkhach()
        ' Categories whose matheloai mod 10 equals 4 are left out. The licensed main category is
        ' then preselected.
        cbtheloaiphong.DataSource = theloaiphong.filltb("where matheloai mod 10 <> 4")
        cbtheloaiphong.DisplayMember = "tentheloai"
        cbtheloaiphong.ValueMember = "matheloai"
        cbtheloaiphong.SelectedValue = license.quanlychinh
        txtheight.Value = setting.celldpheght
        txtwidth.Value = setting.celldpwidth
        ckbviewphongle.Checked = setting.ckbviewphongle
        ckbviewphongdatra.Checked = setting.ckbviewphongdatra
        txttimespace.Value = setting.timespace
        Dim tablebg As DataTable
        ' The room name and room-type name are joined with & when DBtype is 0 and with CONCAT
        ' otherwise, so the query matches the SQL dialect of each database type.
        If db.DBtype = 0 Then
            tablebg = db.filltb("select ma_phong, ten_phong & ' - ' & ten_loai_phong as tenphong from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong")
        Else
            tablebg = db.filltb("select ma_phong, concat(ten_phong,' - ',ten_loai_phong) as tenphong from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong")
        End If
        maphong.DataSource = tablebg
        maphong.DisplayMember = "tenphong"
        maphong.ValueMember = "ma_phong"
        xem()
        dich(Me)
        dich(p0)
        dich(p1)
        dich(p4)
        run = True
    End Sub

    ''' <summary>
    ''' A right click on a cell outside the current selection makes that cell the only selection,
    ''' and a click inside the selection keeps all selected cells. Menu items start disabled and are
    ''' only switched on by the loop below. Clicks that miss a cell throw on the row index, and the
    ''' catch then skips showing the menu.
    ''' </summary>
    Private Sub dgv_MouseClick(sender As Object, e As MouseEventArgs) Handles dgv.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Try
                Dim hti As DataGridView.HitTestInfo = dgv.HitTest(e.X, e.Y)
                If dgv.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Selected = False Then
                    dgv.ClearSelection()
                    dgv.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Selected = True
                End If
                Menunhandatphong.Enabled = False
                Menuhuydatphong.Enabled = False
                Menusuadatphong.Enabled = False
                Menutraphong.Enabled = False
                Menudatphong.Enabled = phanquyen2(Chuc_nang.Cho_phep_dat_phong)
                For i = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
                    ' Cells drawn in the booked colour, the p0 foreground, allow check-in
                    ' (permission 43) and cancel (44). They allow edit when permission 41 or 42 is
                    ' granted.
                    If dgv.SelectedCells(i).Style.ForeColor = setcolor(setting.mauchudp0) Then
                        Menunhandatphong.Enabled = phanquyen2(43)
                        Menuhuydatphong.Enabled = phanquyen2(44)

                        If (phanquyen2(41) = False And phanquyen2(42) = False) Then
                            Menusuadatphong.Enabled = False
                        Else : Menusuadatphong.Enabled = True
                        End If
                    End If
                    ' Cells in the occupied colour, the p1 foreground, allow checkout (permission
                    ' 45) only when they carry a non-empty Tag.
                    If (dgv.SelectedCells(i).Style.ForeColor = setcolor(setting.mauchudp1)) And (dgv.SelectedCells(i).Tag <> "") Then
                        Menutraphong.Enabled = phanquyen2(45)
                    End If
                    ' Rows whose first cell has an "LP" tag allow edit under the same 41 or 42
                    ' rule.
                    If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Length >= 2 Then
                        If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Substring(0, 2) = "LP" Then
                            If (phanquyen2(41) = False And phanquyen2(42) = False) Then
                                Menusuadatphong.Enabled = False
                            Else : Menusuadatphong.Enabled = True
                            End If
                        End If
                    End If
                Next
                ContextMenuStrip1.Show(dgv, New Point(e.X, e.Y))

            Catch ex As Exception

            End Try
        Else
            ContextMenuStrip1.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Checks in every selected booked cell in a room row ("P" tag), after the user confirms. The
    ''' cell Tag is the booking id and the row's first cell is the room id.
    ''' </summary>
    Private Sub Menunhandatphong_Click(sender As Object, e As EventArgs) Handles Menunhandatphong.Click, btnnhandatphong.Click
        If MsgBox(dich("Bạn chắc chắn cho khách nhận các đặt phòng đã chọn ?"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Đồng ý")) = MsgBoxResult.Yes Then
            For i = 0 To dgv.GetCellCount(DataGridViewElementStates.Selected) - 1
                If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Length > 0 Then
                    If dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Tag.ToString.Substring(0, 1) = "P" Then
                        If dgv.SelectedCells(i).Style.ForeColor = setcolor(setting.mauchudp0) Then 'check đã đặt
                            Dim id As String = dgv.SelectedCells(i).Tag
                            Dim maphong As Integer = dgv.Rows(dgv.SelectedCells(i).RowIndex).Cells(0).Value
                            ' The room must be free (trang_thai = 0). If several selected cells
                            ' belong to one room, only the first one is checked in, because after
                            ' a successful check-in the room's status is no longer 0.
                            If (db.filltb("select * from phong where ma_phong = " & maphong & " and trang_thai = 0").Rows.Count > 0) And (id <> "") Then
                                Dim dt = db.filltb("select hd_thue from thue_phong where thue_phong.kq = 0 and madatphong = " & id & " and thue_phong.ma_phong = " & maphong)
                                'nhan phong-------------------------------------------------------
                                If dt.Rows.Count > 0 Then
                                    'tao trong phong thue moi la dang khach o
                                    Dim id_thuephong As String = dt.Rows(0).Item(0)
                                    nhanphong(maphong, id_thuephong, id)
                                    ' The room is loaded again after nhanphong, so phg.trangthai
                                    ' shows whether the check-in happened. If the device could not
                                    ' be reached, the status stays unchanged and no prices are
                                    ' posted.
                                    Dim phg As New phong(maphong)
                                    'tìm sau khi check
                                    Dim dtgia As DataTable = db.filltb("select ngay, sotien from ota_banggia where madatphong = " & id & " and maloaiphong = " & phg.maloaiphong & " order by ngay asc")
                                    ' Each OTA price row becomes a one-day rental detail running
                                    ' from noon to the next noon, at that day's amount. For
                                    ' example, two price rows give two entries, and timekiemtoan
                                    ' ends at noon of the later day. ngayketoan is always set,
                                    ' because the loop runs at least once.
                                    If dtgia.Rows.Count > 0 AndAlso phg.trangthai = 1 Then
                                        Dim thuephong As New thuephong(id_thuephong)
                                        Dim ngayketoan As Date
                                        For k = 0 To dtgia.Rows.Count - 1
                                            ngayketoan = dtgia.Rows(k).Item(0)
                                            ngayketoan = ngayketoan.Date + New TimeSpan(12, 0, 0)
                                            chitietthuephong.Insert(ngayketoan, ngayketoan + New TimeSpan(1, 0, 0, 0), 0, 1, dtgia.Rows(k).Item(1), thuephong.mathuephong, thuephong.hinhthuc, phg.maphong, "")
                                        Next
                                        thuephong.timekiemtoan = ngayketoan
                                        thuephong.chotkiemtoan = thuephong.hinhthuc
                                        thuephong.Update_kiemtoan()
                                    End If
                                End If
                            End If
                            ' Runs for every booked cell in a room row, even when the check-in was
                            ' skipped.
                            frmMAIN.update_item_new(maphong)
                        End If
                    End If
                End If
                ' Lets the form repaint between cells during long multi-cell check-ins.
                Application.DoEvents()
            Next
            loadkhach()
            xem()
        End If
    End Sub

    ''' <summary>
    ''' Checks in one rental for a booking, and only if hw_on reaches the room's device. Otherwise
    ''' nothing is changed and an error message is shown.
    ''' </summary>
    Private Sub nhanphong(ByVal maphong As Integer, ByVal mathuephong As String, ByVal madatphong As Integer)
        Dim phg As New phong(maphong)
        Dim thue As New thuephong(mathuephong)
        ' daily is read before it is cleared below. It then becomes the guest id, or falls back to
        ' the booking's customer when the query returns exactly one row. A guest id of 0 adds no
        ' group link.
        Dim makh As Integer = thue.daily
        If hw_on(phg.bomach, phg.cong) Then
            thue.nhanphong = frmMAIN.ngaygio
            thue.kq = 1
            thue.daily = 0
            If makh = 0 Then
                Dim dt = db.filltb("select makh from dat_phong where ma_dat_phong = " & madatphong)
                If dt.Rows.Count = 1 Then
                    makh = dt.Rows.Item(0).Item(0)
                End If
            End If
            If makh <> 0 Then
                nhom_khach.Insert(mathuephong, makh)
            End If
            thue.makhach = makh
            thue.Update()
            ' The room is marked occupied (trangthai = 1) and linked to the rental, so later
            ' status checks and the OTA price step see the check-in.
            phg.trangthai = 1
            phg.mathuephong = thue.mathuephong
            phg.Update()
            Dim tiendatphong As Integer = hoadontraphong.gettiendatphong(madatphong)
            ' A booking deposit above zero is moved into the rental's prepayment only if the user
            ' agrees, and that transfer is logged separately. The check-in itself is logged either
            ' way.
            If tiendatphong > 0 Then
                If MsgBox(thongbaochuoi("Số tiền đặt phòng '" & themdau(tiendatphong) & "' sẽ tự động chuyển vào tiền đặt trước $1. Bạn đồng ý không ?", phg.tenphong, "", "", ""), MsgBoxStyle.YesNo + MsgBoxStyle.Question, dich("Đồng ý")) = MsgBoxResult.Yes Then
                    hoadontraphong.Update(thue.mathuephong, madatphong)
                    nhatky.Insert(asset.taikhoan.taikhoan, "Tự động chuyển tiền cọc từ đặt phòng mã " & madatphong & " vào đặt trước " & phg.tenphong & " mã thuê " & thue.mathuephong, frmMAIN.ngaygio, phg.maphong, thue.mathuephong, -1)
                End If
            End If
            nhatky.Insert(asset.taikhoan.taikhoan, "Khách thuê " & phg.tenphong, frmMAIN.ngaygio, phg.maphong, phg.mathuephong, phg.trangthai)
            frmMAIN.update_item(phg.maphong)
        Else
            thongbao("Không thể kết nối đến thiết bị")
        End If
    End Sub

End Class
