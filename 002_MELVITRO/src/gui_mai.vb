' Builds report spreadsheets and emails them, either on a schedule or on demand. The report
' functions fill a DataTable from db.filltb or frmbaocaothuchitonghop and pair it with a five-line
' title block (report name, time range, setting.tennhanghi, setting.diachinn, setting.sdt). They
' pass both to exportxls and return its string, which the senders put in the attachment array for
' gmail.sentmail. sentmailngay, sentmailtuan and sentmailthang each work out the latest cutoff
' that has already passed and send only when it is newer than the last-sent time held in setting.
' After a send they store the time through setting.Update_value2 and set their frmMAIN timer for
' the next attempt. sentmailthanhtoan fills an HTML invoice template by placeholder replacement
' and mails it as the body; Option Compare Text makes this module's string comparisons, including
' Select Case on strings, case-insensitive.
Option Compare Text
Module gui_mai
    ''' <summary>
    ''' Picks one of four SQL statements from setting.baocaotheotime_nhanphong and db.DBtype. Every
    ''' variant uses a half-open range, &gt;= datetime1 and &lt; datetime2, so back-to-back windows
    ''' that share a boundary count no row twice. Any exception is reported through thongbaoloi and
    ''' the function returns "".
    ''' </summary>
    Function baocaodoanhthu(ByVal datetime1 As Date, ByVal datetime2 As Date) As String
        ' The empty string is what callers get when a query or export throws; the senders put it
        ' in the attachment array unchecked.
        baocaodoanhthu = ""
        Dim dttongdoanhthu As DataTable
        Try
            If setting.baocaotheotime_nhanphong Then
                If db.DBtype = 0 Then
                    ' The only variant that filters on thue_phong.nhan_phong and starts from
                    ' rentals rather than invoices. Rentals without an invoice still appear, with
                    ' empty invoice columns, ordered by check-in ascending. It uses the DBtype 0
                    ' dialect: & for concatenation and a parenthesis around each join. The guest
                    ' name falls back from khach.hoten to the batch customer C.hoten and then to
                    ' the literal 'Khách lẻ'.
                    dttongdoanhthu = db.filltb("select A.so_hoa_don as [Số hóa đơn], Tp.hd_thue as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], TP.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], TP.chuyen_phong as [Chuyển  phòng], TP.phu_thu as [Phụ thu], TP.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], TP.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , A.quydoi & ' ( ' & A.mangoaite & ' )' as [Quy đổi], giakhach.tengiakhach as [Cách tính tiền] ,  A.ghi_chu & ' ( ' &  TP.ghi_chu & ' )' as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from (((((((((  ( select * from thue_phong where nhan_phong >=@datetime1 and nhan_phong < @datetime2 ) as TP left join ( select * from hoa_don_tra_phong where ma_hd <> '' ) as A on A.ma_hd = TP.hd_thue ) left join khach on TP.makhach = khach.makhach ) left join phong on TP.ma_phong = phong.ma_phong ) left join hinhthucnghi on TP.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = TP.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach  order by TP.nhan_phong ASC ", datetime1, datetime2)
                Else
                    ' Even with the check-in setting on, this branch filters on
                    ' hoa_don_tra_phong.date and lists newest payments first, so the setting
                    ' changes the result only when DBtype is 0. concat() replaces the & joins of
                    ' the other dialect.
                    dttongdoanhthu = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], thue_phong.chuyen_phong as [Chuyển  phòng], thue_phong.phu_thu as [Phụ thu], thue_phong.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , concat( A.quydoi , ' ( ' , A.mangoaite , ' )') as [Quy đổi], giakhach.tengiakhach as [Cách tính tiền] ,  concat( A.ghi_chu, ' ( ',  thue_phong.ghi_chu , ' )') as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from (((((((((( select * from hoa_don_tra_phong where date >=@datetime1 and date < @datetime2 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach   order by A.date desc ", datetime1, datetime2)
                End If
            Else
                If db.DBtype = 0 Then
                    ' The statement from the other dialect branch with & concatenation: invoices
                    ' paid in the range, newest first, each left-joined to its rental, room, staff
                    ' and customer rows.
                    dttongdoanhthu = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], thue_phong.chuyen_phong as [Chuyển  phòng], thue_phong.phu_thu as [Phụ thu], thue_phong.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , A.quydoi & ' ( ' & A.mangoaite & ' )' as [Quy đổi], giakhach.tengiakhach as [Cách tính tiền] ,  A.ghi_chu & ' ( ' &  thue_phong.ghi_chu & ' )' as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from (((((((((( select * from hoa_don_tra_phong where date >=@datetime1 and date < @datetime2 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach  order by A.date desc ", datetime1, datetime2)
                Else
                    ' Same text as the non-zero DBtype branch above, so with a non-zero DBtype the
                    ' check-in setting has no effect.
                    dttongdoanhthu = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], thue_phong.chuyen_phong as [Chuyển  phòng], thue_phong.phu_thu as [Phụ thu], thue_phong.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , concat( A.quydoi , ' ( ' , A.mangoaite , ' )') as [Quy đổi], giakhach.tengiakhach as [Cách tính tiền] ,  concat( A.ghi_chu, ' ( ',  thue_phong.ghi_chu , ' )') as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from (((((((((( select * from hoa_don_tra_phong where date >=@datetime1 and date < @datetime2 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach   order by A.date desc ", datetime1, datetime2)
                End If
            End If

            ' Times are printed as "HH:mm dd/MM/yy", so the second title line reads like "Từ 06:00
            ' … => 06:00 …" with two-digit years.
            Dim tieudebaocao As String() = {"Báo cáo doanh thu", "Từ " & datetime1.ToString("HH:mm dd/MM/yy") & " => " & datetime2.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}
            ' Columns are referred to by position, so changing the SELECT order shifts them.
            ' The first entry ends the "TỔNG CỘNG" label; the others count from 1, so 8 to 18 are
            ' Tiền phòng through Nợ hiện tại.
            baocaodoanhthu = exportxls.export("baocaodoanhthu.xls", dttongdoanhthu, tieudebaocao, {7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18}, True, False, datetime2.ToString("_yyyy_MM_dd_"))
        Catch ex As Exception
            ' The message is the same fixed text in every report function here, so it does not say
            ' which report failed.
            Cac_ham_dung_chung.thongbaoloi("loi bao cao doanh thu gui mail")
        End Try

    End Function
    ''' <summary>
    ''' Month-by-day summary used by sentmailthang; the table comes from
    ''' frmbaocaothuchitonghop.bcthangtheongay and is exported with sums requested.
    ''' </summary>
    Function baocaothuchtonghopthangtheongay(ByVal datetime1 As Date, ByVal datetime2 As Date) As String
        baocaothuchtonghopthangtheongay = ""
        Dim dttongdoanhthu As DataTable
        Try
            dttongdoanhthu = frmbaocaothuchitonghop.bcthangtheongay(datetime1, datetime2)

            Dim tieudebaocao As String() = {"Báo cáo doanh thu theo ngày", "Từ " & datetime1.ToString("HH:mm dd/MM/yy") & " => " & datetime2.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}
            ' Sixteen columns, 2 through 17, are passed as the ones to total, under the numbering
            ' described for the revenue export; the last argument is datetime2 formatted as
            ' "_yyyy_MM_dd_".
            baocaothuchtonghopthangtheongay = exportxls.export("baocaodoanhthutheongay.xls", dttongdoanhthu, tieudebaocao, {2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17}, True, False, datetime2.ToString("_yyyy_MM_dd_"))
        Catch ex As Exception
            Cac_ham_dung_chung.thongbaoloi("loi bao cao doanh thu gui mail")
        End Try

    End Function
    ''' <summary>
    ''' Runs only when setting.kiemtoandem is set; otherwise it returns "" without touching the
    ''' database.
    ''' </summary>
    Function baocaokiemtoan(ByVal datetime1 As Date, ByVal datetime2 As Date) As String
        baocaokiemtoan = ""
        Dim dttongdoanhthu As DataTable
        If setting.kiemtoandem Then
            Try
                ' One row per chitietthuephong segment whose date1 falls in the range, with both
                ' ends inclusive, unlike the revenue report. [Tiền DV] sums lo_hang amounts whose
                ' ten_lo_hang equals the rental code and whose date lies inside that segment's
                ' date1..date2. The inner join to phong drops segments whose room row is gone, and
                ' the GROUP BY collapses the service rows back to one line per segment.
                dttongdoanhthu = db.filltb("select phong.ten_phong as [Tên phòng], mathuephong as [Mã thuê phòng], khach.hoten as [Tên khách], date1 as [Từ] , date2 as [Đến], thanhtien as [Tiền phòng], sum( lo_hang.so_tien ) as [Tiền DV] from ( ( ( (  select * from chitietthuephong where date1 >= @datetime1 and date1 <= @datetime2 ) as A inner join phong on phong.ma_phong = A.maphong  ) left join lo_hang on ( lo_hang.ten_lo_hang = A.mathuephong and lo_hang.date >= A.date1 and lo_hang.date <= A.date2 )) left join thue_phong on A.mathuephong = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach  group by phong.ten_phong , mathuephong , date1, date2 ,  thanhtien, khach.hoten", datetime1, datetime2)
                Dim tieudebaocao As String() = {"Báo cáo kiểm toán", "Từ " & datetime1.ToString("HH:mm dd/MM/yy") & " => " & datetime2.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}
                ' Totals are requested for columns 5 to 7, the three money-related columns at the
                ' end; no date suffix argument is passed.
                baocaokiemtoan = exportxls.export("baocaokiemtoan.xls", dttongdoanhthu, tieudebaocao, {5, 6, 7}, True, False)
            Catch ex As Exception
                Cac_ham_dung_chung.thongbaoloi("loi bao cao doanh thu gui mail")
            End Try
        End If


    End Function
    ''' <summary>
    ''' Also gated on setting.kiemtoandem. Because phong is the left side of both joins, every room
    ''' gets a row and rooms with no activity get null sums; only lo_hang rows with tllohang = 2
    ''' count as service.
    ''' </summary>
    Function baocaosodophong(ByVal datetime1 As Date, ByVal datetime2 As Date) As String
        baocaosodophong = ""
        If setting.kiemtoandem Then
            Dim dttongdoanhthu As DataTable
            Try
                dttongdoanhthu = db.filltb("select ma_phong, tienphong, tiendichvu  from ( phong left join ( SELECT maphong, sum(thanhtien) as tienphong from chitietthuephong where date1 >= @datetime1 and date1 < @datetime2 group by maphong ) as A on phong.ma_phong = A.maphong ) left join ( SELECT maphong , sum(so_tien) as tiendichvu from lo_hang where tllohang = 2 and date >= @datetime1 and date < @datetime2 group by maphong ) as B on phong.ma_phong = B.maphong", datetime1, datetime2)


                Dim tieudebaocao As String() = {"Báo cáo kiểm toán theo phòng", "Từ " & datetime1.ToString("HH:mm dd/MM/yy") & " => " & datetime2.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}
                ' Goes to exportxls.export_bieudo rather than export, so no list of columns to
                ' total is given.
                baocaosodophong = exportxls.export_bieudo("baocaosodophong.xls", dttongdoanhthu, tieudebaocao, False, "")

            Catch ex As Exception
                Cac_ham_dung_chung.thongbaoloi("loi bao cao doanh thu gui mail")
            End Try
        End If

    End Function
    ''' <summary>
    ''' Lists each line of lo_hang batches with tllohang = 2 and a date inside the inclusive range,
    ''' newest batch first.
    ''' </summary>
    Function baocaoxuatkho(ByVal datetime1 As Date, ByVal datetime2 As Date) As String
        baocaoxuatkho = ""
        Dim dtxuatkho As DataTable
        Try
            ' [Lợi nhuận] is thanh_tien minus so_luong times giavon; for example 3 units, 150000
            ' line total and giavon 40000 give 150000 - 120000 = 30000. [Số hóa đơn] prefers the
            ' rental's tlhd = 1 invoice and falls back to a tlhd = 4 invoice linked directly to
            ' the batch through malohang.
            dtxuatkho = db.filltb("Select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], chi_tiet_lo_hang.so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], chi_tiet_lo_hang.thanh_tien as [Thành tiền], ma_lo_hang as [Mã lô hàng], lo_hang.date as [Thời gian], tenkho as [Tên kho], iif(A.so_hoa_don is null, hoa_don_tra_phong.so_hoa_don, A.so_hoa_don) as [Số hóa đơn], dich_vu.chung_loai as [Chủng Loại], theloaihanghoa.tentheloaihanghoa as [Thể loại], phong.ten_phong as [Tên phòng], chi_tiet_lo_hang.giavon as [Giá vốn] , (chi_tiet_lo_hang.thanh_tien - chi_tiet_lo_hang.so_luong * chi_tiet_lo_hang.giavon) as [Lợi nhuận], khach.hoten as [Khách lẻ] from (((((((( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join danhsachkho on chi_tiet_lo_hang.makho = danhsachkho.makho ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) left join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join thue_phong on lo_hang.ten_lo_hang = thue_phong.hd_thue ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join khach on khach.makhach = lo_hang.makhach ) left join hoa_don_tra_phong on ( hoa_don_tra_phong.malohang = lo_hang.id and hoa_don_tra_phong.tlhd = 4 ) ) left join ( select so_hoa_don, ma_hd from hoa_don_tra_phong where tlhd = 1 ) as A on A.ma_hd = thue_phong.hd_thue  where tllohang = 2  and lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 order by ma_lo_hang desc", datetime1, datetime2)
            Dim tieudebaocao As String() = {"Báo cáo xuất kho", "Từ " & datetime1.ToString("HH:mm dd/MM/yy") & " => " & datetime2.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}
            ' The file name here is baocaobanhang.xls, not a name derived from the function;
            ' totals are requested for quantity, unit price, amount and cost.
            baocaoxuatkho = exportxls.export("baocaobanhang.xls", dtxuatkho, tieudebaocao, {2, 3, 5, 6}, True, False)
        Catch ex As Exception
            Cac_ham_dung_chung.thongbaoloi("loi bao cao doanh thu gui mail")
        End Try

    End Function
    ''' <summary>
    ''' Daily summary from frmbaocaothuchitonghop.bctonghopngay; it passes an empty column list, so
    ''' no columns are marked for totals.
    ''' </summary>
    Function baocaothuchitonghopngay(ByVal datetime1 As Date, ByVal datetime2 As Date) As String
        baocaothuchitonghopngay = ""
        Dim dttongdoanhthu As DataTable
        Try
            dttongdoanhthu = frmbaocaothuchitonghop.bctonghopngay(datetime1, datetime2)

            Dim tieudebaocao As String() = {"Báo cáo doanh thu theo ngày", "Từ " & datetime1.ToString("HH:mm dd/MM/yy") & " => " & datetime2.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}
            baocaothuchitonghopngay = exportxls.export("baocaothuchitonghop.xls", dttongdoanhthu, tieudebaocao, {}, True, False, datetime2.ToString("_yyyy_MM_dd_"))
        Catch ex As Exception
            Cac_ham_dung_chung.thongbaoloi("loi bao cao doanh thu gui mail")
        End Try

    End Function
    ''' <summary>
    ''' Daily sender. It builds today's date at the HH:mm in setting.mailngay_chot and steps back
    ''' one day if that moment is still ahead, which gives the latest passed cutoff. For example,
    ''' with "06:00", a call at 03:00 gives yesterday 06:00 and a call at 07:00 gives today 06:00.
    ''' Each report covers the 24 hours ending at that cutoff.
    ''' </summary>
    Sub sentmailngay()
        ' Leaving here does not change the timer interval, so the timer fires again after its
        ' current interval.
        If Not Cac_ham_dung_chung.IsConnectedToInternet Then Exit Sub
        ' mailngay_chot must be exactly "HH:mm" with a two-digit hour, or ParseExact throws, and
        ' this sub has no handler. Both the ToString here and the parse use the current culture's
        ' date separator, so the two strings agree.
        Dim ngaychotbaocao As String = setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
        Dim ngainchoviec As Date = Date.ParseExact(ngaychotbaocao, "HH:mm dd/MM/yyyy", Nothing)
        Dim khoangthoigian As New TimeSpan(1, 0, 0, 0)
        If ngainchoviec > frmMAIN.ngaygio Then ngainchoviec = ngainchoviec - khoangthoigian
        ' If the stored last-sent time is later than now, for instance after the clock was set
        ' back, it is reset to now and saved under key 2. Otherwise the check below could stay
        ' false until the clock caught up. After the reset this call does not send, because the
        ' cutoff is not later than now.
        If setting.mailngay_gui > frmMAIN.ngaygio Then
            setting.mailngay_gui = frmMAIN.ngaygio
            setting.Update_value2(2, frmMAIN.ngaygio.ToString("HH:mm dd/MM/yyyy"))
        End If
        ' Sends only when the cutoff is newer than the last send, so each cutoff is mailed once.
        ' For example, a last send yesterday at 06:05 and a cutoff today at 06:00 qualifies.
        If ngainchoviec > setting.mailngay_gui Then
            Dim tieude As String = "Bao cao ngay Ngay " & ngainchoviec.ToString("dd") & " thang " & ngainchoviec.ToString("MM")
            Dim fileXBH, fileKHO, fileuser, filelichsusualotay, filethuchitonghop, filekiemtoan, filesodophong, filexuatkho As String
            ' Every attachment below covers the same window, cutoff minus one day up to the
            ' cutoff.
            fileXBH = baocaodoanhthu((ngainchoviec - khoangthoigian), ngainchoviec)
            filethuchitonghop = baocaothuchitonghopngay(ngainchoviec - khoangthoigian, ngainchoviec)
            Dim dtcachua As DataTable
            ' Opening and closing stock are running totals of so_luong * heso over all batch types
            ' up to datetime1 and up to datetime2. The movement columns sum only tllohang 1, 2, 3
            ' and 5 inside the inclusive window. The inner join to theloaihanghoa leaves out items
            ' without a category row.
            dtcachua = db.filltb("Select dich_vu.ma_dich_vu as [Mã hàng hóa] , dich_vu.ten_dich_vu as [Tên hàng hóa], A.tonkho as [Tồn kho đầu kỳ], E.nhaphang as [Nhập hàng], G.banhang as [Bán hàng], H.chebien as [Chế biến], K.chothue as [Cho thuê], D.tonkhocuoi as [Tồn kho cuối kỳ], dich_vu.chung_loai as [Chủng loại] , theloaihanghoa.tentheloaihanghoa as [Thể loại], dich_vu.don_gia as [Đơn giá] from  ( (( ( ( ( dich_vu inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso) as [tonkho] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date <= @datetime1  group by ma_dich_vu ) as A  on dich_vu.ma_dich_vu = A.madv ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso) as [tonkhocuoi] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date <= @datetime2  group by ma_dich_vu ) as D on dich_vu.ma_dich_vu = D.madv ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [nhaphang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 1 group by ma_dich_vu ) as E on E.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong) as [banhang] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 2 group by ma_dich_vu ) as G on G.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chebien] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 3 group by ma_dich_vu ) as H on H.madv = dich_vu.ma_dich_vu ) left join ( Select ma_dich_vu as [madv], sum(so_luong * heso ) as [chothue] from chi_tiet_lo_hang inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  lo_hang.date >= @datetime1 and lo_hang.date <= @datetime2 and tllohang = 5 group by ma_dich_vu ) as K on K.madv = dich_vu.ma_dich_vu group by dich_vu.ma_dich_vu, dich_vu.ten_dich_vu ,dich_vu.chung_loai , theloaihanghoa.tentheloaihanghoa, dich_vu.don_gia, A.tonkho, D.tonkhocuoi, E.nhaphang, G.banhang, H.chebien, K.chothue", ngainchoviec - khoangthoigian, ngainchoviec)

            fileKHO = exportxls.export("baocaokho.xls", dtcachua, {"Báo cáo kho", "Từ " & (ngainchoviec - khoangthoigian).ToString("HH:mm dd/MM/yy") & " => " & ngainchoviec.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {2, 3, 4, 5, 6, 7, 8}, True, False)
            ' The stock table is released once its export has run.
            dtcachua.Dispose()
            Dim dtthuchingoai As DataTable
            dtthuchingoai = chiphi.filltb(ngainchoviec - khoangthoigian, ngainchoviec, -2, "")

            fileuser = exportxls.export("baocaothuchi.xls", dtthuchingoai, {"Báo cáo thu ngoài", "Từ " & (ngainchoviec - khoangthoigian).ToString("HH:mm dd/MM/yy") & " => " & ngainchoviec.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4, 5}, True, False, ngainchoviec.ToString("_yyyy_MM_dd_"))

            Dim dtuser As DataTable
            ' Keeps journal entries whose tac_dong contains "sửa phòng" anywhere; the LIKE pattern
            ' has wildcards on both sides.
            dtuser = db.filltb("select tai_khoan as [Tài Khoản], tac_dong as [Tác Động], thoi_gian as [Thời Gian] from nhatky WHERE thoi_gian >= @datetime1 and thoi_gian <= @datetime2  and tac_dong like '%sửa phòng%' ", ngainchoviec - khoangthoigian, ngainchoviec)

            filelichsusualotay = exportxls.export("baocaosuaphong.xls", dtuser, {"Báo cáo sửa phòng", "Từ " & (ngainchoviec - khoangthoigian).ToString("HH:mm dd/MM/yy") & " => " & ngainchoviec.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4}, True, False, ngainchoviec.ToString("_yyyy_MM_dd_"))

            ' This and the next report return "" when setting.kiemtoandem is off, so those slots
            ' in the attachment array then hold empty strings.
            filekiemtoan = baocaokiemtoan(ngainchoviec - khoangthoigian, ngainchoviec)


            filesodophong = baocaosodophong(ngainchoviec - khoangthoigian, ngainchoviec)

            filexuatkho = baocaoxuatkho(ngainchoviec - khoangthoigian, ngainchoviec)

            ' The body takes the window as full four-digit-year strings, while the spreadsheet
            ' titles use two-digit years.
            Dim noidungmail As String = returnnoidungmail((ngainchoviec - khoangthoigian).ToString("HH:mm dd/MM/yyyy"), ngainchoviec.ToString("HH:mm dd/MM/yyyy"), "ngày")
            Dim tieude2 As String = setting.tennhanghi & " : Báo cáo tổng hợp theo ngày từ " & (ngainchoviec - khoangthoigian).ToString("HH:mm dd/MM/yyyy") & " đến " & ngainchoviec.ToString("HH:mm dd/MM/yyyy")

            ' On success the stored last-sent time is now, not the cutoff. The timer is then set
            ' to the gap until the next cutoff: with a 06:00 cutoff and a send at 06:10 that is 23
            ' h 50 min = 85,800,000 ms.
            If gmail.sentmail({fileXBH, fileKHO, fileuser, filelichsusualotay, filethuchitonghop, filekiemtoan, filesodophong, filexuatkho}, tieude2, noidungmail) = True Then
                setting.Update_value2(2, frmMAIN.ngaygio.ToString("HH:mm dd/MM/yyyy"))
                setting.mailngay_gui = frmMAIN.ngaygio
                frmMAIN.Timersentmailngay.Interval = (ngainchoviec + New TimeSpan(1, 0, 0, 0, 0) - frmMAIN.ngaygio).TotalMilliseconds
            Else
                ' On failure 300,000 ms is added to the current interval instead of replacing it,
                ' so the retry comes after the old interval plus five minutes.
                frmMAIN.Timersentmailngay.Interval += 300000
            End If
        Else
            ' Already sent for this cutoff, so only the timer is set. The gap is at most one day,
            ' 86,400,000 ms, well under Int32.MaxValue, which is why the daily path needs no
            ' clamp.
            frmMAIN.Timersentmailngay.Interval = (ngainchoviec + New TimeSpan(1, 0, 0, 0, 0) - frmMAIN.ngaygio).TotalMilliseconds
        End If

    End Sub
    ''' <summary>
    ''' Weekly sender. It starts from the same daily cutoff time, then walks back a day at a time
    ''' until DayOfWeek equals setting.mailtuan_chot (0 is Sunday). It sends one revenue report for
    ''' the seven days ending there.
    ''' </summary>
    Sub sentmailtuan()
        If Not Cac_ham_dung_chung.IsConnectedToInternet Then Exit Sub
        Dim ngainchoviec As Date = Nothing
        Dim ngaychotbaocao As String = setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy")
        ngainchoviec = Date.ParseExact(ngaychotbaocao, "HH:mm dd/MM/yyyy", Nothing)

        Dim khoangthoigian As New TimeSpan(1, 0, 0, 0)
        If ngainchoviec > frmMAIN.ngaygio Then ngainchoviec = ngainchoviec - khoangthoigian
        ' mailtuan_chot must be 0 to 6 or this loop never ends. For example, with 1 (Monday) and a
        ' Wednesday call after the cutoff hour, it steps back two days.
        While Not Convert.ToInt64(ngainchoviec.DayOfWeek) = Convert.ToInt64(setting.mailtuan_chot)
            ngainchoviec = ngainchoviec - khoangthoigian
        End While
        ' From here the span is seven days, so the window and the next-send arithmetic below are
        ' weekly.
        khoangthoigian = New TimeSpan(7, 0, 0, 0)
        ' Same clock-back guard as the daily sender, stored under key 3.
        If setting.mailtuan_gui > frmMAIN.ngaygio Then
            setting.mailtuan_gui = frmMAIN.ngaygio
            setting.Update_value2(3, frmMAIN.ngaygio.ToString("HH:mm dd/MM/yyyy"))
        End If
        If ngainchoviec > setting.mailtuan_gui Then
            Dim tieude As String = "Bao cao tuan Ngay " & ngainchoviec.ToString("dd") & " thang " & ngainchoviec.ToString("MM")
            Dim fileXBH As String
            fileXBH = baocaodoanhthu((ngainchoviec - khoangthoigian), ngainchoviec)
            Dim noidungmail As String = returnnoidungmail((ngainchoviec - khoangthoigian).ToString("HH:mm dd/MM/yyyy"), ngainchoviec.ToString("HH:mm dd/MM/yyyy"), "tuần")
            Dim tieude2 As String = setting.tennhanghi & " : Báo cáo tổng hợp theo tuần từ " & (ngainchoviec - khoangthoigian).ToString("HH:mm dd/MM/yyyy") & " đến " & ngainchoviec.ToString("HH:mm dd/MM/yyyy")

            If gmail.sentmail({fileXBH}, tieude2, noidungmail) = True Then
                setting.Update_value2(3, frmMAIN.ngaygio.ToString("HH:mm dd/MM/yyyy"))
                setting.mailtuan_gui = frmMAIN.ngaygio
                ' The timer interval is an Int32, so the gap is capped at Int32.MaxValue. Since
                ' the cutoff is at or before ngaygio, the gap is at most about seven days,
                ' 604,800,000 ms.
                If (ngainchoviec + New TimeSpan(7, 0, 0, 0, 0) - frmMAIN.ngaygio).TotalMilliseconds > Int32.MaxValue Then
                    frmMAIN.Timersentmailtuan.Interval = Int32.MaxValue
                Else
                    frmMAIN.Timersentmailtuan.Interval = (ngainchoviec + New TimeSpan(7, 0, 0, 0, 0) - frmMAIN.ngaygio).TotalMilliseconds
                End If

            Else
                ' Failed send: five minutes added to the existing interval, as in the daily
                ' sender.
                frmMAIN.Timersentmailtuan.Interval += 300000
            End If
        Else
            If (ngainchoviec + New TimeSpan(7, 0, 0, 0, 0) - frmMAIN.ngaygio).TotalMilliseconds > Int32.MaxValue Then
                frmMAIN.Timersentmailtuan.Interval = Int32.MaxValue
            Else
                frmMAIN.Timersentmailtuan.Interval = (ngainchoviec + New TimeSpan(7, 0, 0, 0, 0) - frmMAIN.ngaygio).TotalMilliseconds
            End If
        End If


    End Sub
    ''' <summary>
    ''' Monthly sender. The cutoff is the latest passed day whose Day equals setting.mailthang_chot,
    ''' at the daily cutoff time, and the window runs back to the previous day with that Day value.
    ''' mailthang_chot must be 1 to 31 or the backward loops never end.
    ''' </summary>
    Sub sentmailthang()
        If Not Cac_ham_dung_chung.IsConnectedToInternet Then Exit Sub
        Dim ngainchoviec As Date = Date.ParseExact(setting.mailngay_chot & frmMAIN.ngaygio.ToString(" dd/MM/yyyy"), "HH:mm dd/MM/yyyy", Nothing)
        Dim khoangthoigian As New TimeSpan(1, 0, 0, 0)
        If ngainchoviec > frmMAIN.ngaygio Then ngainchoviec = ngainchoviec - khoangthoigian
        ' Days missing from a month are skipped. For example, with 31 a call in mid-April lands on
        ' 31 March, and the previous match is 31 January because February has no 31st.
        While Not Convert.ToInt64(ngainchoviec.Day) = Convert.ToInt64(setting.mailthang_chot)
            ngainchoviec = ngainchoviec - khoangthoigian
        End While
        ' Clock-back guard for the monthly timestamp, stored under key 4.
        If setting.mailthang_gui > frmMAIN.ngaygio Then
            setting.mailthang_gui = frmMAIN.ngaygio
            setting.Update_value2(4, frmMAIN.ngaygio.ToString("HH:mm dd/MM/yyyy"))
        End If
        If ngainchoviec > setting.mailthang_gui Then

            ' Starting one day before the cutoff keeps the loop from matching the cutoff itself;
            ' the window can span more than one month when days are skipped.
            Dim ngaytruoc As Date = ngainchoviec - khoangthoigian
            While Not Convert.ToInt64(ngaytruoc.Day) = Convert.ToInt64(setting.mailthang_chot)
                ngaytruoc = ngaytruoc - khoangthoigian
            End While
            Dim tieude As String = "Bao cao thang Ngay " & ngainchoviec.ToString("dd") & " thang " & ngainchoviec.ToString("MM")
            Dim fileXBH As String
            ' The monthly mail carries the month-by-day summary rather than the invoice list used
            ' by the daily and weekly senders.
            fileXBH = baocaothuchtonghopthangtheongay(ngaytruoc, ngainchoviec)

            Dim noidungmail As String = returnnoidungmail((ngaytruoc).ToString("HH:mm dd/MM/yyyy"), ngainchoviec.ToString("HH:mm dd/MM/yyyy"), "tháng")
            Dim tieude2 As String = setting.tennhanghi & " : Báo cáo tổng hợp theo tháng từ " & ngaytruoc.ToString("HH:mm dd/MM/yyyy") & " đến " & ngainchoviec.ToString("HH:mm dd/MM/yyyy")

            If gmail.sentmail({fileXBH}, tieude2, noidungmail) = True Then
                ' Walks forward from the day after the cutoff to the next matching Day, keeping
                ' the cutoff's time of day.
                Dim ngaysau As Date = ngainchoviec + khoangthoigian
                While Not Convert.ToInt64(ngaysau.Day) = Convert.ToInt64(setting.mailthang_chot)
                    ngaysau = ngaysau + khoangthoigian
                End While
                setting.mailthang_gui = frmMAIN.ngaygio
                setting.Update_value2(4, frmMAIN.ngaygio.ToString("HH:mm dd/MM/yyyy"))
                Dim kc As TimeSpan = ngaysau - frmMAIN.ngaygio
                ' A one-month gap can exceed Int32.MaxValue (2,147,483,647 ms, about 24.9 days).
                ' For example, 30 days is 2,592,000,000 ms, so the timer is clamped and fires
                ' early. That call finds the cutoff already sent and reschedules through the else
                ' branch with the now shorter gap.
                If Math.Abs(kc.TotalMilliseconds) > Int32.MaxValue Then
                    frmMAIN.Timersentmailthang.Interval = Int32.MaxValue
                Else
                    frmMAIN.Timersentmailthang.Interval = Math.Abs((ngaysau - frmMAIN.ngaygio).TotalMilliseconds)
                End If

            Else
                ' Failed send: five minutes added to the existing interval.
                frmMAIN.Timersentmailthang.Interval += 300000
            End If
        Else
            ' Nothing new to send, so it only computes the next matching day and sets the timer
            ' with the same clamp.
            Dim ngaysau As Date = ngainchoviec + khoangthoigian
            While Not Convert.ToInt64(ngaysau.Day) = Convert.ToInt64(setting.mailthang_chot)
                ngaysau = ngaysau + khoangthoigian
            End While
            Dim kc As TimeSpan = ngaysau - frmMAIN.ngaygio
            If Math.Abs(kc.TotalMilliseconds) > Int32.MaxValue Then
                frmMAIN.Timersentmailthang.Interval = Int32.MaxValue
            Else
                frmMAIN.Timersentmailthang.Interval = Math.Abs((ngaysau - frmMAIN.ngaygio).TotalMilliseconds)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Returns a fixed HTML page that declares UTF-8. The report kind (such as "ngày", "tuần" or
    ''' "tháng"), the two preformatted time strings and setting.tennhanghi are inserted as-is inside
    ''' style2 spans; everything else, including the contact block, is constant.
    ''' </summary>
    Private Function returnnoidungmail(ByVal datein As String, ByVal dateout As String, ByVal theloai As String) As String
        Return "<html xmlns='http://www.w3.org/1999/xhtml'>" & vbCrLf & _
"<head>" & vbCrLf & _
"<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />" & vbCrLf & _
"<title></title>" & vbCrLf & _
"<style type='text/css'>" & vbCrLf & _
"<!--" & vbCrLf & _
".style1 {" & vbCrLf & _
"font-size: 18px;" & vbCrLf & _
"font-weight: bold;" & vbCrLf & _
"color: #0000FF;" & vbCrLf & _
"}" & vbCrLf & _
".style2 {" & vbCrLf & _
"color: #FF0000;" & vbCrLf & _
"font-weight: bold;" & vbCrLf & _
"}" & vbCrLf & _
"-->" & vbCrLf & _
"</style>" & vbCrLf & _
"</head>" & vbCrLf & _
"<body>" & vbCrLf & _
"<table width='800' border='0'>" & vbCrLf & _
"<tr>" & vbCrLf & _
"<td>" & vbCrLf & _
"<p align='center' class='style1'><a href='https://hotel.example'>Hệ thống quản lý khách sạn OHOTEL kính gửi : </a></p>" & vbCrLf & _
"<p><span class='style2'>Báo cáo tổng hợp theo " & theloai & " : </span>từ <span class='style2'>" & datein & "</span> đến <span class='style2'>" & dateout & "</span> của <span class='style2'>" & setting.tennhanghi & "</span> trong file đính kèm.<br/>" & vbCrLf & _
"- Chi tiết vui lòng liên hệ với nhà cung cấp phần mềm<br/>" & vbCrLf & _
"-<strong>Mr An </strong>. <br/>" & vbCrLf & _
" Hotline: <strong> 0900.000.000 chọn nhánh 1 để gặp CSKH , nhánh 2 gặp phòng kinh doanh</strong>. <br/>" & vbCrLf & _
" Email: <strong>contact@vendor.example</strong>. <br/>" & vbCrLf & _
" Website: <strong><a href='https://vendor.example'>VENDOR.EXAMPLE</a></strong>. <br/>" & vbCrLf & _
"<strong>Trân trọng cảm ơn!</strong></p></td>" & vbCrLf & _
"</tr>" & vbCrLf & _
"</table>" & vbCrLf & _
"</body>" & vbCrLf & _
"</html>"

    End Function
    ''' <summary>
    ''' Shift-handover mail. It sends the revenue report and the other-income/expense export for the
    ''' shift window, and appends the handover amount to the standard body. It does not check the
    ''' internet connection, does not use or set any timer, and ignores the send result.
    ''' </summary>
    Sub sentmailgiaoca(ByVal datetime1 As Date, ByVal datechotgannhat As Date, ByVal nhanviengiaoca As String, ByVal sotiengiaoca As Integer, ByVal nhanviennhanca As String)

        ' The span is the shift length, so datechotgannhat minus it is datetime1 again. For
        ' example, 14:00 to 22:00 gives an 8-hour span and a window of 14:00 to 22:00.
        Dim khoangthoigian As TimeSpan = datechotgannhat - datetime1
        Dim tieude As String = "Bao cao ngay Ngay " & datechotgannhat.ToString("dd") & " thang " & datechotgannhat.ToString("MM")
        Dim fileXBH, filethuchinoaingay, noidungmail, noidungmail2 As String
        fileXBH = gui_mai.baocaodoanhthu(datechotgannhat - khoangthoigian, datechotgannhat)

        ' Same chiphi query as the daily mail, but totals are requested only for columns 3 and 4.
        filethuchinoaingay = exportxls.export("baocaothuchi.xls", chiphi.filltb(datechotgannhat - khoangthoigian, datechotgannhat, -2, ""), {"Báo cáo thu chi ngoài", "Từ " & (datechotgannhat - khoangthoigian).ToString("HH:mm dd/MM/yy") & " => " & datechotgannhat.ToString("HH:mm dd/MM/yy"), setting.tennhanghi, setting.diachinn, setting.sdt}, {3, 4}, True, False, datechotgannhat.ToString("_yyyy_MM_dd_"))

        noidungmail = returnnoidungmail((datechotgannhat - khoangthoigian).ToString("HH:mm dd/MM/yyyy"), datechotgannhat.ToString("HH:mm dd/MM/yyyy"), "ngày")
        ' Appended after the closing html tag, so the handover line sits outside the page element;
        ' the amount is formatted by themdau and followed by " VNĐ".
        noidungmail = noidungmail & "<br/> Nhân viên <b> " & nhanviengiaoca & "</b> giao cho <b>" & nhanviennhanca & "</b> số tiền = <b>" & themdau(sotiengiaoca) & " VNĐ </b>"
        Dim tieude2 As String = setting.tennhanghi & " : Báo cáo giao ca từ " & (datechotgannhat - khoangthoigian).ToString("HH:mm dd/MM/yyyy") & " đến " & datechotgannhat.ToString("HH:mm dd/MM/yyyy")
        gmail.sentmail({fileXBH, filethuchinoaingay}, tieude2, noidungmail)

    End Sub
    ''' <summary>
    ''' Builds the payment invoice body from a template and mails it without attachments.
    ''' String.Replace matches prefixes, so every longer placeholder must be filled before any
    ''' shorter one it starts with. $tienphongtiendichvu, $tienphongct and $tienphongtruthue come
    ''' before $tienphong, and the $tongtien… variants before $tongtien. Reordering these lines
    ''' would leave fragments such as formatted numbers followed by the rest of a placeholder name.
    ''' </summary>
    Sub sentmailthanhtoan(ByVal filetemplate As String, ByVal hdtraphong As hoadontraphong, ByVal phog As phong, ByVal kh As khach, ByVal thuephog As thuephong, ByVal dtdichvu As DataTable, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal lp As loaiphong, ByVal ParamArray chisophu() As String)
        Dim html As String = ""
        html = taohoadon.docfile(filetemplate, chisophu)
        ' docfile returning "" means no template text, and the sub ends without sending.
        If html = "" Then Exit Sub
        ' Relative asset paths in the template are pointed at the application folder, so images
        ' and styles resolve when the HTML is rendered.
        html = html.Replace("../inthuong_files", Application.StartupPath & "/inthuong_files")
        html = html.Replace("$tenks", setting.tennhanghi)
        html = html.Replace("$diachiks", setting.diachinn)
        html = html.Replace("$sdt", setting.sdt)
        html = html.Replace("$mahoadon", hdtraphong.sohoadon)
        html = html.Replace("$mathuephong", thuephog.mathuephong)
        ' Uses the Integer overload, which also switches $cssvat to "view" or "hide".
        replace("vat", hdtraphong.vat, html)
        html = html.Replace("$tenphong", phog.tenphong)

        ' Needs a hinhthucnghi row for thuephog.hinhthuc; with no row Rows(0) throws and nothing
        ' in this sub catches it.
        html = html.Replace("$hinhthucnghi", db.filltb("select noidung from hinhthucnghi where hinhthuc = " & thuephog.hinhthuc).Rows(0).Item(0).ToString)
        html = html.Replace("$loaiphong", lp.tenloaiphong)
        html = html.Replace("$tienphongtiendichvu", themdau(hdtraphong.tiendichvu + hdtraphong.tienphong))
        html = html.Replace("$tiendichvu", themdau(hdtraphong.tiendichvu))

        html = html.Replace("$tenkh", kh.hoten)
        html = html.Replace("$hoten", kh.hoten)
        html = html.Replace("$diachi", kh.diachi)
        html = html.Replace("$sogiayto", kh.cmnd)
        html = html.Replace("$nghenghiep", kh.nghenghiep)
        html = html.Replace("$sodienthoai", kh.dienthoai)
        html = html.Replace("$nhanphong", thuephog.nhanphong.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$ngaynhanphong", thuephog.nhanphong.ToString("dd/MM/yy"))
        html = html.Replace("$gionhanphong", thuephog.nhanphong.ToString("HH:mm"))
        html = html.Replace("$traphong", thuephog.traphong.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$ngaytraphong", thuephog.traphong.ToString("dd/MM/yy"))
        html = html.Replace("$giotraphong", thuephog.traphong.ToString("HH:mm"))
        html = html.Replace("$thoigian", hdtraphong.thoigian.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$ngaythoigian", hdtraphong.thoigian.ToString("dd/MM/yy"))
        html = html.Replace("$giothoigian", hdtraphong.thoigian.ToString("HH:mm"))
        ' Total before VAT and before the discount is added back: tongtien 1,100,000, vat 100,000
        ' and giamtru 50,000 give 1,050,000. Like $tongtienchuacongno below, it is filled before
        ' the transferred-room amounts are added to tongtien.
        replace("tongtienchuavatchuagiamtru", hdtraphong.tongtien - hdtraphong.vat + thuephog.giamtru, html)
        replace("tongtienchuacongnochuavat", hdtraphong.tongtien - hdtraphong.vat, html)
        replace("tongtienchuacongno", hdtraphong.tongtien, html)
        ' Number of room-charge rows after merging; it stays 0 when the template has no
        ' $tienphongct and is passed on to taohoadon.readdichvu.
        Dim solieutt As Integer = 0
        If Not (html.IndexOf("$tienphongct") = -1) Then

            ' The rental code is quoted with single quotes doubled, and the table goes through
            ' taohoadon.gopchitiettienphong before its rows are counted. Columns are read by
            ' position: 1 and 2 are the segment start and end, 3 the kind code, 4 the quantity, 5
            ' the amount and 6 the unit rate.
            Dim dtphongct As DataTable = db.filltb("select * from chitietthuephong where mathuephong = '" & Strings.Replace(thuephog.mathuephong, "'", "''") & "'")
            taohoadon.gopchitiettienphong(dtphongct)
            solieutt = dtphongct.Rows.Count
            If dtphongct.Rows.Count > 0 Then
                Dim stttp As String = ""
                ' Each row is rendered from the tienphongct.html snippet, and its own
                ' $tienthanhtoan is filled here, before the document-wide $tienthanhtoan
                ' replacement further down could reach it.
                Dim filechitietdichvu As String = taohoadon.docfile("tienphongct.html", chisophu)
                For i As Integer = 0 To dtphongct.Rows.Count - 1
                    Dim tam As String = filechitietdichvu
                    tam = tam.Replace("$stt", i + 1)
                    tam = tam.Replace("$tienthanhtoan", themdau(dtphongct.Rows(i).Item(5)))
                    Dim date1 As Date = dtphongct.Rows(i).Item(1)
                    tam = tam.Replace("$date1", date1.ToString("HH:mm dd/MM/yy"))
                    Dim date2 As Date = dtphongct.Rows(i).Item(2)
                    tam = tam.Replace("$date2", date2.ToString("HH:mm dd/MM/yy"))
                    ' Two layouts depend on lp.theloai Mod 10. A value of 0 shows a counted
                    ' quantity with a stay kind; any other value shows a duration in minutes with
                    ' the per-hour rate.
                    If lp.theloai Mod 10 = 0 Then
                        tam = tam.Replace("$soluong", dtphongct.Rows(i).Item(4).ToString)
                        ' A unit price appears only when the quantity is non-zero, the kind code
                        ' is 0 and hinhthuc is 3 or more. It is amount divided by quantity, so
                        ' 1,500,000 over 3 shows 500,000; otherwise $dongia is blanked.
                        If Cac_ham_dung_chung.strtoint(dtphongct.Rows(i).Item(4)) <> 0 And dtphongct.Rows(i).Item(3) = 0 And thuephog.hinhthuc >= 3 Then
                            tam = tam.Replace("$dongia", themdau(Cac_ham_dung_chung.strtoint(dtphongct.Rows(i).Item(5) / Cac_ham_dung_chung.strtoint(dtphongct.Rows(i).Item(4))).ToString))
                        Else
                            tam = tam.Replace("$dongia", "")
                        End If
                        ' $kieu2 is always replaced before $kieu because "$kieu" is a prefix of
                        ' "$kieu2". The kind codes are -1 and 1, labelled "Vào sớm" and "Ra muộn"
                        ' and counted in hours, and 0, whose label and unit come from hinhthuc. A
                        ' hinhthuc outside the listed cases leaves $kieu2 and $donvi in the row
                        ' text.
                        Select Case dtphongct.Rows(i).Item(3)
                            Case -1
                                tam = tam.Replace("$kieu2", Cac_ham_dung_chung.dich("Vào sớm"))
                                tam = tam.Replace("$kieu", Cac_ham_dung_chung.dich("Vào sớm"))
                                tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("giờ"))
                            Case 0
                                Select Case thuephog.hinhthuc
                                    Case 1
                                        tam = tam.Replace("$kieu2", Cac_ham_dung_chung.dich("Nghỉ giờ"))

                                        tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("giờ"))
                                    Case 2
                                        tam = tam.Replace("$kieu2", Cac_ham_dung_chung.dich("Nghỉ qua đêm"))
                                        tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("đêm"))

                                    Case 3
                                        tam = tam.Replace("$kieu2", Cac_ham_dung_chung.dich("Nghỉ ngày đêm"))
                                        tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("ngày"))

                                    Case 4
                                        tam = tam.Replace("$kieu2", Cac_ham_dung_chung.dich("Nghỉ tuần"))
                                        tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("tuần"))
                                    Case 5
                                        tam = tam.Replace("$kieu2", Cac_ham_dung_chung.dich("Nghỉ tháng"))
                                        tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("tháng"))

                                    Case 7
                                        tam = tam.Replace("$kieu2", Cac_ham_dung_chung.dich("Nghỉ theo Hợp Đồng"))
                                        ' For hinhthuc 7 a zero quantity is shown with the unit
                                        ' "Hợp đồng", any other quantity with "ngày".
                                        If (Cac_ham_dung_chung.strtoint(dtphongct.Rows(i).Item(4)) = 0) Then
                                            tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("Hợp đồng"))
                                        Else
                                            tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("ngày"))
                                        End If
                                End Select
                                tam = tam.Replace("$kieu", Cac_ham_dung_chung.dich("Nghỉ"))
                            Case 1
                                tam = tam.Replace("$kieu2", Cac_ham_dung_chung.dich("Ra muộn"))
                                tam = tam.Replace("$kieu", Cac_ham_dung_chung.dich("Ra muộn"))
                                tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("giờ"))
                        End Select
                    Else
                        ' Durations of 60 minutes or more are split into hours and minutes. For
                        ' example, 135 gives 135 \ 60 = 2 and 135 Mod 60 = 15, printed as "2" then
                        ' the translated "Giờ", a space, "15 " and the translated "phút", with no
                        ' space before "Giờ". Shorter ones print as "45 phút".
                        tam = tam.Replace("$soluong", IIf(dtphongct.Rows(i).Item(4) >= 60, ((dtphongct.Rows(i).Item(4) \ 60) & Cac_ham_dung_chung.dich("Giờ") & " " & (dtphongct.Rows(i).Item(4) Mod 60) & " " & Cac_ham_dung_chung.dich("phút")), (dtphongct.Rows(i).Item(4) & " " & Cac_ham_dung_chung.dich("phút"))))
                        tam = tam.Replace("$donvi", Cac_ham_dung_chung.dich("giờ"))
                        tam = tam.Replace("$dongia", themdau(dtphongct.Rows(i).Item(6)))
                        ' Remainders 2 and 5 label the line "Tiền phòng"; every other non-zero
                        ' remainder labels it "Tiền bàn".
                        If lp.theloai Mod 10 = 2 Or lp.theloai Mod 10 = 5 Then
                            tam = tam.Replace("$kieu", Cac_ham_dung_chung.dich("Tiền phòng"))
                        Else
                            tam = tam.Replace("$kieu", Cac_ham_dung_chung.dich("Tiền bàn"))
                        End If
                    End If

                    ' Rows are joined in table order with no separator, so the snippet itself must
                    ' carry its row markup.
                    stttp = stttp & tam
                Next
                html = html.Replace("$tienphongct", stttp)
            Else
                ' No stay segments: the placeholder is removed rather than left visible.
                html = html.Replace("$tienphongct", "")
            End If
        End If
        ' Splits the room charge into a pre-tax part and a tax part by dividing by 1.1 and by 11;
        ' 1,100,000 gives 1,000,000 and 100,000. Convert.ToInt32 rounds each half to even on its
        ' own, so the two may not add back exactly to tienphong.
        replace("tienphongtruthue", Convert.ToInt32(hdtraphong.tienphong / 1.1), html)
        replace("tienthue", Convert.ToInt32(hdtraphong.tienphong / 11), html)
        replace("tienphong", hdtraphong.tienphong, html)
        If Not (html.IndexOf("$dichvu") = -1) Then
            ' The service block uses a template named "dichvu_" plus the main template name, and
            ' receives the room-row count.
            html = html.Replace("$dichvu", taohoadon.readdichvu(dtdichvu, "dichvu_" & filetemplate, chisophu, solieutt))
        End If

        replace("chuyenphong", thuephog.chuyenphong, html)
        replace("phuthu", thuephog.phuthu, html)
        replace("giamtru", thuephog.giamtru, html)
        ' Filled a second time so that any $tiendichvu brought in by the service block just
        ' inserted is also replaced.
        html = html.Replace("$tiendichvu", themdau(hdtraphong.tiendichvu))
        ' Rooms whose invoices carry this rental's code in sohoadon2 are listed here. Each row's
        ' tien_thanh_toan is added to hdtraphong.tienthanhtoan and tongtien, so the totals filled
        ' after this block, and the amount given to doc, include those rooms.
        If Not (html.IndexOf("$chuyencongno") = -1) Then
            Dim dtphongchuyen As DataTable = db.filltb("select ten_phong, hd_thue, nhan_phong, du_kien_tra, tien_thanh_toan from ( hoa_don_tra_phong inner join thue_phong on ( hoa_don_tra_phong.sohoadon2 = '" & Strings.Replace(hdtraphong.mathuephong, "'", "''") & "'   and hoa_don_tra_phong.ma_hd = thue_phong.hd_thue ) ) inner join phong on thue_phong.ma_phong = phong.ma_phong")
            If dtphongchuyen.Rows.Count > 0 Then
                Dim phongcongno As String = taohoadon.docfile("chuyencongno.html", chisophu)

                For i As Integer = 0 To dtphongchuyen.Rows.Count - 1
                    Dim tam As String = phongcongno
                    tam = tam.Replace("$tenphong", dtphongchuyen.Rows(i).Item(0).ToString)
                    tam = tam.Replace("$mathuephong", dtphongchuyen.Rows(i).Item(1).ToString)
                    Dim dtp1 As Date = dtphongchuyen.Rows(i).Item(2)
                    Dim dtp2 As Date = dtphongchuyen.Rows(i).Item(3)
                    tam = tam.Replace("$nhanphong", dtp1.ToString("HH:mm dd/MM/yy"))
                    tam = tam.Replace("$traphong", dtp2.ToString("HH:mm dd/MM/yy"))
                    ' This amount is inserted raw with ToString, without themdau grouping.
                    tam = tam.Replace("$tienthanhtoan", dtphongchuyen.Rows(i).Item(4).ToString)
                    hdtraphong.tienthanhtoan = hdtraphong.tienthanhtoan + Cac_ham_dung_chung.strtoint(dtphongchuyen.Rows(i).Item(4).ToString)
                    hdtraphong.tongtien = hdtraphong.tongtien + Cac_ham_dung_chung.strtoint(dtphongchuyen.Rows(i).Item(4).ToString)
                    ' Each row is put in front of a fresh copy of the marker, so rows build up in
                    ' query order until the marker is removed below.
                    html = html.Replace("$chuyencongno", tam & "$chuyencongno")
                Next i
            End If
            html = html.Replace("$chuyencongno", "")

        End If

        ' Everything from here uses the totals after the transferred-room amounts have been added.
        replace("dattruoc", hdtraphong.dattruoc, html)
        replace("tongtienchuavat", hdtraphong.tongtien - hdtraphong.vat, html)


        replace("tongtien", hdtraphong.tongtien, html)
        html = html.Replace("$tienthanhtoan", themdau(hdtraphong.tienthanhtoan))
        ' $nocu is the remaining debt plus what is paid now; for example, no 200,000 and
        ' tienthanhtoan 800,000 give 1,000,000.
        replace("nocu", hdtraphong.no + hdtraphong.tienthanhtoan, html)
        replace("conno", hdtraphong.no, html)
        ' String overload: $cssghichu turns "hide" when the note is empty.
        replace("ghichu", thuephog.ghichu, html)

        ' Takes doc of the final tienthanhtoan, which includes the transferred-room amounts added
        ' above.
        html = html.Replace("$bangchu", doc(hdtraphong.tienthanhtoan))
        html = html.Replace("$tennguoidung", asset.taikhoan.tennguoidung)
        html = html.Replace("$ngaytao", frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"))
        ' This runs last, so it also strips "&nbsp" from values inserted above; any following ";"
        ' is left in place.
        html = html.Replace("&nbsp", "")
        ' The subject combines the property name, the invoice time and the room name; the empty
        ' array means no attachments, and the send result is not checked.
        Dim subject As String = setting.tennhanghi & " : " & hdtraphong.thoigian.ToString("HH:mm dd/MM/yyyy") & " Thanh toán " & phog.tenphong
        gmail.sentmail(New String() {}, subject, html)

    End Sub
    ''' <summary>
    ''' Fills $&lt;text&gt; with the amount formatted by themdau, then sets $css&lt;text&gt; to
    ''' "view" for a non-zero amount and "hide" for zero, so a template can hide zero lines.
    ''' Negative amounts count as non-zero and stay visible.
    ''' </summary>
    Private Sub replace(ByVal text As String, ByVal tien As Integer, ByRef html As String)
        html = html.Replace("$" & text, themdau(tien))
        If Not (tien = 0) Then html = html.Replace("$css" & text, "view") Else html = html.Replace("$css" & text, "hide")
    End Sub
    ''' <summary>
    ''' With VB string comparison a Nothing note equals "", so it also yields "hide". String.Replace
    ''' with a Nothing replacement removes the placeholder.
    ''' </summary>
    Private Sub replace(ByVal text As String, ByVal ghichu As String, ByRef html As String)
        html = html.Replace("$" & text, ghichu)
        If Not (ghichu = "") Then html = html.Replace("$css" & text, "view") Else html = html.Replace("$css" & text, "hide")
    End Sub
    ''' <summary>
    ''' Takes the text after the first "@" and, for two known domains, sets an SMTP host and port
    ''' 587 through the ByRef arguments. With no "@", or an unlisted domain, both arguments are left
    ''' as the caller passed them. Option Compare Text makes the domain match case-insensitive, and
    ''' an address with a second "@" only matches if the part between the first and second "@" is
    ''' exactly one of the listed domains.
    ''' </summary>
    Private Sub detech_mail(ByVal mailgui As String, ByRef servername As String, ByRef port As Integer)
        Dim tam() As String = mailgui.Split("@")
        If tam.Length < 2 Then Exit Sub
        Select Case tam(1)
            Case "gmail.com"
                servername = "smtp.gmail.com"
                port = 587
            Case "vendor.example"
                servername = "smtp.zoho.com"
                port = 587
        End Select
    End Sub

End Module
