' Maps rows of chi_tiet_lo_hang, the line items of each lo_hang batch, to objects, builds the
' stock and sales reports on that table, and pushes pending rows to an online MySQL copy. Each row
' carries an online flag: Insert writes 0, Update turns a non-zero flag into 1, and Update_online
' sets 2 once the remote write succeeds. Insert and Update raise the shared runonline counter,
' then call Upload, which starts a background thread running Update_online. Option Compare Text
' makes every string = and <> below case-insensitive, including the unit names parsed in
' filltbkhoban.
Option Compare Text
Imports MySql.Data.MySqlClient

''' <summary>
''' One object holds one line item. Every stock column in the queries below is sum(so_luong * heso),
''' so heso sets how much each quantity counts toward stock.
''' </summary>
Public Class chitietlohang
    Public madichvu, dongia, thanhtien, malohang, manhaphang, makhodi, makhoden, makho, heso, giavon As Integer
    Public soluong As Double
    Public tendichvu, donvi As String
    ''' <summary>
    ''' Count of rows thought to await upload. It starts at 1, so the first Update_online pass runs
    ''' its query even before any local edit.
    ''' </summary>
    Public Shared runonline = 1
    ''' <summary>
    ''' khoaupload lets only one upload pass run at a time; khoadem guards the changes to runonline.
    ''' </summary>
    Private Shared ReadOnly khoaupload As New Object
    Private Shared ReadOnly khoadem As New Object
    Sub New(madichvu As Integer, soluong As Double, dongia As Integer, malohang As Integer, manhaphang As Integer, makhodi As Integer, makhoden As Integer, tendichvu As String, donvi As String, makho As Integer, heso As Integer, giavon As String)
        Me.madichvu = madichvu
        Me.soluong = soluong
        Me.dongia = dongia
        ' thanhtien is an Integer, so the product is rounded on assignment: soluong 1.5 times
        ' dongia 3 gives 4.5, stored as 4.
        Me.thanhtien = soluong * dongia
        Me.malohang = malohang
        Me.manhaphang = manhaphang
        Me.makhodi = makhodi
        Me.makhoden = makhoden
        Me.tendichvu = tendichvu
        Me.donvi = donvi
        Me.makho = makho
        Me.heso = heso
        Me.giavon = strtoint(giavon)
    End Sub
    ''' <summary>
    ''' Loads an existing row by its two-part key, item code plus batch id. If no row matches,
    ''' Rows(0) throws.
    ''' </summary>
    Sub New(madichvu As Integer, malohang As Integer)
        ' Columns are read by position, in the order Insert writes them; index 12 is the online
        ' flag and is not kept.
        Dim tb As DataTable = db.filltb("select * from chi_tiet_lo_hang where ma_dich_vu = " & madichvu & " and ma_lo_hang = " & malohang)
        Me.madichvu = tb.Rows(0)(0)
        Me.soluong = tb.Rows(0)(2)
        Me.dongia = tb.Rows(0)(4)
        Me.thanhtien = tb.Rows(0)(5)
        Me.malohang = tb.Rows(0)(6)
        Me.manhaphang = tb.Rows(0)(7)
        Me.makhodi = tb.Rows(0)(8)
        Me.makhoden = tb.Rows(0)(9)
        Me.tendichvu = tb.Rows(0)(1)
        Me.donvi = tb.Rows(0)(3)
        Me.makho = tb.Rows(0)(10)
        Me.heso = tb.Rows(0)(11)
        Me.giavon = tb.Rows(0)(13)
    End Sub
    Public Sub Update()
        ' thanh_tien is written from the field as it stands and is not recomputed here, so a
        ' caller that changes soluong or dongia also sets thanhtien. The iif keeps a
        ' never-uploaded row at 0, so it is still inserted online; a row at 1 or 2 becomes 1,
        ' which marks it for a remote UPDATE.
        db.runquery("update chi_tiet_lo_hang set so_luong = " & doubletostring(Me.soluong) & ",don_gia = " & Me.dongia & ",thanh_tien = " & Me.thanhtien & ", online = iif(online=0,0,1) where ma_dich_vu = " & Me.madichvu & " and ma_lo_hang = " & Me.malohang)
        ' The counter is raised before Upload, so the pass it starts sees runonline > 0 and does
        ' not skip its query.
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    ''' <summary>
    ''' wheresql is appended after the table name as it is, so it must start with a clause such as
    ''' "where"; an empty string returns every row.
    ''' </summary>
    Public Overloads Shared Function filltb(wheresql As String) As DataTable
        Return db.filltb("select * from chi_tiet_lo_hang " & wheresql)
    End Function
    Public Overloads Shared Function filltb() As DataTable
        Return db.filltb("select * from chi_tiet_lo_hang ")
    End Function
    Public Sub Insert()
        ' Values go in by column position. The two text columns are passed as @str1 and @str2
        ' parameters. The literal 0 is the online flag, which marks the row as never uploaded.
        db.runquery("insert into chi_tiet_lo_hang values (" & Me.madichvu & ", @str1, " & doubletostring(Me.soluong) & " , @str2, " & Me.dongia & ", " & Me.thanhtien & ", " & Me.malohang & ", " & Me.manhaphang & ", " & Me.makhodi & ", " & Me.makhoden & ", " & Me.makho & ", " & Me.heso & ", 0, " & Me.giavon & ")", {Me.tendichvu, Me.donvi})
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    ''' <summary>
    ''' Totals quantity and amount per item, unit, price and source warehouse over batches with this
    ''' name and tllohang = 2. TK adds soluong2, the item's stock over all lines. The 'null' literal
    ''' fills the slot where the per-date variant returns lo_hang.date, so both tables have the same
    ''' column positions.
    ''' </summary>
    Public Shared Function filldv(mathuephong As String) As DataTable
        Return db.filltb("select chi_tiet_lo_hang.ma_dich_vu, chi_tiet_lo_hang.ten_dich_vu, sum(so_luong) as soluong, chi_tiet_lo_hang.don_vi, chi_tiet_lo_hang.don_gia, sum(thanh_tien), makhodi, dich_vu.giavon, soluong2, 'null', sanpham, dich_vu.chung_loai  from ( ( chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join dich_vu on dich_vu.ma_dich_vu = chi_tiet_lo_hang.ma_dich_vu ) left join ( select ma_dich_vu, sum(so_luong * heso ) as soluong2 from chi_tiet_lo_hang group by ma_dich_vu ) as TK on TK.ma_dich_vu = chi_tiet_lo_hang.ma_dich_vu  where lo_hang.ten_lo_hang = '" & Replace(mathuephong, "'", "''") & "' and tllohang = 2  group by chi_tiet_lo_hang.ma_dich_vu, chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_vi, chi_tiet_lo_hang.don_gia, makhodi, dich_vu.giavon, soluong2, sanpham, dich_vu.chung_loai")
    End Function
    ''' <summary>
    ''' Same query as filldv, but it also groups by lo_hang.date, so one item gives one row per
    ''' batch date.
    ''' </summary>
    Public Shared Function filldvchitiettheongay(mathuephong As String) As DataTable
        Return db.filltb("select chi_tiet_lo_hang.ma_dich_vu, chi_tiet_lo_hang.ten_dich_vu, sum(so_luong) as soluong, chi_tiet_lo_hang.don_vi, chi_tiet_lo_hang.don_gia, sum(thanh_tien), makhodi, dich_vu.giavon, soluong2, lo_hang.date, sanpham, dich_vu.chung_loai  from ( ( chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join dich_vu on dich_vu.ma_dich_vu = chi_tiet_lo_hang.ma_dich_vu ) left join ( select ma_dich_vu, sum(so_luong * heso ) as soluong2 from chi_tiet_lo_hang group by ma_dich_vu ) as TK on TK.ma_dich_vu = chi_tiet_lo_hang.ma_dich_vu where lo_hang.ten_lo_hang = '" & Replace(mathuephong, "'", "''") & "' and tllohang = 2  group by chi_tiet_lo_hang.ma_dich_vu, chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_vi, chi_tiet_lo_hang.don_gia, makhodi, dich_vu.giavon, lo_hang.date, soluong2, sanpham, dich_vu.chung_loai")
    End Function
    ''' <summary>
    ''' Moves every line of item mahang2 onto item mahang. It does not change the online flag or
    ''' call Upload.
    ''' </summary>
    Public Shared Sub Update_gopmahang(mahang As Integer, mahang2 As Integer)
        db.runquery("update chi_tiet_lo_hang set ma_dich_vu = " & mahang & " where ma_dich_vu = " & mahang2)
    End Sub
    ''' <summary>
    ''' Deletes every line of the batch, then passes the same table name and where clause to
    ''' xoa.Insert.
    ''' </summary>
    Public Overloads Shared Sub Delete(malohang As Integer)
        db.runquery("delete from chi_tiet_lo_hang where ma_lo_hang = " & malohang)
        xoa.Insert(" chi_tiet_lo_hang ", " where ma_lo_hang = " & malohang)
    End Sub
    ''' <summary>
    ''' Stock per item in one warehouse; lines whose item has no dich_vu row drop out because of the
    ''' inner join.
    ''' </summary>
    Public Shared Function filltbtonkho(makho As Integer) As DataTable
        Return db.filltb("Select dich_vu.ma_dich_vu as [Mã dịch vụ], dich_vu.ten_dich_vu as [Tên dịch vụ], sum(so_luong * heso) as [Tồn kho], dich_vu.don_vi, dich_vu.giavon from chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu where chi_tiet_lo_hang.makho = " & makho & " group by dich_vu.ma_dich_vu , dich_vu.ten_dich_vu , dich_vu.don_vi, dich_vu.giavon ")
    End Function
    ''' <summary>
    ''' Date-range report over lo_hang batches, either sales (xuatkho) or goods receipts. With
    ''' nhomsp, lines are totalled per item. Without it, each line is listed with its batch and
    ''' time, and sales also get the room or table name.
    ''' </summary>
    Public Overloads Shared Function bckho(xuatkho As Boolean, datetime1 As Date, datetime2 As Date, makho As Integer, nhomsp As Boolean, chungloai As String, theloai As Integer, tenphong As String) As DataTable
        Dim sql, cot, join, into As String
        cot = ""
        join = ""
        into = ""
        ' Both branches build the same join; license.quanlychinh = 4 only changes the caption of
        ' the name column.
        If license.quanlychinh = 4 Then
            If xuatkho And Not nhomsp Then
                cot = " , ten_phong as [Tên bàn] "
                ' join and into wrap the base join in two more bracket levels, so the thue_phong
                ' and phong joins nest around it.
                join = " (( "
                into = " ) left join thue_phong on lo_hang.ten_lo_hang = thue_phong.hd_thue ) left join phong on phong.ma_phong = thue_phong.ma_phong "
            End If
        Else
            If xuatkho And Not nhomsp Then
                cot = " , ten_phong as [Tên phòng] "
                join = " (( "
                into = " ) left join thue_phong on lo_hang.ten_lo_hang = thue_phong.hd_thue ) left join phong on phong.ma_phong = thue_phong.ma_phong "
            End If
        End If
        sql = ""
        If nhomsp Then
            sql = sql & "select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], sum(so_luong) as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], sum(thanh_tien) as [Thành tiền], makhodi as [Mã kho] "
        Else
            sql = sql & "select chi_tiet_lo_hang.ma_dich_vu as [Mã hàng hóa], chi_tiet_lo_hang.ten_dich_vu as [Tên hàng hóa], so_luong as [Số lượng], chi_tiet_lo_hang.don_vi as [Đơn vị], chi_tiet_lo_hang.don_gia as [Đơn giá], thanh_tien as [Thành tiền], makhodi as [Mã kho], ma_lo_hang as [Mã lô hàng], date as [Thời gian] " & cot
        End If
        ' The range is half-open, from datetime1 up to but not including datetime2. An empty
        ' chungloai gives like '%%', which matches any non-null chung_loai.
        sql = sql & " from " & join & "( chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id ) left join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu " & into & " where lo_hang.date >= @datetime1 and lo_hang.date < @datetime2 and chung_loai like '%" & Replace(chungloai, "'", "''") & "%' "
        ' -1 means no category filter.
        If Not theloai = -1 Then
            sql = sql & " and dich_vu.the_loai =  " & theloai
        End If
        ' 0 means every warehouse here, while filltbtonkho uses -1 for the same purpose.
        If Not makho = 0 Then
            sql = sql & " and  makhodi = " & makho
        End If
        If xuatkho Then
            sql = sql & " and lo_hang.the_loai like '%Bán hàng%'"
            ' The room filter is added only when phong was joined, that is for sales without
            ' grouping; otherwise tenphong is ignored.
            If Not nhomsp And Not tenphong.Trim = "" Then
                sql = sql & " and phong.ten_phong like '%" & Replace(tenphong, "'", "''") & "%' "
            End If
        Else
            sql = sql & " and lo_hang.the_loai like '%Nhập hàng%' "
        End If
        ' Lines for the same item at different prices stay as separate rows; for example, two
        ' lines at 10 and 12 give two rows.
        If nhomsp Then
            sql = sql & " group by chi_tiet_lo_hang.ma_dich_vu, chi_tiet_lo_hang.ten_dich_vu, chi_tiet_lo_hang.don_vi, chi_tiet_lo_hang.don_gia, makhodi"
        End If
        ' datetime1 and datetime2 are passed to db.filltb as values for @datetime1 and @datetime2.
        Return db.filltb(sql, datetime1, datetime2)
    End Function
    ''' <summary>
    ''' Sales lines of the batches with this name, over any date.
    ''' </summary>
    Public Overloads Shared Function bckho(mathuephong As String, nhomsp As Boolean) As DataTable
        Dim sql As String
        sql = ""
        If nhomsp Then
            sql = sql & "select ma_dich_vu as [Mã hàng hóa], ten_dich_vu as [Tên hàng hóa], sum(so_luong) as [Số lượng], don_vi as [Đơn vị], don_gia as [Đơn giá], sum(thanh_tien) as [Thành tiền], makhodi as [Mã kho] "
        Else
            sql = sql & "select ma_dich_vu as [Mã hàng hóa], ten_dich_vu as [Tên hàng hóa], so_luong as [Số lượng], don_vi as [Đơn vị], don_gia as [Đơn giá], thanh_tien as [Thành tiền], makhodi as [Mã kho], ma_lo_hang as [Mã lô hàng], date as [Thời gian] "
        End If
        sql = sql & " from chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where "
        sql = sql & " lo_hang.the_loai like '%Bán hàng%' and lo_hang.ten_lo_hang = '" & Replace(mathuephong, "'", "''") & "' "
        If nhomsp Then
            sql = sql & " group by ma_dich_vu, ten_dich_vu, don_vi, don_gia, makhodi"
        End If
        Return db.filltb(sql)
    End Function
    ''' <summary>
    ''' Sales lines of one batch, chosen by its id.
    ''' </summary>
    Public Overloads Shared Function bckho(malohang As Integer, nhomsp As Boolean) As DataTable
        Dim sql As String
        sql = ""
        If nhomsp Then
            sql = sql & "select ma_dich_vu as [Mã hàng hóa], ten_dich_vu as [Tên hàng hóa], sum(so_luong) as [Số lượng], don_vi as [Đơn vị], don_gia as [Đơn giá], sum(thanh_tien) as [Thành tiền], makhodi as [Mã kho] "
        Else
            sql = sql & "select ma_dich_vu as [Mã hàng hóa], ten_dich_vu as [Tên hàng hóa], so_luong as [Số lượng], don_vi as [Đơn vị], don_gia as [Đơn giá], thanh_tien as [Thành tiền], makhodi as [Mã kho], ma_lo_hang as [Mã lô hàng], date as [Thời gian] "
        End If
        sql = sql & " from chi_tiet_lo_hang inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where "
        sql = sql & " lo_hang.the_loai like '%Bán hàng%' and lo_hang.id = " & malohang
        If nhomsp Then
            sql = sql & " group by ma_dich_vu, ten_dich_vu, don_vi, don_gia, makhodi"
        End If
        Return db.filltb(sql)
    End Function
    ''' <summary>
    ''' Stock per item with captions, optionally limited to one warehouse, item type and category.
    ''' Only lines whose batch still exists in lo_hang are counted.
    ''' </summary>
    Public Shared Function filltbtonkho(makho As Integer, chungloai As String, theloai As Integer) As DataTable
        Dim tb As DataTable
        ' The translated "all" label clears the type filter, so like '%%' matches any non-null
        ' chung_loai.
        If chungloai = dich("Tất cả") Then
            chungloai = ""
        End If
        Dim thechungloai As String = ""
        If Not theloai = -1 Then
            thechungloai = thechungloai & " and dich_vu.the_loai =  " & theloai & " "
        End If
        Dim themakho = ""
        ' -1 means every warehouse.
        If Not makho = -1 Then
            themakho = " makho = " & makho & " and "
        End If
        If setting.quydoidonvi Then
            ' The [Quy đổi] column starts as a copy of the name. It reserves index 4 for the
            ' conversion text written below. donvi2 (index 7) and solan (index 8) feed that text.
            tb = db.filltb("Select dich_vu.ma_dich_vu as [Mã hàng hóa], dich_vu.ten_dich_vu as [Tên hàng hóa], sum(so_luong * heso ) as [Tồn kho], dich_vu.don_vi as [Đơn vị], dich_vu.ten_dich_vu as [Quy đổi], chung_loai as [Chủng loại], tentheloaihanghoa as [Thể loại], donvi2, solan, dich_vu.giavon as [Giá Vốn] from (( chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) inner join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where " & themakho & "  chung_loai like '%" & Replace(chungloai, "'", "''") & "%' " & thechungloai & "  group by dich_vu.ma_dich_vu, dich_vu.ten_dich_vu, dich_vu.don_vi, chung_loai, tentheloaihanghoa, donvi2, solan, dich_vu.giavon ")
            If tb.Rows.Count > 0 Then
                For i = 0 To tb.Rows.Count - 1
                    ' solan 1 means no larger unit, so the text is just the stock and the base
                    ' unit.
                    If tb.Rows(i)(8) = 1 Then
                        tb.Rows(i)(4) = tb.Rows(i)(2).ToString & " " & tb.Rows(i)(3).ToString
                    Else
                        ' Integer division gives whole larger units and Mod the rest: stock 25,
                        ' solan 12, donvi2 "thùng", don_vi "chai" gives "2 thùng 1 chai".
                        tb.Rows(i)(4) = tb.Rows(i)(2) \ tb.Rows(i)(8) & " " & tb.Rows(i)(7).ToString & " " & (tb.Rows(i)(2) Mod tb.Rows(i)(8)).ToString & " " & tb.Rows(i)(3).ToString
                    End If
                Next
            End If
            ' Index 8 is removed first, so index 7 still points to donvi2 when it is removed.
            tb.Columns.RemoveAt(8)
            tb.Columns.RemoveAt(7)
        Else
            tb = db.filltb("Select dich_vu.ma_dich_vu as [Mã hàng hóa], dich_vu.ten_dich_vu as [Tên hàng hóa], sum(so_luong * heso) as [Tồn kho], dich_vu.don_vi as [Đơn vị], chung_loai as [Chủng loại], tentheloaihanghoa as [Thể loại], dich_vu.giavon as [Giá Vốn] from (( chi_tiet_lo_hang inner join dich_vu on chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu ) inner join theloaihanghoa on dich_vu.the_loai = theloaihanghoa.matheloaihanghoa ) inner join lo_hang on lo_hang.id = chi_tiet_lo_hang.ma_lo_hang  where  " & themakho & "  chung_loai like '%" & Replace(chungloai, "'", "''") & "%' " & thechungloai & "  group by dich_vu.ma_dich_vu, dich_vu.ten_dich_vu, dich_vu.don_vi, chung_loai, tentheloaihanghoa, dich_vu.giavon ")
        End If
        Return tb
    End Function
    ''' <summary>
    ''' Item list for the sales screen, with stock in the given warehouse. lockho limits it to items
    ''' listed in lockho for that warehouse. The left join keeps items with no lines, whose stock is
    ''' then null.
    ''' </summary>
    Public Shared Function filltbkhoban(makho As Integer, chungloai As String, lockho As Boolean) As DataTable
        Dim tb As DataTable
        ' Rental items are those whose chothue text contains ';'. Their unit and price come from
        ' that text, not from dich_vu.
        If chungloai = dich("Cho thuê") Then
            tb = New DataTable()
            Dim hangchothue() As String
            If lockho Then
                tb = db.filltb("Select dich_vu.ma_dich_vu as [Mã dịch vụ], dich_vu.ten_dich_vu as [Tên dịch vụ], sum(so_luong * heso) as [Tồn kho], dich_vu.don_vi as [Đơn vị], thaydoigia, chung_loai, the_loai, dich_vu.don_gia as [Giá thuê], chothue, sanpham, dich_vu.giavon, dich_vu.chung_loai, dich_vu.mavach from ( dich_vu inner join lockho on  ( lockho.makho = " & makho & " and lockho.madichvu = dich_vu.ma_dich_vu )) left join chi_tiet_lo_hang on ( chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu and chi_tiet_lo_hang.makho = " & makho & ") where chothue like '%;%' group by dich_vu.ma_dich_vu, dich_vu.ten_dich_vu, thaydoigia, dich_vu.don_vi, chung_loai, the_loai, dich_vu.don_gia, chothue, sanpham, dich_vu.giavon, dich_vu.chung_loai, dich_vu.mavach ")
            Else
                tb = db.filltb("Select dich_vu.ma_dich_vu as [Mã dịch vụ], dich_vu.ten_dich_vu as [Tên dịch vụ], sum(so_luong * heso) as [Tồn kho], dich_vu.don_vi as [Đơn vị], thaydoigia, chung_loai, the_loai, dich_vu.don_gia as [Giá thuê], chothue, sanpham, dich_vu.giavon, dich_vu.chung_loai, dich_vu.mavach from dich_vu left join chi_tiet_lo_hang on ( chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu and makho = " & makho & ") where chothue like '%;%' group by dich_vu.ma_dich_vu, dich_vu.ten_dich_vu, thaydoigia, dich_vu.don_vi, chung_loai, the_loai, dich_vu.don_gia, chothue, sanpham, dich_vu.giavon, dich_vu.chung_loai, dich_vu.mavach ")
            End If
            For i = 0 To tb.Rows.Count - 1
                ' The split fields are read by position. chothue must have at least seven
                ' ';'-separated fields, or hangchothue(6) throws.
                hangchothue = Text.RegularExpressions.Regex.Split(tb.Rows(i)(8).ToString, ";")
                ' Field 6 is the rental unit and replaces don_vi. thaydoigia is set to False for
                ' every rental row.
                tb.Rows(i)(3) = hangchothue(6)
                tb.Rows(i)(4) = False
                ' "Giờ" and "Lần" take the price from field 0, "Ngày" from field 5, and any other
                ' unit gets 0.
                If hangchothue(6) = "Giờ" Then
                    tb.Rows(i)(7) = hangchothue(0)
                ElseIf hangchothue(6) = "Ngày" Then
                    tb.Rows(i)(7) = hangchothue(5)
                ElseIf hangchothue(6) = "Lần" Then
                    tb.Rows(i)(7) = hangchothue(0)
                Else
                    tb.Rows(i)(7) = 0
                End If
            Next
            ' Drops chothue once it has been parsed; sanpham moves to index 8.
            tb.Columns.RemoveAt(8)
            Return tb
        End If
        If chungloai = dich("Tất cả") Then
            chungloai = ""
        End If
        If lockho Then
            ' Non-rental path: only items with banhang = true. Its column layout is the rental one
            ' minus chothue, so both paths return matching positions.
            Return db.filltb("Select dich_vu.ma_dich_vu as [Mã dịch vụ], dich_vu.ten_dich_vu as [Tên dịch vụ], sum(so_luong * heso) as [Tồn kho], dich_vu.don_vi, thaydoigia, chung_loai, the_loai, dich_vu.don_gia as [Giá bán], sanpham, dich_vu.giavon, dich_vu.chung_loai, dich_vu.mavach from  ( dich_vu inner join lockho on  ( lockho.makho = " & makho & " and lockho.madichvu = dich_vu.ma_dich_vu )) left join chi_tiet_lo_hang on ( chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu and chi_tiet_lo_hang.makho = " & makho & ") where  chung_loai like '%" & Replace(chungloai, "'", "''") & "%'  and banhang = true group by dich_vu.ma_dich_vu, dich_vu.ten_dich_vu, thaydoigia, dich_vu.don_vi, chung_loai, the_loai, dich_vu.don_gia, sanpham, dich_vu.giavon, dich_vu.chung_loai, dich_vu.mavach ")
        Else
            Return db.filltb("Select dich_vu.ma_dich_vu as [Mã dịch vụ], dich_vu.ten_dich_vu as [Tên dịch vụ], sum(so_luong * heso) as [Tồn kho], dich_vu.don_vi, thaydoigia, chung_loai, the_loai, dich_vu.don_gia as [Giá bán], sanpham, dich_vu.giavon, dich_vu.chung_loai, dich_vu.mavach from dich_vu left join chi_tiet_lo_hang on ( chi_tiet_lo_hang.ma_dich_vu = dich_vu.ma_dich_vu and makho = " & makho & ") where  chung_loai like '%" & Replace(chungloai, "'", "''") & "%'  and banhang = true group by dich_vu.ma_dich_vu, dich_vu.ten_dich_vu, thaydoigia, dich_vu.don_vi, chung_loai, the_loai, dich_vu.don_gia, sanpham, dich_vu.giavon, dich_vu.chung_loai, dich_vu.mavach ")
        End If
    End Function
    ''' <summary>
    ''' Deletes the lines of every batch with this name.
    ''' </summary>
    Public Overloads Shared Sub Delete(mathuephong As String)
        ' Ids are read up front so that one deletion entry can be written per batch, even for a
        ' batch that had no lines.
        Dim tb As DataTable = db.filltb("select id from lo_hang  where ten_lo_hang = '" & Replace(mathuephong, "'", "''") & "'")
        db.runquery("delete  chi_tiet_lo_hang.* from chi_tiet_lo_hang left join lo_hang on chi_tiet_lo_hang.ma_lo_hang = lo_hang.id where ten_lo_hang = '" & Replace(mathuephong, "'", "''") & "'")
        If tb.Rows.Count > 0 Then
            For i = 0 To tb.Rows.Count - 1
                xoa.Insert(" chi_tiet_lo_hang ", " where ma_lo_hang = " & tb.Rows(i)(0).ToString)
            Next
        End If
    End Sub
    Public Shared Sub Update_online()
        Dim mahang As Integer = 0
        Dim malohang As Integer = 0
        Dim tb As DataTable
        ' A second thread reaching this point waits for the running pass to finish. With runonline
        ' back at 0, it then skips the query.
        SyncLock khoaupload
        Try
            If runonline > 0 Then
                SyncLock khoadem
                ' The pending set is every row not yet at 2. Under khoadem the counter is reset to
                ' its size, so increments made before the read are taken up by this pass.
                tb = db.filltb("select * from chi_tiet_lo_hang where online <> 2 order by ma_lo_hang desc")
                runonline = tb.Rows.Count
                End SyncLock
                If tb.Rows.Count > 0 Then
                    For i = 0 To tb.Rows.Count - 1
                        mahang = tb.Rows(i)("ma_dich_vu")
                        Dim soluong As Double = tb.Rows(i)("so_luong")
                        Dim dongia = tb.Rows(i)("don_gia")
                        Dim thanhtien = tb.Rows(i)("thanh_tien")
                        malohang = tb.Rows(i)("ma_lo_hang")
                        Dim manhaphang = tb.Rows(i)("manhaphang")
                        Dim makhodi = tb.Rows(i)("makhodi")
                        Dim makhoden = tb.Rows(i)("makhoden")
                        Dim ten_dich_vu = tb.Rows(i)("ten_dich_vu")
                        Dim don_vi = tb.Rows(i)("don_vi")
                        Dim makho = tb.Rows(i)("makho")
                        Dim heso = tb.Rows(i)("heso")
                        Dim giavon = tb.Rows(i)("giavon")
                        ' Flag 1 means the row already exists online and is changed in place. The
                        ' remote table name is prefixed with license.lic.idonline, and the remote
                        ' online column holds that same id.
                        If tb.Rows(i)("online") = 1 Then
                            If dbonline.runquery_online("UPDATE `" & license.lic.idonline & "_chi_tiet_lo_hang` SET `ten_dich_vu`= @str ,`so_luong`= " & doubletostring(soluong) & " ,`don_vi`= '" & MySqlHelper.EscapeString(don_vi.ToString) & "' ,`don_gia`= " & dongia & " ,`thanh_tien`= " & thanhtien & " ,`ma_lo_hang`=  " & malohang & " ,`manhaphang`=  " & manhaphang & " ,`makhodi`=" & makhodi & ",`makhoden`= " & makhoden & ",`makho`= " & makho & ",`heso`= " & heso & ",`giavon`= " & giavon & " WHERE `online`= " & license.lic.idonline & " and `ma_dich_vu` = " & mahang & " and `ma_lo_hang` = " & malohang, ten_dich_vu) Then
                                ' The local row is marked 2 only when the remote call reports
                                ' success; on failure it stays pending for the next pass.
                                db.runquery("update chi_tiet_lo_hang set online = 2 where ma_dich_vu = " & mahang & " and ma_lo_hang = " & malohang)
                            End If
                        ElseIf tb.Rows(i)("online") = 0 Then
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_chi_tiet_lo_hang (`ma_dich_vu`, `ten_dich_vu`, `so_luong`, `don_vi`, `don_gia`, `thanh_tien`, `ma_lo_hang`, `manhaphang`, `makhodi`, `makhoden`, `makho`, `heso`, `online`, `giavon`) values (" & mahang & ", @str1, " & doubletostring(soluong) & " , @str2, " & dongia & ", " & thanhtien & ", " & malohang & ", " & manhaphang & ", " & makhodi & ", " & makhoden & ", " & makho & ", " & heso & ", " & license.lic.idonline & ", " & giavon & " )", {ten_dich_vu, don_vi}) Then
                                db.runquery("update chi_tiet_lo_hang set online = 2 where ma_dich_vu = " & mahang & " and ma_lo_hang = " & malohang)
                                ' Only successful inserts lower the counter. A row at 1 that
                                ' succeeds leaves the counter unchanged, so the next pass still
                                ' runs the query.
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        End If
                    Next
                End If
                tb = Nothing
            End If
        Catch ex As Exception
            ' An exception ends the whole pass. Only the last item code and batch id reached are
            ' logged. Rows not yet marked 2 stay pending.
            ghilog(" Lỗi upload chitietlohang mãdv : " & mahang & " , Malohang : " & malohang)
        End Try
        End SyncLock
    End Sub
    ''' <summary>
    ''' Runs only when setting.kiemtraupload is on. It returns at once, without waiting for the
    ''' upload to finish.
    ''' </summary>
    Public Shared Sub Upload()
        If setting.kiemtraupload Then
            ' Each call starts its own thread; the threads then queue on khoaupload inside
            ' Update_online.
            Dim thread As New System.Threading.Thread(AddressOf Update_online)
            thread.Start()
        End If
    End Sub
End Class
