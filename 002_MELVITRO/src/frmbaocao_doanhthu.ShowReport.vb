' Builds a revenue report grid when the view button is clicked. The report type `loaibaocao` picks
' one of several queries, and `db.DBtype` picks which SQL dialect is used. The invoice rows go
' into `dgv`, and per-currency totals of `quydoi` go into `dgvtongtien`. Optional columns are then
' appended: per-category service totals and a duration in hours. After that, headers, visibility
' and saved display settings are applied, and a final "Tổng tiền thu thực" row is added from
' `txt_tong_tien` minus any FOC amount. `Option Compare Text` makes the `=` string tests in this
' file case-insensitive, such as the empty check on `nv` and the "FOC" match.
Option Compare Text
Partial Public Class frmbaocao_doanhthu
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Click handler that runs the whole report pipeline: validate the date window, query by report
    ''' type, add computed columns, format the grid, then append the totals row.
    ''' </summary>
    Private Sub btn_xem_Click(sender As System.Object, e As System.EventArgs) Handles btnxem.Click
        ' The form-level `run` flag gates the handler; while it is False a click does nothing at
        ' all, and neither grid is touched.
        If Not run Then
            Exit Sub
        End If
        ' The total box is zeroed before anything else, so the value read when the final totals
        ' row is appended comes only from the `tinhtong` call made during this run.
        txt_tong_tien.Value = 0
        loc = False

        ' When `phanquyen2(9)` is False, the start date may not be earlier than `frmMAIN.ngaygio`
        ' minus `setting.gioihaninhoadon` hours. The hours are split into days and hours with `\`
        ' and `Mod`: for example, 50 becomes TimeSpan(2, 2, 0, 0), which is still 50 hours. An
        ' earlier start is silently moved forward.
        If phanquyen2(9) = False Then
            If dtp1.Value < frmMAIN.ngaygio - New TimeSpan(setting.gioihaninhoadon \ 24, setting.gioihaninhoadon Mod 24, 0, 0) Then
                dtp1.Value = frmMAIN.ngaygio - New TimeSpan(setting.gioihaninhoadon \ 24, setting.gioihaninhoadon Mod 24, 0, 0)
            End If
        End If

        ' The 60-day limit is checked after the clamp above, so a clamped start can bring the
        ' range under the limit. `TotalDays` is fractional: 60 days and 1 hour is already
        ' rejected, and the handler exits without touching either grid.
        If (dtp2.Value - dtp1.Value).TotalDays > 60 Then
            MsgBox("Vui lòng chọn thời gian ít hơn 60 ngày")
            Exit Sub
        End If
        ' The filter string starts as a single space so that `Trim` treats it as empty. The first
        ' condition then gets no leading " and ", and " where " is only prefixed when at least one
        ' condition was added. With both combos set to 3 and 5 the result is " where
        ' loai_phong.theloai = 3  and  giakhach.magiakhach = 5 ".
        Dim sql As String = " "
        ' Only report types 0 and 2 build the combo filter. It is appended only to the queries
        ' that concatenate `sql`. The two receive-date queries under `baocaotheotime_nhanphong` do
        ' not concatenate it, so the combos do not change their rows.
        If loaibaocao = 0 Or loaibaocao = 2 Then
            ' A selected value of -1 means no filter for that combo. Any other value is
            ' concatenated directly into the SQL text as a number.
            If cbtheloaikinhdoanh.SelectedValue <> -1 Then
                If sql.Trim <> "" Then sql = sql & " and "
                sql = sql & " loai_phong.theloai = " & cbtheloaikinhdoanh.SelectedValue & " "
            End If
            ' This filter matches on `giakhach.magiakhach`, which every query reaches through the
            ' join `giakhach.magiakhach = thue_phong.songuoi`. The queries that use `sql` must
            ' therefore keep both the `giakhach` and `loai_phong` joins.
            If cbsonguoi.SelectedValue <> -1 Then
                If sql.Trim <> "" Then sql = sql & " and "
                sql = sql & " giakhach.magiakhach = " & cbsonguoi.SelectedValue & " "
            End If
            If sql.Trim <> "" Then sql = " where " + sql
        End If
        Dim da As DataTable
        If loaibaocao = 0 Then

            ' With this setting on and `DBtype` 0, rows come from rentals whose `nhan_phong` lies
            ' in [dtp1, dtp2), and each rental is left-joined to its invoice. With any other
            ' `DBtype`, the query below instead filters invoices by their own `date` in that
            ' window.
            If setting.baocaotheotime_nhanphong = True Then
                ' The two query texts for each report type differ mainly in dialect. `DBtype` 0
                ' joins strings with `&`, and the other type uses `concat(...)`; both rely on
                ' `iif`.
                If db.DBtype = 0 Then
                    ' This query is driven by rentals, so a rental with no invoice still appears,
                    ' with null invoice fields. Rows are ordered by check-in ascending, unlike the
                    ' other queries, which use invoice date descending. The customer name falls
                    ' back from the rental's customer to the customer of the invoice's `lo_hang`,
                    ' and then to 'Khách lẻ'.
                    da = db.filltb("select A.so_hoa_don as [Số hóa đơn], Tp.hd_thue as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], iif(A.tlhd =1, TP.nhan_phong, null) as [Nhận phòng], TP.du_kien_tra as [Trả phòng], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], TP.chuyen_phong as [Chuyển  phòng], TP.phu_thu as [Phụ thu], TP.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], TP.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] ,  A.ghi_chu & ' ( ' &  TP.ghi_chu & ' )' as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from (((((((((  ( select * from thue_phong where nhan_phong >=@datetime1 and nhan_phong < @datetime2 ) as TP left join ( select * from hoa_don_tra_phong where ma_hd <> '' ) as A on A.ma_hd = TP.hd_thue ) left join khach on TP.makhach = khach.makhach ) left join phong on TP.ma_phong = phong.ma_phong ) left join hinhthucnghi on TP.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = TP.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach  order by TP.nhan_phong ASC ", dtp1.Value, dtp2.Value)
                Else
                    da = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], iif(A.tlhd =1, thue_phong.nhan_phong, null) as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], thue_phong.chuyen_phong as [Chuyển  phòng], thue_phong.phu_thu as [Phụ thu], thue_phong.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] ,  concat( A.ghi_chu, ' ( ',  thue_phong.ghi_chu , ' )') as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from (((((((((( select * from hoa_don_tra_phong where date >=@datetime1 and date < @datetime2 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach   order by A.date desc ", dtp1.Value, dtp2.Value)
                End If
            Else

                If db.DBtype = 0 Then
                    ' This is the default type-0 query: invoices dated in [dtp1, dtp2) plus
                    ' booking code, source and sale fee. The room transfer, surcharge, deduction
                    ' and sale fee amounts are 0 unless `tlhd` = 1. As a result, only invoices
                    ' with `tlhd` = 1 carry those rental-level amounts, and other invoices linked
                    ' to the same rental do not repeat them.
                    da = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], iif(A.tlhd =1, thue_phong.nhan_phong, null) as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], iif(A.tlhd=1,thue_phong.chuyen_phong,0) as [Chuyển  phòng], iif( A.tlhd = 1, thue_phong.phu_thu, 0 ) as [Phụ thu], iif( A.tlhd = 1 , thue_phong.giam_tru , 0) as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] ,  A.ghi_chu & ' ( ' &  thue_phong.ghi_chu & ' )' as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh], dat_phong.ma_dat_phong as [Mã đặt phòng], dat_phong.nguon as [Nguồn], iif( A.tlhd = 1, thue_phong.hoahong, 0 ) as [Phí Sale]  from (((((((((((( select * from hoa_don_tra_phong where date >=@datetime1 and date < @datetime2 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach )  ) left join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong  " & sql & " order by A.date desc ", dtp1.Value, dtp2.Value)
                Else
                    da = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], iif(A.tlhd =1, thue_phong.nhan_phong, null) as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], iif(A.tlhd=1,thue_phong.chuyen_phong,0) as [Chuyển  phòng], iif( A.tlhd = 1, thue_phong.phu_thu, 0 ) as [Phụ thu], iif( A.tlhd = 1 , thue_phong.giam_tru , 0) as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] ,  concat( A.ghi_chu, ' ( ',  thue_phong.ghi_chu , ' )') as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh], dat_phong.ma_dat_phong as [Mã đặt phòng], dat_phong.nguon as [Nguồn], iif( A.tlhd = 1, thue_phong.hoahong, 0 ) as [Phí Sale]  from (((((((((((( select * from hoa_don_tra_phong where date >=@datetime1 and date < @datetime2 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach  ) ) left join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong   " & sql & " order by A.date desc ", dtp1.Value, dtp2.Value)

                End If
            End If
            ' Per-currency totals use the same invoice-date window and the same `sql` filter,
            ' grouped by `mangoaite`. The join chain reaches `giakhach`, `loai_phong` and
            ' `theloaiphong` so that the columns referenced by `sql` resolve.
            dgvtongtien.DataSource = db.filltb("select  sum(quydoi) as [Số tiền], mangoaite as [Loại tiền] from (((((((( select * from hoa_don_tra_phong where date >=@datetime1 and date < @datetime2 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai " & sql & " group by mangoaite ", dtp1.Value, dtp2.Value)

        ElseIf loaibaocao = 1 Then
            ' Report type 1 lists rentals with check-in in the window and `kq` > 0. Invoice
            ' amounts are summed per rental through the GROUP BY. Status comes from the `phong`
            ' row whose `ma_hd` equals the rental: `trang_thai` 1 or 4 shows 'Phòng đang ở', and
            ' anything else, including no match, shows 'Phòng đã trả'.
            da = db.filltb("select  B.nhan_phong as [Nhận phòng], B.hd_thue as [Mã thuê phòng], iif(khach.hoten is null,'Khách lẻ', khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], B.du_kien_tra as [Dự kiến trả], hinhthucnghi.noidung as [Hình thức nghỉ], giakhach.tengiakhach as [Cách tính tiền], iif(C.trang_thai = 1 or C.trang_thai = 4 , 'Phòng đang ở', 'Phòng đã trả') as [Tình trạng], sum(hoa_don_tra_phong.tien_phong) as [Tiền phòng], sum(hoa_don_tra_phong.tiendichvu) as [Tiền dịch vụ], B.giam_tru as [Giảm trừ], B.phu_thu as [Phụ thu] , sum(hoa_don_tra_phong.tien_thanh_toan) as [Thu thực], B.nv as [Nhân viên]  from (((((( select * from thue_phong where nhan_phong >= @datetime1 and nhan_phong < @datetime2 and kq > 0 ) as B left join khach on B.makhach = khach.makhach ) left join phong on B.ma_phong = phong.ma_phong ) left join hinhthucnghi on B.hinh_thuc = hinhthucnghi.hinhthuc ) left join giakhach on B.songuoi = giakhach.magiakhach ) left join phong as C on B.hd_thue = C.ma_hd ) left join hoa_don_tra_phong on hoa_don_tra_phong.ma_hd = B.hd_thue group by B.nhan_phong , B.hd_thue , iif(khach.hoten is null,'Khách lẻ', khach.hoten )  , phong.ten_phong , B.du_kien_tra , hinhthucnghi.noidung , giakhach.tengiakhach , iif(C.trang_thai = 1 or C.trang_thai = 4 , 'Phòng đang ở', 'Phòng đã trả'), B.giam_tru, B.phu_thu, B.nv order by B.nhan_phong desc", dtp1.Value, dtp2.Value)
            ' Type 1 clears the totals grid, so the FOC and total-row block at the end sees no
            ' rows from a previous run's table.
            dgvtongtien.DataSource = Nothing
        ElseIf loaibaocao = 2 Then

            If db.DBtype = 0 Then
                ' Report type 2 keeps only invoices with `tlhd` = 1, dated in [dtp1, dtp2), with
                ' the combo filter appended.
                da = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], iif(A.tlhd=1,thue_phong.chuyen_phong,0) as [Chuyển  phòng], iif( A.tlhd = 1, thue_phong.phu_thu, 0 ) as [Phụ thu], iif( A.tlhd = 1 , thue_phong.giam_tru , 0) as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] ,  A.ghi_chu & ' ( ' &  thue_phong.ghi_chu & ' )' as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh], dat_phong.ma_dat_phong as [Mã đặt phòng], dat_phong.nguon as [Nguồn], iif( A.tlhd = 1, thue_phong.hoahong, 0 ) as [Phí Sale]  from (((((((((((( select * from hoa_don_tra_phong where date >=@datetime1 and date < @datetime2 and tlhd = 1 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach )  ) left join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong  " & sql & " order by A.date desc ", dtp1.Value, dtp2.Value)
            Else
                da = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng], iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], iif(A.tlhd=1,thue_phong.chuyen_phong,0) as [Chuyển  phòng], iif( A.tlhd = 1, thue_phong.phu_thu, 0 ) as [Phụ thu], iif( A.tlhd = 1 , thue_phong.giam_tru , 0) as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] , A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] ,  concat( A.ghi_chu, ' ( ',  thue_phong.ghi_chu , ' )') as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh], dat_phong.ma_dat_phong as [Mã đặt phòng], dat_phong.nguon as [Nguồn], iif( A.tlhd = 1, thue_phong.hoahong, 0 ) as [Phí Sale]  from (((((((((((( select * from hoa_don_tra_phong where date >=@datetime1 and date < @datetime2 and tlhd = 1 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai )  left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach  ) ) left join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong   " & sql & " order by A.date desc ", dtp1.Value, dtp2.Value)
            End If
            ' Unlike the detail query above, these totals select invoices through an inner join to
            ' rentals whose `du_kien_tra` lies in the window, not by invoice date. An invoice
            ' without a matching rental is not counted here.
            dgvtongtien.DataSource = db.filltb("select sum(quydoi) as [Số tiền], mangoaite as [Loại tiền] from (((((((( select * from hoa_don_tra_phong where tlhd = 1  ) as A inner join (select * from thue_phong where du_kien_tra >= @datetime1 and du_kien_tra < @datetime2 ) as B on A.ma_hd = B.hd_thue ) left join khach on B.makhach = khach.makhach ) left join phong on B.ma_phong = phong.ma_phong ) left join hinhthucnghi on B.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = B.songuoi  ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai " & sql & "   group by mangoaite", dtp1.Value, dtp2.Value)

        ElseIf loaibaocao = 3 Then
            ' Report type 3 has no date filter. It lists invoices with `tt` = 0 whose payment
            ' method has `loaitien` 0 or no matching `hinhthucthanhtoan` row, which the left join
            ' allows. An empty `nv` means all staff, and any other value restricts rows to that
            ' `nhan_vien`.
            If nv = "" Then

                If db.DBtype = 0 Then
                    ' No date parameters are passed because this query contains no @datetime
                    ' placeholders.
                    da = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng],  iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], thue_phong.chuyen_phong as [Chuyển  phòng], thue_phong.phu_thu as [Phụ thu], thue_phong.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] ,  A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] , A.ghi_chu & ' ( ' &  thue_phong.ghi_chu & ' )' as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from ((((((((((( select * from hoa_don_tra_phong where tt = 0 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join hinhthucthanhtoan on A.mangoaite = hinhthucthanhtoan.mangoaite ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai ) left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach  where  ( loaitien = 0 or loaitien is null ) order by A.date desc ")
                Else
                    da = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng],  iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten ) as [Tên khách], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], thue_phong.chuyen_phong as [Chuyển  phòng], thue_phong.phu_thu as [Phụ thu], thue_phong.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] ,  A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] , concat(A.ghi_chu , ' ( ' ,  thue_phong.ghi_chu , ' )') as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from ((((((((((( select * from hoa_don_tra_phong where tt = 0 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue )  left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi ) left join hinhthucthanhtoan on A.mangoaite = hinhthucthanhtoan.mangoaite ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai ) left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach  where ( loaitien = 0 or loaitien is null )  order by A.date desc ")
                End If

                ' The totals apply the same `tt` and `loaitien` conditions directly on
                ' `hoa_don_tra_phong`, grouped by currency, with no date limit.
                dgvtongtien.DataSource = db.filltb("select sum(quydoi) as [Số tiền], hoa_don_tra_phong.mangoaite as [Loại tiền] from hoa_don_tra_phong  left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite where ( loaitien = 0 or loaitien is null ) and tt = 0 group by hoa_don_tra_phong.mangoaite")
            Else
                ' Single quotes in the staff account are doubled so that the value stays inside
                ' the '...' literal it is concatenated into. For example, O'Neil becomes O''Neil.
                Dim nvsql As String = nv.Replace("'", "''")
                If db.DBtype = 0 Then
                    da = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng],  iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten )  as [Tên khách], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], thue_phong.chuyen_phong as [Chuyển  phòng], thue_phong.phu_thu as [Phụ thu], thue_phong.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] ,  A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] , A.ghi_chu & ' ( ' &  thue_phong.ghi_chu & ' )' as [Ghi chú] , loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from  ((((((((((( select * from hoa_don_tra_phong where tt = 0 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue )  left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi  ) left join hinhthucthanhtoan on A.mangoaite = hinhthucthanhtoan.mangoaite ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai ) left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach   where ( loaitien = 0 or loaitien is null )  and A.nhan_vien = '" & nvsql & "' order by A.date desc ")
                Else
                    ' For the other database type, backslashes are doubled as well as quotes. This
                    ' reassignment is also the `nvsql` used by the totals query below, so the
                    ' details and the totals compare the same escaped text.
                    nvsql = nv.Replace("\", "\\").Replace("'", "''")
                    da = db.filltb("select A.so_hoa_don as [Số hóa đơn], A.ma_hd as [Mã thuê phòng],  iif(khach.hoten is null,iif(C.hoten is null,'Khách lẻ', C.hoten ), khach.hoten )  as [Tên khách], phong.ten_phong as [Tên phòng], thue_phong.nhan_phong as [Nhận phòng], A.date as [Thanh toán], hinhthucnghi.noidung as [Hình thức nghỉ], A.tien_phong as [Tiền phòng], A.tiendichvu as [Tiền dịch vụ], thue_phong.chuyen_phong as [Chuyển  phòng], thue_phong.phu_thu as [Phụ thu], thue_phong.giam_tru as [Giảm trừ ], A.vat as [VAT], A.tongtien as [Tổng tiền], A.dattruoc as [Đặt trước], A.tien_thanh_toan as [Thu thực], A.no as [Nợ], thue_phong.cong_no as [Nợ hiện tại] , nguoi_dung.ten_nguoi_dung as [Nhân viên thu] ,  A.quydoi as [Quy đổi], A.mangoaite as [Loại tiền], giakhach.tengiakhach as [Cách tính tiền] , concat ( A.ghi_chu , ' ( ' ,  thue_phong.ghi_chu , ' )') as [Ghi chú], loai_phong.ten_loai_phong as [Loại phòng], theloaiphong.tentheloai as [Kinh doanh] from ((((((((((( select * from hoa_don_tra_phong where tt = 0 ) as A left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join khach on thue_phong.makhach = khach.makhach ) left join phong on thue_phong.ma_phong = phong.ma_phong ) left join hinhthucnghi on thue_phong.hinh_thuc = hinhthucnghi.hinhthuc ) left join nguoi_dung on A.nhan_vien = nguoi_dung.tai_khoan ) left join giakhach on giakhach.magiakhach = thue_phong.songuoi  ) left join hinhthucthanhtoan on A.mangoaite = hinhthucthanhtoan.mangoaite ) left join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join theloaiphong on loai_phong.theloai = theloaiphong.matheloai ) left join lo_hang on lo_hang.id = A.malohang ) left join khach as C on C.makhach = lo_hang.makhach   where ( loaitien = 0 or loaitien is null )  and A.nhan_vien = '" & nvsql & "' order by A.date desc ")
                End If
                dgvtongtien.DataSource = db.filltb("select sum(quydoi) as [Số tiền], hoa_don_tra_phong.mangoaite as [Loại tiền] from hoa_don_tra_phong left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite where ( loaitien = 0 or loaitien is null ) and tt = 0 and nhan_vien = '" & nvsql & "' group by hoa_don_tra_phong.mangoaite")
            End If

        Else
            ' This branch handles any other report type by building detail lines in 14 columns.
            ' Service lines come from `lo_hang` batches with `tllohang` = 2, matched by
            ' `ten_lo_hang` = `ma_hd` when the name is non-empty, or by `id` = `malohang` when it
            ' is empty, for invoices with `tlhd` 1 or 4. They are unioned with room-charge lines
            ' from `chitietthuephong` for `tlhd` 1. Both halves keep the same column order.
            Dim sqla As String = " SELECT so_hoa_don as [Số hóa đơn], ten_phong as [Tên phòng], null as [Từ], A.date as [Đến], ten_dich_vu as  [Loại DV] ,sum( so_luong ) as [Số lượng] , don_gia as [Đơn giá], don_vi as [Đơn vị] , sum(thanh_tien)  as [Thành Tiền], giavon as [Giá vốn], 0 as [Phụ thu] , 0 as [Giảm trừ] , 0 as [Chuyển phòng], '' as [Ghi chú] from ((( ( select so_hoa_don, ma_hd, date, malohang  from hoa_don_tra_phong where ( tlhd = 1 or tlhd =4 ) and date >= @datetime1 and date < @datetime2 ) as A inner join lo_hang on ( (  ( lo_hang.ten_lo_hang = A.ma_hd and lo_hang.ten_lo_hang <> '' ) or ( lo_hang.id = A.malohang and lo_hang.ten_lo_hang = '' )  ) and lo_hang.tllohang = 2  )  ) left join chi_tiet_lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang ) left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join phong on phong.ma_phong = thue_phong.ma_phong group by so_hoa_don, ten_dich_vu, don_gia, don_vi, A.date, ten_phong, giavon " & _
            " UNION ALL SELECT so_hoa_don  as [Số hóa đơn], ten_phong as [Tên phòng] ,date1 as [Từ], date2 as [Đến],'Tiền phòng' as [Loại DV],soluong as [Số lượng], dongia as [Đơn giá], null as [Đơn vị] ,  thanhtien as [Thành Tiền], null as [Giá vốn],0 as [Phụ thu] , 0 as [Giảm trừ] , 0 as [Chuyển phòng], '' as [Ghi chú] from  ( ( select so_hoa_don, ma_hd  from hoa_don_tra_phong where tlhd = 1 and date >= @datetime1 and date < @datetime2 ) as B inner join chitietthuephong on chitietthuephong.mathuephong = B.ma_hd ) left join phong on chitietthuephong.maphong = phong.ma_phong  "
            ' The start passed to the query has its seconds component removed, so 08:30:45 becomes
            ' 08:30:00; milliseconds are not touched. The three queries in this branch all use
            ' this adjusted start.
            Dim dbho As DataTable = db.filltb(sqla, dtp1.Value - New TimeSpan(0, 0, dtp1.Value.Second), dtp2.Value)

            ' This adds one "Tiền phát sinh" line per `tlhd` = 1 invoice whose rental has a
            ' nonzero deduction, surcharge or room transfer. The line carries those three amounts
            ' and the rental note, and leaves the quantity and price columns null.
            Dim sqlb As String = "SELECT so_hoa_don  as [Số hóa đơn], ten_phong as [Tên phòng] ,null as [Từ], date as [Đến],'Tiền phát sinh' as [Loại DV],null as [Số lượng], null as [Đơn giá], null as [Đơn vị] , null as [Thành Tiền], null as [Giá vốn], phu_thu as [Phụ thu] , giam_tru as [Giảm trừ] , chuyen_phong as [Chuyển phòng], ghi_chu as [Ghi chú] from  ( ( select so_hoa_don, ma_hd, date  from hoa_don_tra_phong where tlhd = 1 and date >= @datetime1 and date < @datetime2 ) as A inner join thue_phong on thue_phong.hd_thue = A.ma_hd ) left join phong on phong.ma_phong = thue_phong.ma_phong where giam_tru <> 0 or phu_thu <> 0 or chuyen_phong <> 0 "
            Dim danongso As DataTable = db.filltb(sqlb, dtp1.Value - New TimeSpan(0, 0, dtp1.Value.Second), dtp2.Value)

            ' Rows are copied by position, 0 to 13, into `dbho`. This only lines up because each
            ' query lists the same 14 columns in the same order as `sqla`.
            For i_ As Integer = 0 To danongso.Rows.Count - 1
                dbho.Rows.Add(danongso.Rows(i_)(0), danongso.Rows(i_)(1), danongso.Rows(i_)(2), danongso.Rows(i_)(3), danongso.Rows(i_)(4), danongso.Rows(i_)(5), danongso.Rows(i_)(6), danongso.Rows(i_)(7), danongso.Rows(i_)(8), danongso.Rows(i_)(9), danongso.Rows(i_)(10), danongso.Rows(i_)(11), danongso.Rows(i_)(12), danongso.Rows(i_)(13))
            Next
            ' Rented-item lines come from `thuedo` rows with `tinhtrang` = 1 for invoices with
            ' `tlhd` 1 or 4. They are grouped per invoice, item, price, unit and period, and
            ' appended the same way.
            sqla = "SELECT so_hoa_don as [Số hóa đơn], ten_phong as [Tên phòng], batdau as [Từ], ketthuc as [Đến], tendichvu as  [Loại DV] ,sum( soluong ) as [Số lượng] , dongia as [Đơn giá], donvi as [Đơn vị] , sum(thanhtien)  as [Thành Tiền], giavon as [Giá vốn], 0 as [Phụ thu] , 0 as [Giảm trừ] , 0 as [Chuyển phòng], '' as [Ghi chú]  from (( ( select so_hoa_don, ma_hd, date, malohang  from hoa_don_tra_phong where ( tlhd = 1 or tlhd =4 ) and date >= @datetime1 and date < @datetime2 ) as A inner join thuedo on ( thuedo.mathuephong = A.ma_hd and thuedo.tinhtrang = 1 )  ) left join thue_phong on A.ma_hd = thue_phong.hd_thue ) left join phong on phong.ma_phong = thue_phong.ma_phong group by so_hoa_don, tendichvu, dongia, donvi, batdau, ketthuc, ten_phong, giavon"
            danongso = db.filltb(sqla, dtp1.Value - New TimeSpan(0, 0, dtp1.Value.Second), dtp2.Value)
            For i_ As Integer = 0 To danongso.Rows.Count - 1
                dbho.Rows.Add(danongso.Rows(i_)(0), danongso.Rows(i_)(1), danongso.Rows(i_)(2), danongso.Rows(i_)(3), danongso.Rows(i_)(4), danongso.Rows(i_)(5), danongso.Rows(i_)(6), danongso.Rows(i_)(7), danongso.Rows(i_)(8), danongso.Rows(i_)(9), danongso.Rows(i_)(10), danongso.Rows(i_)(11), danongso.Rows(i_)(12), danongso.Rows(i_)(13))
            Next
            ' Sorting the view and calling `ToTable` produces a new table ordered by invoice
            ' number. The service, room, extra-charge and rental lines of one invoice therefore
            ' end up together.
            dbho.DefaultView.Sort = "Số hóa đơn ASC"
            da = dbho.DefaultView.ToTable
            ' No per-currency totals exist for this detail report, so the totals grid is cleared.
            dgvtongtien.DataSource = Nothing
        End If

        ' When `locdichvutheotheloai` is on, types 0 and 2 get one Double column per row of
        ' `theloaihanghoa.filltb()`. Each column is named from that row's column 1 and filled per
        ' invoice with the sum of `thanh_tien` for services whose `the_loai` equals the row's
        ' column 0.
        If setting.locdichvutheotheloai = True Then
            If loaibaocao = 0 Or loaibaocao = 2 Then
                Dim data As DataTable = theloaihanghoa.filltb()
                If data.Rows.Count > 0 Then
                    For i_ As Integer = 0 To data.Rows.Count - 1
                        ' `DataTable.Columns.Add` throws if the name already exists, so category
                        ' names must be distinct and must differ from the report's column headers.
                        da.Columns.Add(data.Rows(i_)(1).ToString, GetType(Double))
                        If da.Rows.Count > 0 Then
                            For j_ As Integer = 0 To da.Rows.Count - 1
                                ' One query runs per invoice per category; 200 invoices and 5
                                ' categories means 1000 round trips. The batch is matched by
                                ' `ten_lo_hang` = `ma_hd` for `tlhd` 1, or by `id` = `malohang`
                                ' for `tlhd` 4, and only `tllohang` 2 or 5 count.
                                Dim tong As Double = strtodouble(db.filltb("select sum(thanh_tien) from ( ( (select so_hoa_don, tlhd , ma_hd, malohang from hoa_don_tra_phong where so_hoa_don = '" & da.Rows(j_)(0).ToString.Replace("'", "''") & "') as A left join lo_hang on (  lo_hang.ten_lo_hang = A.ma_hd and A.tlhd = 1 ) or (  lo_hang.id = A.malohang and A.tlhd = 4 ) )  left join chi_tiet_lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu  where dich_vu.the_loai = " & data.Rows(i_)(0).ToString & " and  ( tllohang = 2 or tllohang = 5 ) ").Rows(0)(0).ToString)
                                ' `Columns.Count - 1` is the category column added just above,
                                ' because no other column is added inside this loop.
                                da.Rows(j_)(da.Columns.Count - 1) = tong
                            Next
                        End If
                    Next
                End If
            End If
        End If
        ' For `license.quanlychinh` 1 or 2 and report types 0 or 2, a duration column is added.
        ' Its value is column 5 (payment or check-out time) minus column 4 (check-in), in hours
        ' rounded to one decimal. For example, 14:00 to 12:00 the next day gives 22.0.
        If (license.quanlychinh = 1 Or license.quanlychinh = 2) And (loaibaocao = 0 Or loaibaocao = 2) Then
            da.Columns.Add("Thời lượng (h)", GetType(Double))
            For cotthedo_ As Integer = 0 To da.Rows.Count - 1
                ' Column 4 is null, and so empty as text, when `tlhd` is not 1 in the type-0
                ' queries or the rental is missing. Those rows get 0 hours instead of a date
                ' conversion.
                If da.Rows(cotthedo_)(4).ToString <> "" Then
                    Dim ngayd As Date = CDate(da.Rows(cotthedo_)(5))
                    Dim ngaye As Date = CDate(da.Rows(cotthedo_)(4))
                    da.Rows(cotthedo_)(da.Columns.Count - 1) = Math.Round((ngayd - ngaye).TotalHours, 1)
                Else
                    da.Rows(cotthedo_)(da.Columns.Count - 1) = 0
                End If
            Next
        End If
        dgv.DataSource = da
        ' The guard `> 26` ensures index 26 exists before hiding columns 23 to 26. In the
        ' booking-aware queries these are Loại phòng, Kinh doanh, Mã đặt phòng and Nguồn. The
        ' visibility loop further down runs later and can set them visible again.
        If dgv.ColumnCount > 26 And license.quanlychinh <> 0 Then
            dgv.Columns(23).Visible = False
            dgv.Columns(24).Visible = False
            dgv.Columns(25).Visible = False
            dgv.Columns(26).Visible = False
        End If
        ' For `quanlychinh` 1 or 4, "phòng" is replaced by "bàn" in every header, so "Tên phòng"
        ' becomes "Tên bàn". `String.Replace` is case-sensitive even under `Option Compare Text`,
        ' so a capitalised "Phòng" would stay unchanged.
        If license.quanlychinh = 1 Or license.quanlychinh = 4 Then
            For cot_ As Integer = 0 To dgv.Columns.Count - 1
                dgv.Columns(cot_).HeaderText = dgv.Columns(cot_).HeaderText.Replace("phòng", "bàn")
            Next
        End If
        ' `tinhtong` runs after all columns are final. `txt_tong_tien`, zeroed at the start, is
        ' read below when the totals row is appended.
        tinhtong()
        If dgv.ColumnCount > 0 Then
            For col_ As Integer = 0 To dgv.ColumnCount - 1
                ' For every type except 1, each column's visibility comes from
                ' `visitcot(setting.hienthicotdoanhthu, index)`. Because this runs after the
                ' license-based hiding above, its result decides the final visibility.
                If loaibaocao <> 1 Then
                    dgv.Columns(col_).Visible = visitcot(setting.hienthicotdoanhthu, col_)
                End If
            Next
        End If
        dgv.Refresh()
        dgv.RowHeadersVisible = False
        dgv.RowHeadersVisible = True
        choncot(cbbcot, dgv, txttimkiem, False)

        ' When the totals grid has rows, the first row whose currency text equals "FOC"
        ' (case-insensitive, so "foc" also matches) supplies an amount that is stored into an
        ' Integer. Then a row with `txt_tong_tien` minus that amount, labelled "Tổng tiền thu
        ' thực", is added to the underlying table.
        If dgvtongtien.Rows.Count > 0 Then
            Dim FOC As Integer = 0
            ' The data source is held as `Object`, so `Rows`, the indexers and the `=` comparison
            ' with "FOC" are late-bound at run time against the `DataTable` set earlier.
            Dim dgvthongke As Object = dgvtongtien.DataSource
            For X_ As Integer = 0 To dgvthongke.Rows.Count - 1
                If dgvthongke.Rows(X_)(1) = "FOC" Then
                    FOC = dgvthongke.Rows(X_)(0)
                    Exit For
                End If
            Next
            If FOC > 0 Then
                dgvtongtien.DataSource = dgvthongke
            End If
            'tru di so tien FOC
            dgvthongke.Rows.Add(New Object() {txt_tong_tien.Value - FOC, "Tổng tiền thu thực"})
        End If
        ' The display-settings key is the form's `Name` followed by the report type number, so
        ' each report type keeps its own key. For example, a name "X" with type 2 gives "X2".
        loadhienthidgv(dgv, Name & loaibaocao)
    End Sub

End Class
