' Sets up a quick room-booking form and works out which rooms and room types are free between the
' chosen start and end times, with a price for each. Load binds the combo boxes and sets default
' times, then sets run and calls btnxem_Click, which does the availability work. btnxem_Click does
' nothing until run is set. It first fills dgvloaiphong with one row per room type (id, free
' count, price), and dgvphong then takes each room's price from that grid through returnchiphi, so
' the type grid must be built before the room grid. Option Compare Text makes string comparisons
' in this file ignore case.
Option Compare Text
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Partial Public Class frmdatphognhanh
    Inherits DevComponents.DotNetBar.OfficeForm

#Region " Code tạo phòng " 

    Private Sub frmdatphongnhanh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dichitem(cbbchonhd)

        If Not data Then
            ' Unless data is set, the start defaults to today at setting.giodatphong o'clock and
            ' the end to setting.songaydatphong days later; e.g. 14 and 1 give 14:00 today to
            ' 14:00 tomorrow.
            dtp1.Value = frmMAIN.ngaygio.Date + New TimeSpan(setting.giodatphong, 0, 0)
            dtp2.Value = dtp1.Value + New TimeSpan(setting.songaydatphong, 0, 0, 0)
        End If
        cbbchonhd.SelectedIndex = 0
        ' The contract-price checkbox is shown only when a stay type with hinhthuc 7 exists and
        ' permission 63 is granted.
        If hinhthucnghi.filltb(" where hinhthuc = 7").Rows.Count = 0 Or phanquyen2(63) = False Then
            ckbgiatheohd.Visible = False

        End If


        Dim _dt_ngoaite As DataTable = db.filltb("select * from hinhthucthanhtoan")
        Dim wrow As DataRow
        ' A home-currency row with rate 1 is inserted at index 0, so the default selection takes
        ' the deposit at face value.
        wrow = _dt_ngoaite.NewRow
        wrow(0) = setting.loaitien
        wrow(1) = 1
        _dt_ngoaite.Rows.InsertAt(wrow, 0)
        cbbngoaite.DataSource = _dt_ngoaite
        cbbngoaite.ValueMember = "tygia"
        cbbngoaite.DisplayMember = "mangoaite"
        cbbngoaite.SelectedIndex = 0
        ' A count of 1 means only the inserted row exists and there are no foreign currencies, so
        ' the picker is hidden and the deposit box is widened into its space.
        If _dt_ngoaite.Rows.Count = 1 Then


            cbbngoaite.Visible = False
            txtdatcoc.Size = New Size(142, 24)
        Else
            txtdatcoc.DisplayFormat = "#,###"
            txtdatcoc.WatermarkText = ""
        End If


        cbtendoan.DataSource = datphong.fillcbtendoan()
        cbtendoan.ValueMember = "tendoan"
        cbtendoan.DisplayMember = "tendoan"

        ' Binding selects the first item, and -1 clears it so group name and source start empty.
        cbtendoan.SelectedIndex = -1
        cbnguon.DataSource = datphong.fillcbnguon()
        cbnguon.ValueMember = "nguon"
        cbnguon.DisplayMember = "nguon"
        cbnguon.SelectedIndex = -1
        ckbgiatheohd_CheckedChanged(sender, e)

        cbsonguoi.DataSource = giakhach.filltb
        cbsonguoi.ValueMember = giakhach._magiakhach
        cbsonguoi.DisplayMember = giakhach._tengiakhach
        If cbsonguoi.Items.Count <= 1 Then
            cbsonguoi.Visible = False
        End If
        cbtenphong.DataSource = phong.fillcombobox
        cbtenphong.ValueMember = phong._maphong
        cbtenphong.DisplayMember = phong._tenphong
        cbloaiphong.DataSource = loaiphong.filltb
        cbloaiphong.ValueMember = loaiphong._maloaiphong
        cbloaiphong.DisplayMember = loaiphong._tenloaiphong

        Dim _dtkh As DataTable = khach.fillconbobox("")
        cbtenkh.DataSource = _dtkh
        cbtenkh.ValueMember = "makhach"
        cbtenkh.DisplayMember = "hoten"
        cbtenkh.SelectedIndex = -1
        ' cbkhach gets a copy of the customer table so that its selection does not follow
        ' cbtenkh's, as it would if both controls were bound to the same table.
        cbkhach.DataSource = _dtkh.Copy
        cbkhach.ValueMember = "makhach"
        cbkhach.DisplayMember = "hoten"
        txtdiachi.Text = ""
        txtdienthoai.Text = ""
        txtnghenghiep.Text = ""
        ' The start is clamped to the current time, and the end is moved to one day after the
        ' start if it falls before it.
        If dtp1.Value < frmMAIN.ngaygio Then dtp1.Value = frmMAIN.ngaygio
        If dtp2.Value < dtp1.Value Then

            dtp2.Value = dtp1.Value + New TimeSpan(1, 0, 0, 0)
        End If
        ' btnxem_Click exits while run is false, so the availability search runs only after every
        ' combo it reads is bound.
        run = True
        btnxem_Click(sender, e)

        dich(Me)
    End Sub
    Private Sub btnxem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxem.Click
        If Not run Then Exit Sub


        ' Seconds are dropped, e.g. 14:30:45 becomes 14:30:00.
        dt1 = dtp1.Value - New TimeSpan(0, 0, dtp1.Value.Second)


        dt2 = dtp2.Value - New TimeSpan(0, 0, dtp2.Value.Second)
        '// cac thong tin ve hop dong:
        ckbhd = ckbgiatheohd.Checked
        cbgiahd = cbbchonhd.SelectedIndex
        giatrihd = txtgiatrihd.Value
        If cbgiahd = 0 Then
            dgvloaiphong.Columns(4).HeaderText = dich("Giá 1 ngày")
            dgvphong.Columns(4).HeaderText = dich("Giá 1 ngày")
        Else
            dgvloaiphong.Columns(4).HeaderText = dich("Tổng HĐ")
            dgvphong.Columns(4).HeaderText = dich("Tổng HĐ")
        End If
        ' ket thuc thong tin ve hop dong
        Dim _dtpphtr As DataTable = db.filltb("SELECT phong.ma_phong from ( phong inner join thue_phong on  phong.ma_phong = thue_phong.ma_phong ) inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where theloai Mod 10 = 0 and thue_phong.nhan_phong < @datetime1  and thue_phong.du_kien_tra >@datetime2 group by phong.ma_phong", dtp2.Value, dtp1.Value)
        ' The query above finds rooms of types with theloai Mod 10 = 0 whose rental overlaps the
        ' request: started before the requested end and due out after the requested start. OleDb
        ' binds parameters by position, so @datetime1 gets dtp2 and @datetime2 gets dtp1; e.g. a
        ' stay from the 10th to the 12th overlaps a request from the 11th to the 13th.
        Dim _s As String = ""
        If _dtpphtr.Rows.Count > 0 Then
            ' Occupied rooms 5 and 8 give " where  ma_phong <> 5 and ma_phong <> 8", and the
            ' theloai filter is appended below.
            _s = " where "

            For i As Integer = 0 To _dtpphtr.Rows.Count - 1
                If i = 0 Then
                    _s &= " ma_phong <> " & _dtpphtr.Rows(i).Item(0)
                Else
                    _s &= " and ma_phong <> " & _dtpphtr.Rows(i).Item(0)
                End If
            Next


        End If

        If _s <> "" Then
            _s &= " and theloai Mod 10 = 0 "
        Else
            _s = " where theloai Mod 10 = 0 "
        End If
        ' Every room type with a qualifying room gets a row, with count 0 for now and a price for
        ' the whole requested span taken from the type's price string and scaled by
        ' setting.nhantien.
        Dim _dt2 As DataTable = db.filltb("select phong.ma_loai_phong from loai_phong inner join phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where theloai Mod 10 = 0 group by phong.ma_loai_phong")
        dgvloaiphong.Rows.Clear()
        Dim _gia As String
        If _dt2.Rows.Count > 0 Then
            For i As Integer = 0 To _dt2.Rows.Count - 1
                Dim _tienphong As Integer = 0

                Dim _lp As New loaiphong(_dt2.Rows(i).Item(0))

                _gia = CHUOIGIA(_lp, dtp1.Value, dtp2.Value, cbsonguoi.SelectedValue)
                Dim tp As New Raltavik.Tien_phong
                tp.set(_gia, dtp1.Value, dtp2.Value, setting.thoigiantrongio, setting.thoigiantre)


                _tienphong = tp.tinhtien(tp.auto) * setting.nhantien
                dgvloaiphong.Rows.Add(_dt2.Rows(i).Item(0), 0, (_tienphong))
            Next

        End If


        ' Counts the rooms left per type after the exclusions; types missing from the result keep
        ' their count of 0, and matched types get the contract value in column 4.
        Dim _dt As DataTable = db.filltb("select loai_phong.ma_loai_phong, count(loai_phong.ma_loai_phong) from loai_phong left join phong on phong.ma_loai_phong = loai_phong.ma_loai_phong " & _s & " group by loai_phong.ma_loai_phong")

        txttongtien.Value = 0
        txtsophong.Value = 0
        txtsophong3.Value = 0
        If _dt.Rows.Count > 0 Then


            For i As Integer = 0 To _dt.Rows.Count - 1

                If dgvloaiphong.Rows.Count > 0 Then

                    For j As Integer = 0 To dgvloaiphong.Rows.Count - 1
                        If dgvloaiphong.Rows(j).Cells(0).Value = _dt.Rows(i).Item(0) Then
                            dgvloaiphong.Rows(j).Cells(1).Value = strtoint(_dt.Rows(i).Item(1).ToString)
                            dgvloaiphong.Rows(j).Cells(4).Value = giatrihd

                        End If
                    Next
                End If
            Next
        End If


        ' Quantities already reserved by room type for overlapping periods are subtracted from
        ' each type's free count.
        Dim _dt3 As DataTable = db.filltb("select sum(soluong), maloaiphong from datloaiphong where batdau < @datetime1 and ketthuc > @datetime2 group by maloaiphong", dt2, dt1)

        If _dt3.Rows.Count > 0 Then
            For y As Integer = 0 To _dt3.Rows.Count - 1
                For j As Integer = 0 To dgvloaiphong.Rows.Count - 1

                    If dgvloaiphong.Rows(j).Cells(0).Value = _dt3.Rows(y).Item(1) Then
                        dgvloaiphong.Rows(j).Cells(1).Value -= _dt3.Rows(y).Item(0)


                    End If
                Next
            Next


        End If
        ' txtsophong is the sum of free counts across all types.
        If dgvloaiphong.Rows.Count > 0 Then
            For i As Integer = 0 To dgvloaiphong.Rows.Count - 1

                txtsophong.Value += dgvloaiphong.Rows(i).Cells(1).Value

            Next
        End If


        ' The same filter lists each free room individually.
        Dim _dtphong As DataTable = db.filltb("select ma_phong, ten_phong, phong.ma_loai_phong, loai_phong.theloai from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong " & _s)

        dgvphong.Rows.Clear()
        txttongtien2.Value = 0
        txtsophong2.Value = 0
        If _dtphong.Rows.Count > 0 Then

            For i As Integer = 0 To _dtphong.Rows.Count - 1


                ' Each room row holds its id, its type's price from dgvloaiphong, an unchecked
                ' box, the button text, the contract value, two zeros, two blanks and the room's
                ' theloai.
                dgvphong.Rows.Add(_dtphong.Rows(i).Item(0), returnchiphi(_dtphong.Rows(i).Item(2)), False, dich("Chọn"), giatrihd, 0, 0, "", "", _dtphong.Rows(i).Item(3))


            Next


        End If


    End Sub
    ''' <summary>
    ''' Scans the type grid for the given type id and returns its price column, or 0 if the type has
    ''' no row; with duplicate ids the last match wins.
    ''' </summary>
    Private Function returnchiphi(ByVal maloaiphong As Integer) As Integer
        Dim chiphi As Integer = 0
        If dgvloaiphong.Rows.Count > 0 Then

            For j As Integer = 0 To dgvloaiphong.Rows.Count - 1
                If dgvloaiphong.Rows(j).Cells(0).Value = maloaiphong Then
                    chiphi = dgvloaiphong.Rows(j).Cells(2).Value

                End If
            Next
        End If
        Return chiphi
    End Function
#End Region

End Class
