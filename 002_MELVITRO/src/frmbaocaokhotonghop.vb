' Builds warehouse reports from the lot tables (lo_hang, chi_tiet_lo_hang) and rental rows
' (thuedo) into the grid dgv. Load fills the warehouse, staff and period pickers, then picks the
' period and report type. BTNXEM picks one of eight queries by report index, in a whole-database
' form when the warehouse combo is at index 0 and a per-warehouse form otherwise, then fills a
' total and restores a saved grid layout. Every picker and date event goes through btn_xem_Click
' into BTNXEM, and the run flag blocks queries until Load has set the period. Context-menu actions
' filter rows or hide columns in the grid without re-querying. Option Compare Text makes the
' string equality tests in the row filters and the currency check ignore case.
Option Compare Text

Public Class frmbaocaokhotonghop
  ''' <summary>
  ''' False until Load has set the period; BTNXEM and the search handler exit at once while it is
  ''' false, so the events raised during setup run no query against half-set controls.
  ''' </summary>
  Dim run = False
  ''' <summary>
  ''' Report index applied to cbbchonloaibaocao at the end of Load. A caller sets it before showing
  ''' the form; BTNXEM only handles 0 to 7.
  ''' </summary>
  Public loaibaocao As Integer = 0
  ''' <summary>
  ''' Lot id for a one-off purchase report. BTNXEM uses it only for report 1 with warehouse index 0,
  ''' then sets it back to 0, so the next refresh shows the whole date range again. The
  ''' per-warehouse branch ignores it and does not reset it.
  ''' </summary>
  Public malohang As Object = 0
  Private Sub frmbao_cao_nhap_kho_Load(sender As Object, e As EventArgs) Handles Me.Load

    ' Only warehouses with loaikho = 0 are offered.
    Dim tb As DataTable = danhsachkho.filltb(" where loaikho = 0")
    Dim dr As DataRow
    ' An "all" row with key -1 is inserted at index 0 only when there are several warehouses and
    ' phankhu is 0. BTNXEM tests SelectedIndex = 0, not the -1 key, to choose its whole-database
    ' queries. Without this row, index 0 is the first real warehouse.
    If tb.Rows.Count > 1 And setting.phankhu = 0 Then
      ' The new row fills only columns 0 and 1; any other columns stay null.
      dr = tb.NewRow
      dr(0) = -1
      dr(1) = dich("Tất cả")

      tb.Rows.InsertAt(dr, 0)
    Else
      ' With a single warehouse the combo is disabled because there is nothing to choose. When
      ' phankhu is non-zero and there are several warehouses, the combo stays enabled and has no
      ' "all" entry.
      If tb.Rows.Count = 1 Then
        cbbmakho.Enabled = False
      End If
    End If


    ' DisplayMember and ValueMember name columns through danhsachkho's column-name fields, so they
    ' follow whatever the table uses.
    cbbmakho.DataSource = tb
    cbbmakho.DisplayMember = danhsachkho._tenkho
    cbbmakho.ValueMember = danhsachkho._makho


    ' Staff list used only by the shift period (index 16). Picking a staff member loads that
    ' person's shift starts into cbbbatdauca.
    cbbnhanvien.DataSource = nguoidung.filltb
    cbbnhanvien.ValueMember = nguoidung._taikhoan
    cbbnhanvien.DisplayMember = nguoidung._tennguoidung

    ' Restores the saved period. The handler is also called directly because setting SelectedIndex
    ' raises no event when the index is unchanged, and dtp1 and dtp2 must be set in either case.
    ' run is still false here, so its btn_xem_Click call returns without querying.
    cbbchonthoigian.SelectedIndex = setting.chonthoigian_index
    cbbchonthoigian_SelectedIndexChanged(sender, e)
    dich(Me)
    ' run is set before the report type is chosen so that the change event and the call below both
    ' query.
    run = True

    ' If this changes the index, cbbchonloaibaocao_SelectedIndexChanged runs a query and toggles
    ' ckbnhomtheomathang. The direct call below still fills the grid when the index is already
    ' equal to loaibaocao.
    cbbchonloaibaocao.SelectedIndex = loaibaocao
    btn_xem_Click(sender, e)


  End Sub

  Private Sub BTNXEM()

    If Not run Then Exit Sub

    ' Unbinding first drops the previous report's columns, so a report index outside 0 to 7, which
    ' has no Case, leaves the grid empty.
    dgv.DataSource = Nothing

    If cbbmakho.SelectedIndex = 0 Then
      Select Case cbbchonloaibaocao.SelectedIndex

        Case 0
          ' Stock summary for all warehouses. Opening stock sums so_luong * heso over lots dated
          ' before @datetime1, and closing stock does the same up to @datetime2. Purchases
          ' (tllohang 1), sales (2) and other sales (6) sum the raw so_luong, while processing (3)
          ' and rental (5) keep the heso sign. Example: a receipt line of 10 with heso 1
          ' before the range and a sale line of 3 with heso -1 inside it give opening 10, Bán hàng
          ' 3, closing 7, and Giá trị tồn kho 7 × giá vốn. The inner join drops products with no
          ' matching theloaihanghoa row. Products with no movement get empty columns.
          dgv.DataSource = db.filltb("Select dich_vu.ma_dich_vu as [Mã hàng hóa] , dich_vu.ten_dich_vu as [Tên hàng hóa], A.tonkho as [Tồn kho đầu kỳ], E.nhaphang as [Nhập hàng], G.banhang as [Bán hàng], BK.banhang as [Bán hàng khác], H.chebien as [Chế biến], K.chothue as [Cho thuê], D.tonkhocuoi as [Tồn kho cuối kỳ], dich_vu.chung_loai as [Chủng loại] , theloaihanghoa.tentheloaihanghoa as [Thể loại], dich_vu.don_vi as [Đơn vị], dich_vu.don_gia as [Đơn giá], dich_vu.giavon as [Giá vốn], D.tonkhocuoi * dich_vu.giavon as [Giá trị tồn kho] from  (( (( ( ( ( dich_vu inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso) as [tonkho] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date < @datetime1  group by ma_dich_vu ) as A  on dich_vu.ma_dich_vu = A.madv ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso) as [tonkhocuoi] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date <= @datetime2  group by ma_dich_vu ) as D on dich_vu.ma_dich_vu = D.madv ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [nhaphang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 1 group by ma_dich_vu ) as E on E.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [banhang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 2 group by ma_dich_vu ) as G on G.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chebien] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 3 group by ma_dich_vu ) as H on H.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chothue] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 5 group by ma_dich_vu ) as K on K.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [banhang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 6 group by ma_dich_vu ) as BK on BK.madv = dich_vu.ma_dich_vu group by dich_vu.don_vi, dich_vu.ma_dich_vu, dich_vu.ten_dich_vu ,dich_vu.chung_loai , theloaihanghoa.tentheloaihanghoa, dich_vu.don_gia, A.tonkho, D.tonkhocuoi, E.nhaphang, G.banhang, H.chebien, K.chothue, dich_vu.giavon, BK.banhang", dtp1.Value, dtp2.Value)
        ' Purchase lines (tllohang 1). The inner join to lo_hang drops detail rows with no lot.
        ' The left joins keep lines whose warehouse, product or category is missing, with those
        ' names left empty.
        Case 1
          ' malohang is an Object, so this comparison is resolved at run time against its current
          ' value.
          If malohang > 0 Then
            ' Filters by lot id alone, so the lot is shown whatever its date.
            dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], date as [Thời gian], tenkho as [Tên kho], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại] from ((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa where tllohang = 1 and ma_lo_hang = " & malohang & " order by ma_lo_hang desc")
            ' Cleared after one use so that later refreshes, such as a date change, return to the
            ' date-range report.
            malohang = 0
          Else
            dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], date as [Thời gian], tenkho as [Tên kho], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại] from ((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa where tllohang = 1 and date >= @datetime1 and date <= @datetime2 order by ma_lo_hang desc", dtp1.Value, dtp2.Value)
          End If
        ' Sales lines (tllohang 2). Số hóa đơn and Loại tiền come from the tlhd 1 invoice of the
        ' rental whose hd_thue equals the lot's ten_lo_hang (subquery A). If none matches, they
        ' come from a tlhd 4 invoice linked by malohang. Lợi nhuận is thanh_tien − so_luong ×
        ' giavon, e.g. 2 units at cost 50 billed 150 give 50. A lot that matches more than one
        ' invoice row repeats its lines once per match.
        Case 2
          dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], lo_hang.date as [Thời gian], tenkho as [Tên kho], iif(A.so_hoa_don is null, hoa_don_tra_phong.so_hoa_don, A.so_hoa_don) as [Số hóa đơn], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại], phong.ten_phong as [Tên phòng], chi_tiet_lo_hang.giavon as [Giá vốn] , (chi_tiet_lo_hang.thanh_tien - chi_tiet_lo_hang.so_luong * chi_tiet_lo_hang.giavon) as [Lợi nhuận], khach.hoten as [Khách lẻ], iif(A.so_hoa_don is null, hoa_don_tra_phong.mangoaite, A.mangoaite) as [Loại tiền], lo_hang.nhan_vien as [Nhân viên] from (((((((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join thue_phong on lo_hang.ten_lo_hang = thue_phong.hd_thue ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach on khach.makhach = lo_hang.makhach ) left join hoa_don_tra_phong on ( hoa_don_tra_phong.malohang = lo_hang.id and hoa_don_tra_phong.tlhd = 4 ) ) left join ( select so_hoa_don, ma_hd, mangoaite from hoa_don_tra_phong where tlhd = 1 ) as A on A.ma_hd = thue_phong.hd_thue  where tllohang = 2  and lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 order by ma_lo_hang desc", dtp1.Value, dtp2.Value)

        ' Processing lines (tllohang 3). Số lượng is multiplied by heso, so lines with heso −1
        ' show negative quantities.
        Case 3
          dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong * heso as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], date as [Thời gian], tenkho as [Tên kho], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại], chi_tiet_lo_hang.giavon as [Giá vốn]  from ((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa where tllohang = 3 and date >= @datetime1 and date <= @datetime2   order by ma_lo_hang desc", dtp1.Value, dtp2.Value)
        ' Transfer lines (tllohang 4) with heso = −1 only. The two danhsachkho joins, aliased A
        ' and B, name the makhodi and makhoden warehouses.
        Case 4
          dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], ma_lo_hang as [Mã lô hàng], date as [Thời gian], A.tenkho as [Kho xuất], B.tenkho as [Kho nhập], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại] from (((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho as A on chi_tiet_lo_hang.makhodi = A.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join danhsachkho as B on chi_tiet_lo_hang.makhoden = B.makho where tllohang = 4 and heso = -1 and date >= @datetime1 and date <= @datetime2   order by ma_lo_hang desc", dtp1.Value, dtp2.Value)
        ' Rental report taken from thuedo, not from lot lines. It keeps rows with tinhtrang = 1
        ' and filters on the rental's ketthuc, not on a lot date. For one license id the queries
        ' add a service-amount column.
        Case 5
          If license.lic.idonline = 722 Then
            ' Grouped form: sums soluong and thanhtien per product, unit, unit price and
            ' chung_loai. The same product rented at two prices therefore gives two rows.
            If ckbnhomtheomathang.Checked = True Then
              ' This grouped query also joins lo_hang on ten_lo_hang = hd_thue and sums its
              ' so_tien over every joined row.
              dgv.DataSource = db.filltb("select madichvu as [Mã dịch vụ], tendichvu as [Tên dịch vụ], sum(soluong) as [Số lượng], donvi as [Đơn vị], dongia as [Đơn giá], sum(thanhtien) as [Thành tiền], chung_loai as [Chủng Loại], sum(so_tien) as [Tien dich vu] from ((( thuedo inner join thue_phong on thuedo.mathuephong = thue_phong.hd_thue ) inner join phong on thue_phong.ma_phong = phong.ma_phong   ) left join dich_vu on dich_vu.ma_dich_vu = thuedo.madichvu ) left join lo_hang on lo_hang.ten_lo_hang = thue_phong.hd_thue  where tinhtrang = 1 and ketthuc >= @datetime1 and ketthuc <= @datetime2 group by  madichvu, tendichvu, donvi, dongia, chung_loai order by madichvu desc", dtp1.Value, dtp2.Value)
            Else
              ' Detail form, newest ketthuc first. Lợi Nhuận is thanhtien − giavon × soluong, e.g.
              ' 3 items at cost 10 billed 45 give 15.
              dgv.DataSource = db.filltb("select mathue as [Lượt thuê], madichvu as [Mã dịch vụ], tendichvu as [Tên dịch vụ], soluong as [Số lượng], donvi as [Đơn vị], dongia as [Đơn giá], thanhtien as [Thành tiền], batdau as [Bắt đầu], ketthuc as [Kết thúc], mathuephong as [Mã thuê phòng], ten_phong as [Tên phòng], danhsachkho.tenkho as [Tên kho], thuedo.giavon as [Giá Vốn], ( thanhtien - thuedo.giavon * soluong ) as [Lợi Nhuận], chung_loai as [Chủng loại], tiendichvu as [Tien Dich Vu] from (((( thuedo inner join thue_phong on thuedo.mathuephong = thue_phong.hd_thue ) inner join phong on thue_phong.ma_phong = phong.ma_phong ) left join danhsachkho on thuedo.makho = danhsachkho.makho ) left join dich_vu on dich_vu.ma_dich_vu = thuedo.madichvu ) left join hoa_don_tra_phong on ( thue_phong.hd_thue = hoa_don_tra_phong.ma_hd and tlhd = 1 )  where tinhtrang = 1 and ketthuc >= @datetime1 and ketthuc <= @datetime2 order by ketthuc desc", dtp1.Value, dtp2.Value)
            End If

          Else
            If ckbnhomtheomathang.Checked = True Then
              dgv.DataSource = db.filltb("select madichvu as [Mã dịch vụ], tendichvu as [Tên dịch vụ], sum(soluong) as [Số lượng], donvi as [Đơn vị], dongia as [Đơn giá], sum(thanhtien) as [Thành tiền], chung_loai as [Chủng Loại] from (( thuedo inner join thue_phong on thuedo.mathuephong = thue_phong.hd_thue ) inner join phong on thue_phong.ma_phong = phong.ma_phong   ) left join dich_vu on dich_vu.ma_dich_vu = thuedo.madichvu  where tinhtrang = 1 and ketthuc >= @datetime1 and ketthuc <= @datetime2 group by  madichvu, tendichvu, donvi, dongia, chung_loai order by madichvu desc", dtp1.Value, dtp2.Value)
            Else
              dgv.DataSource = db.filltb("select mathue as [Lượt thuê], madichvu as [Mã dịch vụ], tendichvu as [Tên dịch vụ], soluong as [Số lượng], donvi as [Đơn vị], dongia as [Đơn giá], thanhtien as [Thành tiền], batdau as [Bắt đầu], ketthuc as [Kết thúc], mathuephong as [Mã thuê phòng], ten_phong as [Tên phòng], danhsachkho.tenkho as [Tên kho], thuedo.giavon as [Giá Vốn], ( thanhtien - thuedo.giavon * soluong ) as [Lợi Nhuận], chung_loai as [Chủng loại] from ((( thuedo inner join thue_phong on thuedo.mathuephong = thue_phong.hd_thue ) inner join phong on thue_phong.ma_phong = phong.ma_phong ) left join danhsachkho on thuedo.makho = danhsachkho.makho ) left join dich_vu on dich_vu.ma_dich_vu = thuedo.madichvu  where tinhtrang = 1 and ketthuc >= @datetime1 and ketthuc <= @datetime2 order by ketthuc desc", dtp1.Value, dtp2.Value)
            End If
          End If
        ' Other-sales lines (tllohang 6). Nội dung shows lo_hang.the_loai, and profit uses the
        ' same formula as the sales report.
        Case 6
          dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], date as [Thời gian], tenkho as [Tên kho], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại], lo_hang.the_loai as [Nội dung], chi_tiet_lo_hang.giavon as [Giá vốn] , (chi_tiet_lo_hang.thanh_tien - chi_tiet_lo_hang.so_luong * chi_tiet_lo_hang.giavon) as [Lợi nhuận], khach.hoten as [Khách lẻ] from (((((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join thue_phong on lo_hang.ten_lo_hang = thue_phong.hd_thue ) ) left join khach on khach.makhach = lo_hang.makhach where tllohang = 6  and date >= @datetime1 and date <= @datetime2 order by ma_lo_hang desc", dtp1.Value, dtp2.Value)
        ' Supplier view of purchase lots. It reads lo_hang directly, so a lot appears even with no
        ' detail lines. Đã thanh toán is so_tien − conno, e.g. 1,000 with 300 still owed gives
        ' 700.
        Case 7
          dgv.DataSource = db.filltb("select id as [Mã lô hàng], date as [Thời gian], hoten as [Nhà cung cấp], so_tien as [Tổng tiền], so_tien - conno as [Đã thanh toán], conno as [Còn nợ]  from lo_hang left join khach on lo_hang.nhacungcap = khach.makhach where lo_hang.tllohang = 1 and date >= @datetime1 and date <= @datetime2 ", dtp1.Value, dtp2.Value)

      End Select

    Else
      ' Per-warehouse forms. The selected warehouse key is joined into the SQL text and combined
      ' with the same date parameters.
      Select Case cbbchonloaibaocao.SelectedIndex

        Case 0
          ' When lockho is on, the product list starts from the lockho rows for this warehouse, so
          ' only products assigned to it are listed. Otherwise every product that has a category
          ' is listed. Both forms add Chuyển kho, the heso-signed sum of transfer lines, e.g.
          ' opening 5, one transfer out of 2 with heso −1 and nothing else gives Chuyển kho −2 and
          ' closing 3. The extra column moves every later column one place to the right of the
          ' whole-database layout.
          If setting.lockho = True Then
            ' str is an Object here, so Replace below is bound at run time to the String it holds.
            Dim str As Object
            str = "Select dich_vu.ma_dich_vu as [Mã hàng hóa] , dich_vu.ten_dich_vu as [Tên hàng hóa], A.tonkho as [Tồn kho đầu kỳ], E.nhaphang as [Nhập hàng], G.banhang as [Bán hàng], BK.banhang as [Bán hàng khác], H.chebien as [Chế biến], K.chothue as [Cho thuê] , M.chuyenkho as [Chuyển kho] , D.tonkhocuoi as [Tồn kho cuối kỳ] , dich_vu.chung_loai as [Chủng loại] , theloaihanghoa.tentheloaihanghoa as [Thể loại] , dich_vu.don_vi as [Đơn vị], dich_vu.don_gia as [Đơn giá], dich_vu.giavon as [Giá vốn], D.tonkhocuoi * dich_vu.giavon as [Giá trị tồn kho] from ((( ( (( ( ( (lockho inner join dich_vu on ( lockho.makho = " & cbbmakho.SelectedValue & " and lockho.madichvu = dich_vu.ma_dich_vu ) ) inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso) as [tonkho] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date < @datetime1  and makho = @str   group by ma_dich_vu ) as A  on dich_vu.ma_dich_vu = A.madv ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso) as [tonkhocuoi] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date <= @datetime2  and makho = @str   group by ma_dich_vu ) as D on dich_vu.ma_dich_vu = D.madv ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [nhaphang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 1  and makho = @str  group by ma_dich_vu ) as E on E.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [banhang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 2  and makho = @str  group by ma_dich_vu ) as G on G.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chebien] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 3  and makho = @str  group by ma_dich_vu ) as H on H.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chothue] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 5  and makho = @str  group by ma_dich_vu ) as K on K.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chuyenkho] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 4 and makho = @str group by ma_dich_vu ) as M on M.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [banhang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 6  and makho = @str  group by ma_dich_vu ) as BK on BK.madv = dich_vu.ma_dich_vu group by dich_vu.don_vi,dich_vu.ma_dich_vu, dich_vu.ten_dich_vu ,dich_vu.chung_loai , theloaihanghoa.tentheloaihanghoa, dich_vu.don_gia, A.tonkho, M.chuyenkho, D.tonkhocuoi, E.nhaphang, G.banhang, H.chebien, K.chothue, dich_vu.giavon, BK.banhang"
            ' Every "@str" in the text becomes the warehouse key as text, e.g. key 3 gives "makho
            ' = 3"; @datetime1 and @datetime2 stay as parameters.
            dgv.DataSource = db.filltb(str.Replace("@str", cbbmakho.SelectedValue.ToString), dtp1.Value, dtp2.Value)
          Else

            Dim str As String = "Select dich_vu.ma_dich_vu as [Mã hàng hóa] , dich_vu.ten_dich_vu as [Tên hàng hóa], A.tonkho as [Tồn kho đầu kỳ], E.nhaphang as [Nhập hàng], G.banhang as [Bán hàng], BK.banhang as [Bán hàng khác], H.chebien as [Chế biến], K.chothue as [Cho thuê] , M.chuyenkho as [Chuyển kho] , D.tonkhocuoi as [Tồn kho cuối kỳ] , dich_vu.chung_loai as [Chủng loại] , theloaihanghoa.tentheloaihanghoa as [Thể loại] , dich_vu.don_vi as [Đơn vị] , dich_vu.don_gia as [Đơn giá], dich_vu.giavon as [Giá vốn], D.tonkhocuoi * dich_vu.giavon as [Giá trị tồn kho] from ((( ( (( ( ( dich_vu inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso) as [tonkho] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date < @datetime1  and makho = @str   group by ma_dich_vu ) as A  on dich_vu.ma_dich_vu = A.madv ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso) as [tonkhocuoi] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date <= @datetime2  and makho = @str   group by ma_dich_vu ) as D on dich_vu.ma_dich_vu = D.madv ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [nhaphang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 1  and makho = @str  group by ma_dich_vu ) as E on E.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [banhang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 2  and makho = @str  group by ma_dich_vu ) as G on G.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chebien] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 3  and makho = @str  group by ma_dich_vu ) as H on H.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chothue] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 5  and makho = @str  group by ma_dich_vu ) as K on K.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chuyenkho] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 4 and makho = @str group by ma_dich_vu ) as M on M.madv = dich_vu.ma_dich_vu )  left join ( Select ma_dich_vu as [madv], sum(so_luong) as [banhang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 6  and makho = @str  group by ma_dich_vu ) as BK on BK.madv = dich_vu.ma_dich_vu group by dich_vu.don_vi,dich_vu.ma_dich_vu, dich_vu.ten_dich_vu ,dich_vu.chung_loai , theloaihanghoa.tentheloaihanghoa, dich_vu.don_gia, A.tonkho, M.chuyenkho, D.tonkhocuoi, E.nhaphang, G.banhang, H.chebien, K.chothue, dich_vu.giavon, BK.banhang"
            dgv.DataSource = db.filltb(str.Replace("@str", cbbmakho.SelectedValue.ToString), dtp1.Value, dtp2.Value)
          End If

        ' Same purchase query, filtered on chi_tiet_lo_hang.makho. Here malohang is not consulted.
        Case 1
          dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], date as [Thời gian], tenkho as [Tên kho], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại] from ((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa where tllohang = 1 and date >= @datetime1 and date <= @datetime2 and chi_tiet_lo_hang.makho = " & cbbmakho.SelectedValue & "   order by ma_lo_hang desc", dtp1.Value, dtp2.Value)
        ' Sales query as above, restricted to lines booked against the selected warehouse.
        Case 2
          dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], lo_hang.date as [Thời gian], tenkho as [Tên kho], iif(A.so_hoa_don is null, hoa_don_tra_phong.so_hoa_don, A.so_hoa_don) as [Số hóa đơn], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại], phong.ten_phong as [Tên phòng], chi_tiet_lo_hang.giavon as [Giá vốn], (chi_tiet_lo_hang.thanh_tien - chi_tiet_lo_hang.so_luong * chi_tiet_lo_hang.giavon) as [Lợi nhuận], khach.hoten as [Khách lẻ], iif(A.so_hoa_don is null, hoa_don_tra_phong.mangoaite, A.mangoaite) as [Loại tiền], lo_hang.nhan_vien as [Nhân viên] from (((((((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join thue_phong on lo_hang.ten_lo_hang = thue_phong.hd_thue ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach on khach.makhach = lo_hang.makhach ) left join hoa_don_tra_phong on ( hoa_don_tra_phong.malohang = lo_hang.id and hoa_don_tra_phong.tlhd = 4 ) ) left join ( select so_hoa_don, ma_hd, mangoaite from hoa_don_tra_phong where tlhd = 1 ) as A on A.ma_hd = thue_phong.hd_thue  where tllohang = 2 and lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and chi_tiet_lo_hang.makho = " & cbbmakho.SelectedValue & "  order by ma_lo_hang desc", dtp1.Value, dtp2.Value)

        ' Processing lines of this warehouse, quantity signed by heso as above.
        Case 3
          dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong * heso as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], date as [Thời gian], tenkho as [Tên kho], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại], chi_tiet_lo_hang.giavon as [Giá vốn]  from ((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa where tllohang = 3 and date >= @datetime1 and date <= @datetime2 and chi_tiet_lo_hang.makho = " & cbbmakho.SelectedValue & "  order by ma_lo_hang desc", dtp1.Value, dtp2.Value)
        ' A transfer line is listed when the selected warehouse is either its source or its
        ' destination, so both outgoing and incoming transfers appear.
        Case 4
          dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], ma_lo_hang as [Mã lô hàng], date as [Thời gian], A.tenkho as [Kho xuất], B.tenkho as [Kho nhập], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại] from (((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho as A on chi_tiet_lo_hang.makhodi = A.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join danhsachkho as B on chi_tiet_lo_hang.makhoden = B.makho where tllohang = 4 and heso = -1  and date >= @datetime1 and date <= @datetime2 and ( makhodi = " & cbbmakho.SelectedValue & " or makhoden = " & cbbmakho.SelectedValue & "  )  order by ma_lo_hang desc ", dtp1.Value, dtp2.Value)
        ' Unlike the whole-database form there is no license branch. Rows are filtered on
        ' thuedo.makho.
        Case 5
          If ckbnhomtheomathang.Checked = True Then
            dgv.DataSource = db.filltb("select madichvu as [Mã dịch vụ], tendichvu as [Tên dịch vụ], sum(soluong) as [Số lượng], donvi as [Đơn vị], dongia as [Đơn giá], sum(thanhtien) as [Thành tiền], chung_loai as [Chủng loại] from (( thuedo inner join thue_phong on thuedo.mathuephong = thue_phong.hd_thue ) inner join phong on thue_phong.ma_phong = phong.ma_phong ) left join dich_vu on dich_vu.ma_dich_vu = thuedo.madichvu  where tinhtrang = 1 and ketthuc >= @datetime1 and ketthuc <= @datetime2 and thuedo.makho = " & cbbmakho.SelectedValue & " group by  madichvu, tendichvu, donvi, dongia, chung_loai order by madichvu desc", dtp1.Value, dtp2.Value)
          Else
            dgv.DataSource = db.filltb("select mathue as [Lượt thuê], madichvu as [Mã dịch vụ], tendichvu as [Tên dịch vụ], soluong as [Số lượng], donvi as [Đơn vị], dongia as [Đơn giá], thanhtien as [Thành tiền], batdau as [Bắt đầu], ketthuc as [Kết thúc], mathuephong as [Mã thuê phòng], ten_phong as [Tên phòng], danhsachkho.tenkho as [Tên kho], thuedo.giavon as [Giá Vốn], ( thanhtien - thuedo.giavon * soluong ) as [Lợi Nhuận], chung_loai as [Chủng loại] from ((( thuedo inner join thue_phong on thuedo.mathuephong = thue_phong.hd_thue ) inner join phong on thue_phong.ma_phong = phong.ma_phong ) left join danhsachkho on thuedo.makho = danhsachkho.makho ) left join dich_vu on thuedo.madichvu = dich_vu.ma_dich_vu  where tinhtrang = 1 and thuedo.makho = " & cbbmakho.SelectedValue & " and ketthuc >= @datetime1 and ketthuc <= @datetime2 order by ketthuc desc", dtp1.Value, dtp2.Value)
          End If

        ' Unlike the whole-database version, this query has no rental join; the empty parentheses
        ' keep the nesting balanced.
        Case 6
          dgv.DataSource = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], date as [Thời gian], tenkho as [Tên kho], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại], lo_hang.the_loai as [Nội dung], chi_tiet_lo_hang.giavon as [Giá vốn], (chi_tiet_lo_hang.thanh_tien - chi_tiet_lo_hang.so_luong * chi_tiet_lo_hang.giavon) as [Lợi nhuận], khach.hoten as [Khách lẻ] from (((((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa )  ) ) left join khach on khach.makhach = lo_hang.makhach where tllohang = 6 and date >= @datetime1 and date <= @datetime2 and chi_tiet_lo_hang.makho = " & cbbmakho.SelectedValue & "  order by ma_lo_hang desc", dtp1.Value, dtp2.Value)
        ' Joining detail lines only serves the warehouse filter. The GROUP BY collapses a lot with
        ' several lines in this warehouse back to one row.
        Case 7
          dgv.DataSource = db.filltb("select id as [Mã lô hàng], date as [Thời gian], hoten as [Nhà cung cấp], so_tien as [Tổng tiền], so_tien - conno as [Đã thanh toán], conno as [Còn nợ]  from ( lo_hang left join khach on lo_hang.nhacungcap = khach.makhach ) inner join chi_tiet_lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where lo_hang.tllohang = 1 and makho = " & cbbmakho.SelectedValue & " and date >= @datetime1 and date <= @datetime2 group by id, date, hoten, so_tien, conno", dtp1.Value, dtp2.Value)

      End Select

    End If

    ' The total is rebuilt from zero on each run; which column it adds depends on the report.
    txt_tong_tien.Value = 0
    ' Visibility is set inside the row loop, so with no rows the total reads 0 and keeps its
    ' previous visibility.
    If dgv.Rows.Count > 0 Then
      For i = 0 To dgv.Rows.Count - 1

        If cbbchonloaibaocao.SelectedIndex = 2 Or cbbchonloaibaocao.SelectedIndex = 1 Then
          ' Reports 1 and 2 add the sixth column (index 5), which is Thành tiền in both queries.
          ' Moving a column in their SELECT lists changes what is summed.
          txt_tong_tien.Value += strtoint(dgv.Rows(i).Cells(5).Value.ToString)
          txt_tong_tien.Visible = True
          Label4.Visible = True
        ElseIf cbbchonloaibaocao.SelectedIndex = 0 Then
          ' Report 0 reads the columns by name, so the sum works for both the whole-database and
          ' the per-warehouse layouts, e.g. closing stock 7 at cost 20,000 adds 140,000. A row
          ' that fails to convert shows a message box and is left out of the total.
          Try
            txt_tong_tien.Value += strtodouble(dgv.Rows(i).Cells("Tồn kho cuối kỳ").Value.ToString) * strtodouble(dgv.Rows(i).Cells("Giá vốn").Value.ToString)
          Catch ex As Exception
            MsgBox("lỗi tổng tiền")
          End Try
          txt_tong_tien.Visible = True
          Label4.Visible = True
        Else
          txt_tong_tien.Visible = False
          Label4.Visible = False
        End If

      Next
    End If

    ' Wrapping lets long names span lines before the columns are sized.
    dgv.DefaultCellStyle.WrapMode = DataGridViewTriState.True
    ' Only reports with at least ten columns have an index 9.
    If dgv.ColumnCount > 9 Then
      dgv.Columns(9).Width = 50
    End If
    dgv.AutoResizeColumns()
    dgv.Refresh()
    ' Called after every query because the column set changes with the report. The search column
    ' picker and txttimkiem are linked to the new columns.
    choncot(cbbcot, dgv, txttimkiem, True)

    ' The layout key joins Me.Name, the warehouse value, the report index and the grouping flag,
    ' e.g. warehouse 3, report 2, unchecked gives Me.Name & "32False". btnprint_Click saves
    ' layouts under the same key.
    loadhienthidgv(dgv, Me.Name & cbbmakho.SelectedValue & cbbchonloaibaocao.SelectedIndex & ckbnhomtheomathang.Checked.ToString)

  End Sub
  Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click

    ' Exports the grid's contents, copied into a DataTable, not a fresh query, so it reflects the
    ' last BTNXEM run.
    Dim tb As DataTable = dgvtodatatable(dgv)
    Select Case cbbchonloaibaocao.SelectedIndex

      ' Each export passes a file name, five header lines (title, the period formatted HH:mm
      ' dd/MM/yy, then three setting values) and a list of column positions for exportxls.export.
      Case 0

        ' The per-warehouse stock grid has the extra Chuyển kho column. Its list therefore has one
        ' more entry and ends at 16 instead of 15.
        exportxls.export("baocaokho.xls", tb, New String() {"Báo cáo kho", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, If(cbbmakho.SelectedIndex = 0, New Integer() {2, 3, 4, 5, 6, 7, 8, 9, 15}, New Integer() {2, 3, 4, 5, 6, 7, 8, 9, 10, 16}), True, True, cbbmakho.SelectedValue)

      Case 1

        exportxls.export("baocaonhaphang.xls", tb, New String() {"Báo cáo nhập kho", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {2, 3, 6}, True, True, cbbmakho.SelectedValue)

      Case 2

        exportxls.export("baocaobanhang.xls", tb, New String() {"Báo cáo xuất kho", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {2, 3, 6, 15}, True, True, cbbmakho.SelectedValue)


      Case 3

        exportxls.export("baocaochebien.xls", tb, New String() {"Báo cáo chế biến", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {2, 3, 6}, True, True, cbbmakho.SelectedValue)

      Case 4

        exportxls.export("baocaochuyenkho.xls", tb, New String() {"Báo cáo chuyển kho", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {2, 3}, True, True, cbbmakho.SelectedValue)


      Case 5

        ' The rental positions are the same whether or not the grouped form was shown, although
        ' the grouped query returns fewer columns.
        exportxls.export("baocaochothue.xls", tb, New String() {"Báo cáo cho thuê", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {3, 4, 7, 14}, True, True, cbbmakho.SelectedValue)


      Case 6

        exportxls.export("baocaobanhangkhac.xls", tb, New String() {"Báo cáo bán hàng khác", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {2, 3, 6, 14}, True, True, cbbmakho.SelectedValue)

      Case 7

        exportxls.export("baocaonhacungcap.xls", tb, New String() {"Báo cáo nhà cung cấp", "Từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " => " & dtp2.Value.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {3, 4, 5, 6}, True, True, cbbmakho.SelectedValue)

    End Select


  End Sub

  ''' <summary>
  ''' Choosing a warehouse reruns the report at once; there is no separate confirm step.
  ''' </summary>
  Private Sub cbmakho_DropDownClosed(sender As Object, e As EventArgs) Handles cbbmakho.DropDownClosed

    btn_xem_Click(sender, e)

  End Sub

  ''' <summary>
  ''' Sets dtp1 and dtp2 for the chosen preset, reruns the report and saves the preset index. Every
  ''' preset derives from frmMAIN.ngaygio, not the system clock. The shift picker is hidden first
  ''' and shown again only for preset 16.
  ''' </summary>
  Private Sub cbbchonthoigian_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonthoigian.SelectedIndexChanged


    'thời gian xem
    cbbnhanvien.Visible = False
    cbbbatdauca.Visible = False

    Select Case cbbchonthoigian.SelectedIndex

      Case 0
        ' Custom range: restores the dates saved by the dtp Leave handlers.
        dtp1.Value = setting.chondate1
        dtp2.Value = setting.chondate2

      Case 1
        ' mailngay_chot is joined to today's date and parsed with "HH:mm dd/MM/yyyy", so it must
        ' be exactly an HH:mm text or ParseExact throws.
        Dim s As String = setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
        dtp2.Value = DateTime.ParseExact(s.ToString, "HH:mm dd/MM/yyyy", Nothing)

        ' Current business day. With cut-off 06:00 and now 10:00, today 06:00 is past, so the end
        ' moves to tomorrow 06:00 and the start becomes today 06:00. At 04:00 the end stays today
        ' 06:00.
        If dtp2.Value < frmMAIN.ngaygio Then
          dtp2.Value = dtp2.Value + New System.TimeSpan(1, 0, 0, 0, 0)
        End If
        dtp1.Value = (dtp2.Value - New System.TimeSpan(1, 0, 0, 0, 0))

      Case 2
        Dim s As String = setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
        dtp2.Value = DateTime.ParseExact(s.ToString, "HH:mm dd/MM/yyyy", Nothing)

        ' Previous business day: the mirror of the case above. At 10:00 with cut-off 06:00 it
        ' gives yesterday 06:00 to today 06:00. At 04:00 it gives one day earlier.
        If dtp2.Value > frmMAIN.ngaygio Then
          dtp2.Value = dtp2.Value - New System.TimeSpan(1, 0, 0, 0, 0)
        End If
        dtp1.Value = (dtp2.Value - New System.TimeSpan(1, 0, 0, 0, 0))

      Case 3

        dtp1.Value = (frmMAIN.ngaygio).Date
        ' The end is one minute past now, so entries saved shortly after the report opens still
        ' fall inside the range.
        dtp2.Value = (frmMAIN.ngaygio) + New System.TimeSpan(0, 1, 0)

      Case 4

        dtp2.Value = frmMAIN.ngaygio
        ' Rolling 24 hours ending now.
        dtp1.Value = (frmMAIN.ngaygio - New System.TimeSpan(24, 0, 0))


      Case 5 ' hom qua
        ' Yesterday from midnight to midnight. The inclusive end also takes records stamped
        ' exactly at today's midnight.
        dtp1.Value = (frmMAIN.ngaygio).Date - New System.TimeSpan(1, 0, 0, 0, 0)
        dtp2.Value = (frmMAIN.ngaygio).Date

      Case 6 'tuan nay cn

        ' The search back for Sunday starts from yesterday, so on a Sunday the range runs from the
        ' previous Sunday; on a Wednesday it starts three days back.
        dtp1.Value = (frmMAIN.ngaygio).Date - New System.TimeSpan(1, 0, 0, 0, 0)
        dtp2.Value = frmMAIN.ngaygio

        Do While Not dtp1.Value.DayOfWeek = DayOfWeek.Sunday
          dtp1.Value = dtp1.Value - New System.TimeSpan(1, 0, 0, 0, 0)
        Loop

      Case 7 'tuan nay t2

        ' Same as the Sunday week, stopping on Monday; on a Monday it reaches the previous Monday.
        dtp1.Value = (frmMAIN.ngaygio).Date - New System.TimeSpan(1, 0, 0, 0, 0)
        dtp2.Value = frmMAIN.ngaygio

        Do While Not dtp1.Value.DayOfWeek = DayOfWeek.Monday
          dtp1.Value = dtp1.Value - New System.TimeSpan(1, 0, 0, 0, 0)
        Loop


      Case 8

        ' Seven days back from today's midnight; today itself is excluded.
        dtp2.Value = (frmMAIN.ngaygio).Date
        dtp1.Value = dtp2.Value - New System.TimeSpan(7, 0, 0, 0, 0)


      Case 9

        ' Takes the day one week back, moves dtp1 back and dtp2 forward to a Sunday. If today is a
        ' Sunday, that day is already one, so both stay equal and the range is a single instant at
        ' midnight.
        dtp1.Value = (frmMAIN.ngaygio).Date - New System.TimeSpan(7, 0, 0, 0)

        dtp2.Value = dtp1.Value
        Do While Not dtp1.Value.DayOfWeek = DayOfWeek.Sunday
          dtp1.Value = dtp1.Value - New System.TimeSpan(1, 0, 0, 0, 0)
        Loop

        Do While Not dtp2.Value.DayOfWeek = DayOfWeek.Sunday
          dtp2.Value = dtp2.Value + New System.TimeSpan(1, 0, 0, 0, 0)
        Loop

      Case 10

        ' Same week calculation anchored on Monday; on a Monday both ends coincide in the same
        ' way.
        dtp1.Value = (frmMAIN.ngaygio).Date - New System.TimeSpan(7, 0, 0, 0)

        dtp2.Value = dtp1.Value
        Do While Not dtp1.Value.DayOfWeek = DayOfWeek.Monday
          dtp1.Value = dtp1.Value - New System.TimeSpan(1, 0, 0, 0, 0)
        Loop

        Do While Not dtp2.Value.DayOfWeek = DayOfWeek.Monday
          dtp2.Value = dtp2.Value + New System.TimeSpan(1, 0, 0, 0, 0)
        Loop

      Case 11 'tuan truoc t2 den t7
        ' Starts on the Monday of last week and moves dtp2 forward to Saturday at 00:00, so
        ' records later on that Saturday fall outside. On a Monday both ends start on a Monday,
        ' and dtp2 still advances five days.
        dtp1.Value = (frmMAIN.ngaygio).Date - New System.TimeSpan(7, 0, 0, 0)


        dtp2.Value = dtp1.Value
        Do While Not dtp1.Value.DayOfWeek = DayOfWeek.Monday
          dtp1.Value = dtp1.Value - New System.TimeSpan(1, 0, 0, 0, 0)
        Loop

        Do While Not dtp2.Value.DayOfWeek = DayOfWeek.Saturday
          dtp2.Value = dtp2.Value + New System.TimeSpan(1, 0, 0, 0, 0)
        Loop


      Case 12

        '14 ngày qua

        dtp2.Value = (frmMAIN.ngaygio).Date

        ' Fourteen days back to today's midnight, today excluded.
        dtp1.Value = dtp2.Value - New System.TimeSpan(14, 0, 0, 0)

      Case 13 'thangnay

        dtp2.Value = frmMAIN.ngaygio
        ' From the first of the current month at 00:00 up to now.
        dtp1.Value = New Date(dtp2.Value.Year, dtp2.Value.Month, 1)


      Case 14

        dtp2.Value = (frmMAIN.ngaygio).Date
        ' Thirty days back to today's midnight, today excluded.
        dtp1.Value = dtp2.Value - New System.TimeSpan(30, 0, 0, 0)

      Case 15 ' thang truoc

        ' Ends at the first of this month. Stepping back one day then snapping to day 1 gives the
        ' previous month's start. In January the step lands in December of the prior year with no
        ' special case.
        dtp2.Value = New Date(frmMAIN.ngaygio.Year, frmMAIN.ngaygio.Month, 1)
        dtp1.Value = dtp2.Value - New System.TimeSpan(1, 0, 0, 0, 0)
        dtp1.Value = New Date(dtp1.Value.Year, dtp1.Value.Month, 1)

      Case 16 ' theoca

        ' Shift mode leaves the dates unchanged until a shift start is chosen in cbbbatdauca.
        cbbnhanvien.Visible = True
        cbbnhanvien.Text = Nothing
    End Select


    ' Runs even for the shift preset, using the dates already set.
    btn_xem_Click(sender, e)

    ' Saved under setting key 31 on every change, including the direct call made during Load. The
    ' custom dates are saved separately on Leave.
    setting.chonthoigian_index = cbbchonthoigian.SelectedIndex
    setting.Update_dk(31, cbbchonthoigian.SelectedIndex)
  End Sub

  ''' <summary>
  ''' Leaving either date picker reruns the report. Only in custom mode (index 0) is the value also
  ''' saved under key 31 as HH:mm dd/MM/yyyy text, so preset ranges never overwrite the custom
  ''' dates.
  ''' </summary>
  Private Sub dtp1_Leave(sender As Object, e As EventArgs) Handles dtp1.Leave

    btn_xem_Click(sender, e)

    If cbbchonthoigian.SelectedIndex = 0 Then
      setting.chondate1 = dtp1.Value
      setting.Update_value1(31, setting.chondate1.ToString("HH:mm dd/MM/yyyy"))
    End If
  End Sub
  Private Sub dtp2_Leave(sender As Object, e As EventArgs) Handles dtp2.Leave

    btn_xem_Click(sender, e)

    If cbbchonthoigian.SelectedIndex = 0 Then
      setting.chondate2 = dtp2.Value
      setting.Update_value2(31, setting.chondate2.ToString("HH:mm dd/MM/yyyy"))
    End If
  End Sub

  ''' <summary>
  ''' Loads the selected person's shift starts; the value and the displayed text are both the shift
  ''' time column. With no selection the shift list is hidden again.
  ''' </summary>
  Private Sub cbbnhanvien_DropDownClosed(sender As Object, e As EventArgs) Handles cbbnhanvien.DropDownClosed
    If cbbnhanvien.SelectedIndex >= 0 Then
      cbbbatdauca.DataSource = giaoca.filltb(cbbnhanvien.SelectedValue)
      cbbbatdauca.DisplayMember = giaoca._thoigian
      cbbbatdauca.ValueMember = giaoca._thoigian
      cbbbatdauca.Visible = True
      cbbbatdauca.Text = Nothing
    Else
      cbbbatdauca.Visible = False
    End If

  End Sub
  ''' <summary>
  ''' Sets the range from the chosen shift start to the end time that giaoca.thoigianhetca gives for
  ''' that person, then reruns. The rerun happens even when no shift was picked.
  ''' </summary>
  Private Sub cbbbatdauca_DropDownClosed(sender As Object, e As EventArgs) Handles cbbbatdauca.DropDownClosed
    If cbbbatdauca.SelectedIndex >= 0 Then
      dtp1.Value = cbbbatdauca.SelectedValue
      dtp2.Value = giaoca.thoigianhetca(cbbnhanvien.SelectedValue, dtp1.Value)
    End If
    btn_xem_Click(sender, e)
  End Sub

  ''' <summary>
  ''' Queries only after Load. The grouping checkbox is shown only for the rental report (5), the
  ''' only one whose queries read it.
  ''' </summary>
  Private Sub cbbchonloaibaocao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonloaibaocao.SelectedIndexChanged


    If run Then
      btn_xem_Click(sender, e)
      If cbbchonloaibaocao.SelectedIndex = 5 Then
        ckbnhomtheomathang.Visible = True
      Else
        ckbnhomtheomathang.Visible = False
      End If
    End If
  End Sub


  ''' <summary>
  ''' Right-click sets the current cell under the pointer, adjusts the menu entries and shows the
  ''' menu. On a header or empty area the hit row is −1, indexing throws, and the catch leaves the
  ''' menu unshown.
  ''' </summary>
  Private Sub dgvkho_MouseClick(sender As Object, e As MouseEventArgs) Handles dgv.MouseClick
    If e.Button = Windows.Forms.MouseButtons.Right Then
      Try
        Dim hti As System.Windows.Forms.DataGridView.HitTestInfo = dgv.HitTest(e.X, e.Y)
        dgv.CurrentCell = dgv.Rows(hti.RowIndex).Cells(hti.ColumnIndex)

        ' The show-all and show-only entries appear only after a filter has been applied; the
        ' filter entry then reads as a further filter.
        menushowall.Visible = loc
        menuhienthiloc.Visible = loc
        If loc Then
          menulocdulieu.Text = "Lọc tiếp"
        Else
          menulocdulieu.Text = "Lọc dữ liệu"
        End If

        ' Price editing is offered only on the purchase report and only with permission 60.
        If cbbchonloaibaocao.SelectedIndex = 1 And phanquyen2(60) Then
          SuanhaphangToolStripMenuItem.Visible = True
        Else
          SuanhaphangToolStripMenuItem.Visible = False
        End If

        ' Barcode printing is offered only on the purchase report when that feature is enabled.
        If cbbchonloaibaocao.SelectedIndex = 1 And setting.chucnang(setting.type_chucnang.mavach) Then
          InMãVạchToolStripMenuItem.Visible = True
        Else
          InMãVạchToolStripMenuItem.Visible = False
        End If


        If hti.RowIndex >= 0 And hti.ColumnIndex >= 0 Then
          Me.ContextMenuStrip1.Show(dgv, New Point(e.X, e.Y))
        End If
      Catch ex As Exception

      End Try

    Else
      Me.ContextMenuStrip1.Hide()
    End If
  End Sub

  ''' <summary>
  ''' Hides rows whose value in the clicked column differs from the clicked value, compared as text.
  ''' Rows already hidden stay hidden, so repeated use narrows the filter. CurrentCell is cleared
  ''' first because a DataGridView will not hide the row holding the current cell.
  ''' </summary>
  Private Sub menulocdulieu_Click(sender As Object, e As EventArgs) Handles menulocdulieu.Click
    loc = True
    Dim str As String = dgv.CurrentCell.Value.ToString
    Dim index As Integer = dgv.CurrentCell.ColumnIndex
    dgv.CurrentCell = Nothing
    For i = dgv.RowCount - 1 To 0 Step -1
      If Not dgv.Rows(i).Cells(index).Value.ToString = str Then
        dgv.Rows(i).Visible = False
      End If
    Next
  End Sub
  ''' <summary>
  ''' True while some rows are hidden by a filter; it decides which filter menu entries are shown.
  ''' </summary>
  Private loc As Boolean = False
  ''' <summary>
  ''' Unhides every row and clears the filter flag. Rows come back without re-querying.
  ''' </summary>
  Private Sub menushowall_Click(sender As Object, e As EventArgs) Handles menushowall.Click
    loc = False
    dgv.CurrentCell = Nothing
    For i = 0 To dgv.RowCount - 1

      dgv.Rows(i).Visible = True

    Next
  End Sub
  ''' <summary>
  ''' Unlike menulocdulieu, this re-evaluates every row and unhides matches hidden by earlier
  ''' filters. Filtering by a warehouse and then using this on a product shows that product's rows
  ''' from every warehouse.
  ''' </summary>
  Private Sub menuhienthiloc_Click(sender As Object, e As EventArgs) Handles menuhienthiloc.Click
    loc = True
    Dim str As String = dgv.CurrentCell.Value.ToString
    Dim index As Integer = dgv.CurrentCell.ColumnIndex
    dgv.CurrentCell = Nothing
    For i = dgv.RowCount - 1 To 0 Step -1
      If dgv.Rows(i).Cells(index).Value.ToString = str Then
        dgv.Rows(i).Visible = True
      Else
        dgv.Rows(i).Visible = False
      End If
    Next
  End Sub

  Private Sub dgv_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
    ' Row headers show 1-based row numbers.
    dgv.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()
    Dim index As Integer = e.ColumnIndex
    ' The format is set on the whole column each time one of its cells is formatted. Int32 and
    ' Double columns get group separators and up to three decimals, e.g. 1234567.5 shows as
    ' 1,234,567.5 with separators from the current culture. Empty cells show 0. Other numeric
    ' types keep their default format.
    If dgv.Columns(index).ValueType = Type.GetType("System.Int32") Or dgv.Columns(index).ValueType = Type.GetType("System.Double") Then
      dgv.Columns(index).DefaultCellStyle.Format = "#,##0.###"
      dgv.Columns(index).DefaultCellStyle.NullValue = "0"
    End If
    If dgv.Columns(index).ValueType = Type.GetType("System.DateTime") Then
      dgv.Columns(index).DefaultCellStyle.Format = "HH:mm dd/MM/yy"
    End If

    ' Sales rows whose currency is FOC are drawn in red. The Try covers grids that lack a Loại
    ' tiền column.
    If cbbchonloaibaocao.SelectedIndex = 2 Then
      Try
        Dim i = e.RowIndex

        If dgv.Rows(i).Cells("Loại tiền").Value.ToString = "FOC" Then
          dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
        End If
      Catch ex As Exception

      End Try
    End If
  End Sub

  Private Sub SuanhaphangToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SuanhaphangToolStripMenuItem.Click
    Try

      ' Positions 6 and 0 are the lot id and the product code in the purchase report, the only
      ' report where this entry is shown. Any read or conversion failure is swallowed and no
      ' dialog opens.
      Dim _manhaphang As Integer = dgv.CurrentRow.Cells(6).Value
      Dim madichvu As Integer = dgv.CurrentRow.Cells(0).Value
      Dim frm As New frmdoigia
      frm.manhaphang = _manhaphang
      frm.madichvu = madichvu
      frm.ShowDialog()
      ' The report is refreshed only if the dialog sets ok, so cancelling keeps the current grid.
      If frm.ok = True Then
        btn_xem_Click(sender, e)
      End If
      frm.Dispose()
    Catch ex As Exception

    End Try

  End Sub

  Private Sub txttimkiem_TextChanged_1(sender As Object, e As EventArgs) Handles txttimkiem.TextChanged

    ' Search runs only after Load, so text set during setup does not filter an unbuilt grid.
    If Not run Then Exit Sub
    timkiem(cbbcot, dgv, txttimkiem)
  End Sub

  ''' <summary>
  ''' Single entry point that every picker and date handler calls to rebuild the report.
  ''' </summary>
  Private Sub btn_xem_Click(sender As Object, e As EventArgs) Handles btn_xem.Click
    BTNXEM()
  End Sub

  Private Sub frmbaocaokhotonghop_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    ' Disposed explicitly on close.
    Dispose()

  End Sub

  Private Sub InMãVạchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InMãVạchToolStripMenuItem.Click
    ' Passes the lot id in column 6 of the purchase report to the barcode dialog.
    Dim manhaphang = dgv.CurrentRow.Cells(6).Value
    Dim frm As New frmInMaVach
    frm.manhaphang = manhaphang
    frm.ShowDialog()
    frm.Dispose()
  End Sub

  Private Sub menuancot_Click(sender As Object, e As EventArgs) Handles menuancot.Click
    ' CurrentCell is cleared before hiding because a DataGridView will not hide the column holding
    ' the current cell.
    Dim index As Integer = dgv.CurrentCell.ColumnIndex
    dgv.CurrentCell = Nothing
    dgv.Columns(index).Visible = False
  End Sub

  Private Sub menuhienallcot_Click(sender As Object, e As EventArgs) Handles menuhienallcot.Click
    For i = 0 To dgv.Columns.Count - 1
      dgv.Columns(i).Visible = True
    Next
  End Sub

  ''' <summary>
  ''' Unhides the columns on each side of the clicked one, with bounds checks, e.g. clicking column
  ''' 0 shows columns 0 and 1. This brings back a hidden neighbour without showing every column.
  ''' </summary>
  Private Sub menuhiencot_Click(sender As Object, e As EventArgs) Handles menuhiencot.Click
    Dim index As Integer = dgv.CurrentCell.ColumnIndex
    dgv.CurrentCell = Nothing
    For i = index - 1 To index + 1
      If i >= 0 And i < dgv.Columns.Count Then
        dgv.Columns(i).Visible = True
      End If
    Next
  End Sub

  Private Sub btnprint_Click(sender As Object, e As EventArgs) Handles btnprint.Click

    ' Saves the grid layout under the same key that BTNXEM loads, so the widths and visibility
    ' used for printing return next time this warehouse, report and grouping are shown.
    luuhienthidgv(dgv, Me.Name & cbbmakho.SelectedValue & cbbchonloaibaocao.SelectedIndex & ckbnhomtheomathang.Checked.ToString)

    taohoadon.print_dgv(dgv, "Báo cáo doanh thu từ " & dtp1.Value.ToString("HH:mm dd/MM/yy") & " đến " & dtp2.Value.ToString("HH:mm dd/MM/yy"))
  End Sub

  Private Sub frmbaocaokhotonghop_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
    ' When online, opens a help page chosen by license.quanlychinh (1, 2, or any other value).
    ' Offline it tries help<quanlychinh>.pdf, then help.pdf, in the start-up folder, and otherwise
    ' shows a not-found message.
    If IsConnectedToInternet() Then
      If license.quanlychinh = 1 Then
        Process.Start("https://help.example/hdbida/index.htm#t=B%C3%A1o_c%C3%A1o_kho.htm")
      ElseIf license.quanlychinh = 2 Then
        Process.Start("https://help.example/hdkara/index.htm#t=B%C3%A1o_c%C3%A1o_kho.htm")
      Else
        Process.Start("https://help.example/hdhotel/index.htm#t=B%C3%A1o_c%C3%A1o_kho.htm")
      End If
    Else
      If System.IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
        Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
      Else

        If System.IO.File.Exists(Application.StartupPath & "/help.pdf") Then
          Process.Start(Application.StartupPath & "/help.pdf")
        Else
          MsgBox("Không tìm thấy tài liệu")
        End If
      End If

    End If
  End Sub

End Class
