' Builds one in-memory view of a room from a single row of a wide join: the room, its type, its
' open rental when there is one, and display fields such as area, status name, deposit, service
' total and debt. Both constructors read a row produced by filltb. The first runs the query for
' one room id, and the second takes a row index into a table that was already fetched. Both read
' columns by position, so the constructors and the select list in filltb must change together.
Option Compare Text
Imports MySql.Data.MySqlClient
Public Class ttphong
    ''' <summary>
    ''' The rental fields, tp through nguon, are set only for an open rental. Otherwise tp stays
    ''' Nothing, the amounts stay 0, tenhinhthuc and mausac stay Nothing, and the last three keep
    ''' their empty strings.
    ''' </summary>
    Public p As phong, lp As loaiphong, tp As thuephong, tenkhuvuc As String, trangthaiphong As String, tentheloai As String, tiendattruoc As Integer, tiendichvu As Integer, tenhinhthuc As String, mausac As String, congno As Integer, ghichudatphong As String = "", tenkhach = "", nguon As String = ""
    Public Sub New(ByVal maphong As Integer)
        ' When no room matches, the table is empty and Rows(0) throws here, before the Try, so the
        ' exception reaches the caller.
        Dim tb = filltb(" where phong.ma_phong = " & maphong)
        ' p takes indexes 0 to 12 except 10, and lp takes 13 to 16.
        p = New phong(tb.Rows(0)(0), tb.Rows(0)(2), tb.Rows(0)(3), tb.Rows(0)(5), tb.Rows(0)(6), tb.Rows(0)(7).ToString, tb.Rows(0)(8), tb.Rows(0)(9).ToString, tb.Rows(0)(1).ToString, tb.Rows(0)(4), tb.Rows(0)(11).ToString, tb.Rows(0)(12).ToString)
        lp = New loaiphong(tb.Rows(0)(13), tb.Rows(0)(16), tb.Rows(0)(14), tb.Rows(0)(15))
        ' Columns 48 to 58 are the fixed tail of the select list: dattruoc, tiendichvu, hinhthuc
        ' name, mausac, tenkhuvuc, status name, tentheloai, congno, ghi_chu, hoten and nguon. So
        ' phong.*, loai_phong.* and thue_phong.* must together keep exactly 48 columns.
        tenkhuvuc = tb.Rows(0)(52).ToString
        Me.trangthaiphong = tb.Rows(0)(53).ToString
        tentheloai = tb.Rows(0)(54).ToString
        Try
            ' Only a status whose last digit is 1 or 4 loads the rental. For example, 14 Mod 10 =
            ' 4 loads it, while 12 does not.
            If p.trangthai Mod 10 = 1 Or p.trangthai Mod 10 = 4 Then
                ' thuephong takes columns 18 to 46 in a fixed order that is not ascending; columns
                ' 44 and 45 pass through strtoint.
                tp = New thuephong(tb.Rows(0)(18), tb.Rows(0)(19).ToString, tb.Rows(0)(22).ToString, tb.Rows(0)(20), tb.Rows(0)(21), tb.Rows(0)(23), tb.Rows(0)(26), tb.Rows(0)(27), tb.Rows(0)(28), tb.Rows(0)(29), tb.Rows(0)(30), tb.Rows(0)(31), tb.Rows(0)(24), tb.Rows(0)(25), tb.Rows(0)(32), tb.Rows(0)(33), tb.Rows(0)(35).ToString, tb.Rows(0)(36), tb.Rows(0)(37), tb.Rows(0)(38).ToString, tb.Rows(0)(39).ToString, tb.Rows(0)(40).ToString, tb.Rows(0)(41).ToString, tb.Rows(0)(42).ToString, tb.Rows(0)(43), strtoint(tb.Rows(0)(44).ToString), strtoint(tb.Rows(0)(45).ToString), tb.Rows(0)(46).ToString)
                ' dattruoc, tiendichvu and congno come from left-joined sums, which are NULL when
                ' nothing matches. They are therefore read through ToString and strtoint rather
                ' than passed straight on.
                tiendattruoc = strtoint(tb.Rows(0)(48).ToString)
                tiendichvu = strtoint(tb.Rows(0)(49).ToString)
                tenhinhthuc = tb.Rows(0)(50).ToString
                mausac = tb.Rows(0)(51).ToString
                congno = strtoint(tb.Rows(0)(55).ToString)
                ghichudatphong = tb.Rows(0)(56).ToString
                tenkhach = tb.Rows(0)(57).ToString
                nguon = tb.Rows(0)(58).ToString
            End If
        Catch ex As Exception
            Cac_ham_dung_chung.MsgBox("Lỗi " & p.tenphong)
        End Try
    End Sub
    ''' <summary>
    ''' Takes row hang of a table returned by filltb, so a caller can build many rooms from one
    ''' query. The column layout is the same as in the first constructor.
    ''' </summary>
    Public Sub New(ByVal hang As Integer, ByVal dtplp As DataTable)
        p = New phong(dtplp.Rows(hang)(0), dtplp.Rows(hang)(2), dtplp.Rows(hang)(3), dtplp.Rows(hang)(5), dtplp.Rows(hang)(6), dtplp.Rows(hang)(7).ToString, dtplp.Rows(hang)(8), dtplp.Rows(hang)(9).ToString, dtplp.Rows(hang)(1).ToString, dtplp.Rows(hang)(4), dtplp.Rows(hang)(11).ToString, dtplp.Rows(hang)(12).ToString)
        lp = New loaiphong(dtplp.Rows(hang)(13), dtplp.Rows(hang)(16), dtplp.Rows(hang)(14), dtplp.Rows(hang)(15))
        tenkhuvuc = dtplp.Rows(hang)(52).ToString
        Me.trangthaiphong = dtplp.Rows(hang)(53).ToString
        tentheloai = dtplp.Rows(hang)(54).ToString
        Try
            If p.trangthai Mod 10 = 1 Or p.trangthai Mod 10 = 4 Then
                tp = New thuephong(dtplp.Rows(hang)(18), dtplp.Rows(hang)(19).ToString, dtplp.Rows(hang)(22).ToString, dtplp.Rows(hang)(20), dtplp.Rows(hang)(21), dtplp.Rows(hang)(23), dtplp.Rows(hang)(26), dtplp.Rows(hang)(27), dtplp.Rows(hang)(28), dtplp.Rows(hang)(29), dtplp.Rows(hang)(30), dtplp.Rows(hang)(31), dtplp.Rows(hang)(24), dtplp.Rows(hang)(25), dtplp.Rows(hang)(32), dtplp.Rows(hang)(33), dtplp.Rows(hang)(35).ToString, dtplp.Rows(hang)(36), dtplp.Rows(hang)(37), dtplp.Rows(hang)(38).ToString, dtplp.Rows(hang)(39).ToString, dtplp.Rows(hang)(40).ToString, dtplp.Rows(hang)(41).ToString, dtplp.Rows(hang)(42).ToString, dtplp.Rows(hang)(43), strtoint(dtplp.Rows(hang)(44).ToString), strtoint(dtplp.Rows(hang)(45).ToString), dtplp.Rows(hang)(46).ToString)
                tiendattruoc = strtoint(dtplp.Rows(hang)(48).ToString)
                tiendichvu = strtoint(dtplp.Rows(hang)(49).ToString)
                tenhinhthuc = dtplp.Rows(hang)(50).ToString
                mausac = dtplp.Rows(hang)(51).ToString
                congno = strtoint(dtplp.Rows(hang)(55).ToString)
                ghichudatphong = dtplp.Rows(hang)(56).ToString
                tenkhach = dtplp.Rows(hang)(57).ToString
                nguon = dtplp.Rows(hang)(58).ToString
            End If
        Catch ex As Exception
            Cac_ham_dung_chung.MsgBox("Lỗi " & p.tenphong)
        End Try
    End Sub
    ''' <summary>
    ''' Returns every room with its joins, followed by wheresql exactly as given. wheresql must hold
    ''' the whole tail including "where", for example " where phong.ma_phong = 5"; an empty string
    ''' returns all rooms.
    ''' </summary>
    Public Shared Function filltb(ByVal wheresql As String) As DataTable
        ' phankhu 0 joins all areas; any other value inner-joins only the areas of that partition,
        ' so rooms in other partitions drop out. Both branches give the same columns in the same
        ' order.
        If setting.phankhu = 0 Then
            ' Inner joins to loai_phong, khuvuc and theloaiphong drop any room without a match. A
            ' sums hoa_don_tra_phong payments per rental, and B sums lo_hang amounts whose
            ' ten_lo_hang equals the rental id. C sums the nonzero cong_no of rentals whose
            ' mathuephong2 points at this rental.
            Return db.filltb("SELECT phong.* , loai_phong.*, thue_phong.*, A.dattruoc, B.tiendichvu, hinhthucnghi.noidung, dat_phong.mausac, tenkhuvuc, trangthaiphong.noidung, theloaiphong.tentheloai, C.congno, dat_phong.ghi_chu, khach.hoten, dat_phong.nguon from ((((((((((( phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join thue_phong on  phong.ma_hd = thue_phong.hd_thue  ) left join (select ma_hd , sum(tien_thanh_toan) as dattruoc from hoa_don_tra_phong group by ma_hd ) as A on thue_phong.hd_thue = A.ma_hd ) left join ( select ten_lo_hang , sum(so_tien) as tiendichvu from lo_hang group by ten_lo_hang) as B on B.ten_lo_hang = thue_phong.hd_thue ) left join hinhthucnghi on hinhthucnghi.hinhthuc = thue_phong.hinh_thuc )  left join dat_phong on dat_phong.ma_dat_phong = thue_phong.madatphong ) inner join khuvuc on phong.makhuvuc = khuvuc.makhuvuc ) left join trangthaiphong on phong.trang_thai = trangthaiphong.trangthai ) inner join theloaiphong on loai_phong.theloai = theloaiphong.matheloai ) )  left join ( select mathuephong2, sum(cong_no) as congno from thue_phong where cong_no <> 0 and mathuephong2 <> '' group by mathuephong2 ) as C on thue_phong.hd_thue = C.mathuephong2 ) left join khach on khach.makhach = thue_phong.makhach " & wheresql)
        Else
            Return db.filltb("SELECT phong.* , loai_phong.*, thue_phong.*, A.dattruoc, B.tiendichvu, hinhthucnghi.noidung, dat_phong.mausac, tenkhuvuc, trangthaiphong.noidung, theloaiphong.tentheloai, C.congno, dat_phong.ghi_chu, khach.hoten, dat_phong.nguon from ((((((((((( phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join thue_phong on  phong.ma_hd = thue_phong.hd_thue  ) left join (select ma_hd , sum(tien_thanh_toan) as dattruoc from hoa_don_tra_phong group by ma_hd ) as A on thue_phong.hd_thue = A.ma_hd ) left join ( select ten_lo_hang , sum(so_tien) as tiendichvu from lo_hang group by ten_lo_hang) as B on B.ten_lo_hang = thue_phong.hd_thue ) left join hinhthucnghi on hinhthucnghi.hinhthuc = thue_phong.hinh_thuc )  left join dat_phong on dat_phong.ma_dat_phong = thue_phong.madatphong ) inner join (select makhuvuc, tenkhuvuc from khuvuc where phankhu = " & setting.phankhu & " ) as KV on phong.makhuvuc = KV.makhuvuc ) left join trangthaiphong on phong.trang_thai = trangthaiphong.trangthai ) inner join theloaiphong on loai_phong.theloai = theloaiphong.matheloai ) )  left join ( select mathuephong2, sum(cong_no) as congno from thue_phong where cong_no <> 0 and mathuephong2 <> '' group by mathuephong2 ) as C on thue_phong.hd_thue = C.mathuephong2 ) left join khach on khach.makhach = thue_phong.makhach " & wheresql)
        End If
    End Function
    ''' <summary>
    ''' Runs the same query, with ngaygio handed to db.filltb alongside the text so wheresql can use
    ''' it.
    ''' </summary>
    Public Shared Function filltb(ByVal wheresql As String, ByVal ngaygio As DateTime) As DataTable
        If setting.phankhu = 0 Then
            Return db.filltb("SELECT phong.* , loai_phong.*, thue_phong.*, A.dattruoc, B.tiendichvu, hinhthucnghi.noidung, dat_phong.mausac, tenkhuvuc, trangthaiphong.noidung, theloaiphong.tentheloai, C.congno, dat_phong.ghi_chu, khach.hoten, dat_phong.nguon from ((((((((((( phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join thue_phong on  phong.ma_hd = thue_phong.hd_thue  ) left join (select ma_hd , sum(tien_thanh_toan) as dattruoc from hoa_don_tra_phong group by ma_hd ) as A on thue_phong.hd_thue = A.ma_hd ) left join ( select ten_lo_hang , sum(so_tien) as tiendichvu from lo_hang group by ten_lo_hang) as B on B.ten_lo_hang = thue_phong.hd_thue ) left join hinhthucnghi on hinhthucnghi.hinhthuc = thue_phong.hinh_thuc ) left join dat_phong on dat_phong.ma_dat_phong =  thue_phong.madatphong ) inner join khuvuc on phong.makhuvuc = khuvuc.makhuvuc ) left join trangthaiphong on phong.trang_thai = trangthaiphong.trangthai ) inner join theloaiphong on loai_phong.theloai = theloaiphong.matheloai ) )  left join ( select mathuephong2, sum(cong_no) as congno from thue_phong where cong_no <> 0 and mathuephong2 <> '' group by mathuephong2  ) as C on thue_phong.hd_thue = C.mathuephong2 ) left join khach on khach.makhach = thue_phong.makhach  " & wheresql, ngaygio)
        Else
            Return db.filltb("SELECT phong.* , loai_phong.*, thue_phong.*, A.dattruoc, B.tiendichvu, hinhthucnghi.noidung, dat_phong.mausac, tenkhuvuc, trangthaiphong.noidung, theloaiphong.tentheloai, C.congno, dat_phong.ghi_chu, khach.hoten, dat_phong.nguon from ((((((((((( phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong ) left join thue_phong on  phong.ma_hd = thue_phong.hd_thue  ) left join (select ma_hd , sum(tien_thanh_toan) as dattruoc from hoa_don_tra_phong group by ma_hd ) as A on thue_phong.hd_thue = A.ma_hd ) left join ( select ten_lo_hang , sum(so_tien) as tiendichvu from lo_hang group by ten_lo_hang) as B on B.ten_lo_hang = thue_phong.hd_thue ) left join hinhthucnghi on hinhthucnghi.hinhthuc = thue_phong.hinh_thuc ) left join dat_phong on dat_phong.ma_dat_phong =  thue_phong.madatphong ) inner join (select makhuvuc, tenkhuvuc from khuvuc where phankhu = " & setting.phankhu & " ) as KV on phong.makhuvuc = KV.makhuvuc ) left join trangthaiphong on phong.trang_thai = trangthaiphong.trangthai ) inner join theloaiphong on loai_phong.theloai = theloaiphong.matheloai ) )  left join ( select mathuephong2, sum(cong_no) as congno from thue_phong where cong_no <> 0 and mathuephong2 <> '' group by mathuephong2  ) as C on thue_phong.hd_thue = C.mathuephong2 ) left join khach on khach.makhach = thue_phong.makhach  " & wheresql, ngaygio)
        End If
    End Function
End Class
