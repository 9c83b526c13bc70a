' Reads and writes rows of the local phong table and mirrors changed rows to a remote table whose
' name starts with license.lic.idonline. Each write other than Update_makhoa and Delete marks the
' row pending, bumps the shared runonline counter under khoadem and calls Upload. Insert writes
' online = 0, and updates turn any online value except 0 into 1. Upload starts a thread running
' Update_online, which is serialized by khoaupload, sends every row whose online is not 2 and
' marks each sent row 2. The fill functions return DataTables whose columns are named by the
' shared caption strings, and getdatphong builds an HTML summary of bookings near the current
' time.
Option Compare Text
Imports System.Threading
Public Class phong
    ''' <summary>
    ''' Count of changes not yet sent. It starts at 1 so the first upload pass runs even before any
    ''' write in this process, picking up rows left pending in the table. Update_online skips its
    ''' whole pass while this is zero or less.
    ''' </summary>
    Public Shared runonline = 1
    ''' <summary>
    ''' Held for a whole Update_online pass, so upload threads started close together run one after
    ''' another instead of sending the same rows twice.
    ''' </summary>
    Private Shared ReadOnly khoaupload As New Object
    ''' <summary>
    ''' Guards every change to runonline, because writer threads and the upload thread both
    ''' increment, reset and decrement it.
    ''' </summary>
    Private Shared ReadOnly khoadem As New Object
    ''' <summary>
    ''' These captions are used as column aliases in the SELECTs below, so the returned tables'
    ''' column names are exactly these strings; changing one renames the column every caller sees.
    ''' </summary>
    Public Shared _maphong = "Mã phòng"
    Public Shared _tenphong = "Tên phòng"
    Public Shared _hdthue = "Mã thuê phòng"
    Public Shared _maloaiphong = "Loại phòng"
    Public Shared _trangthai = "Trạng thái"
    Public Shared _thoi_gian = "Thời gian"
    Public Shared _cong = "Cổng"
    Public Shared _bomach = "Bo mạch"
    Public Shared _makhuvuc = "Mã khu vực"
    Public Shared _makho = "Mã kho"
    Public maphong As Integer
    Public maloaiphong As Integer
    Public trangthai As Integer
    Public cong As Integer
    Public bomach As Integer
    Public makhuvuc As Integer
    Public makho As Integer
    Public tenphong As String
    Public mathuephong As String
    Public makhoa As String
    Public ghichu As String
    Public thoigian As DateTime
    ''' <summary>
    ''' Set True by getdatphong when at least one booking falls in the time window; nothing here
    ''' sets it back to False.
    ''' </summary>
    Public datphong As Boolean
    ''' <summary>
    ''' HTML text that both constructors start with a translated heading and a divider; getdatphong
    ''' appends one block per booking.
    ''' </summary>
    Public thongtindatphong As String
    ''' <summary>
    ''' Only copies the values into fields; no database access happens. thongtindatphong still gets
    ''' its heading so getdatphong can append to it.
    ''' </summary>
    Public Sub New(ByVal maphong As Integer, ByVal maloaiphong As Integer, ByVal trangthai As Integer, ByVal cong As Integer, ByVal bomach As Integer, ByVal mathuephong As String, ByVal makhuvuc As Integer, ByVal makho As Integer,
                   ByVal tenphong As String, ByVal thoigian As DateTime, ByVal makhoa As String, Byval ghichu As String)
        thongtindatphong = "<h2>   " & dich("Đặt phòng") & "</h2><br/>---------------------------------------------<br/>"
        Me.maphong = maphong
        Me.maloaiphong = maloaiphong
        Me.trangthai = trangthai
        Me.cong = cong
        Me.bomach = bomach
        Me.mathuephong = mathuephong
        Me.makhuvuc = makhuvuc
        Me.makho = makho
        Me.tenphong = tenphong
        Me.thoigian = thoigian
        Me.makhoa = makhoa
        Me.ghichu = ghichu
    End Sub
    Public Sub New(ByVal maphong As Integer)
        thongtindatphong = "<h2>   " & dich("Đặt phòng") & "</h2><br/>---------------------------------------------<br/>"
        ' Rows(0) throws when no row has this ma_phong. Columns are read by position, so this
        ' follows the physical column order of phong; position 10 is not read.
        Dim tb As DataTable = db.filltb("select * from phong where ma_phong = " & maphong)
        Me.maphong = maphong
        Me.tenphong = tb.Rows(0).Item(1).ToString
        Me.maloaiphong = CInt(tb.Rows(0).Item(2))
        Me.trangthai = CInt(tb.Rows(0).Item(3))
        Me.thoigian = CDate(tb.Rows(0).Item(4))
        Me.cong = CInt(tb.Rows(0).Item(5))
        Me.bomach = CInt(tb.Rows(0).Item(6))
        Me.mathuephong = tb.Rows(0).Item(7).ToString
        Me.makhuvuc = CInt(tb.Rows(0).Item(8))
        Me.makho = CInt(tb.Rows(0).Item(9))
        Me.makhoa = tb.Rows(0).Item(11).ToString
        Me.ghichu = tb.Rows(0).Item(12).ToString
    End Sub
    Public Shared Function fillcombobox() As DataTable
        ' Lists every room with id, name and ma_hd, unfiltered and unordered.
        Return db.filltb("select ma_phong as [" & _maphong & "], ten_phong as [" & _tenphong & "], ma_hd as [" & _hdthue & "] from phong")
    End Function
    Public Shared Function fillcomboboxtheloaiphong(ByVal wheresql As String) As DataTable
        ' wheresql is appended verbatim after the join, so it must be empty or start with "where",
        ' and may test loai_phong columns. trang_thai keeps its raw name here.
        Return db.filltb("select ma_phong as [" & _maphong & "], ten_phong as [" & _tenphong & "], trang_thai , ma_hd as [" & _hdthue & "] from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong " & wheresql)
    End Function
    Public Shared Function fillcombobox(ByVal wheresql As String) As DataTable
        Return db.filltb("select ma_phong as [" & _maphong & "], ten_phong as [" & _tenphong & "], ma_hd as [" & _hdthue & "] from phong " & wheresql)
    End Function
    Public Shared Function filltendoan() As DataTable
        ' The DBtype 0 dialect concatenates with &, the other with concat(). Both produce labels
        ' like "15_ABC" for booking 15 named ABC, for groups renting a room whose trang_thai is 1
        ' or 4.
        If DBtype = 0 Then
            Return db.filltb("select dat_phong.ma_dat_phong as [madatphong] , dat_phong.ma_dat_phong & '_' & tendoan as [tendoan] from (( select ma_hd from phong where trang_thai = 1 or trang_thai = 4 ) as A inner join thue_phong on A.ma_hd = thue_phong.hd_thue ) inner join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong group by dat_phong.ma_dat_phong, tendoan")
        Else
            Return db.filltb("select dat_phong.ma_dat_phong as [madatphong] , concat(dat_phong.ma_dat_phong,'_',tendoan) as [tendoan] from (( select ma_hd from phong where trang_thai = 1 or trang_thai = 4 ) as A inner join thue_phong on A.ma_hd = thue_phong.hd_thue ) inner join dat_phong on thue_phong.madatphong = dat_phong.ma_dat_phong group by dat_phong.ma_dat_phong, tendoan")
        End If
    End Function
    Public Shared Function filltendoan_dango_sapnhan() As DataTable
        ' Matches bookings with kq = 1, or kq = 0 with a check-in inside the window around the
        ' current time; group by keeps one row per booking.
        Dim sql As String = "select dat_phong.ma_dat_phong as [madatphong] , tendoan from dat_phong inner join (select hd_thue, madatphong from thue_phong where ( kq = 1 or ( kq = 0 and thue_phong.nhan_phong >= @datetime1 and thue_phong.nhan_phong <= @datetime2 ))) as A on dat_phong.ma_dat_phong = A.madatphong group by dat_phong.ma_dat_phong, tendoan"
        ' TimeSpan(0, h, 0, 0, 0) is h hours. With ngaygio 14:00, datphongsom 2 and datphongmuon
        ' 3, the window is 12:00 to 17:00 of that day.
        Return db.filltb(sql, frmMAIN.ngaygio - New TimeSpan(0, setting.datphongsom, 0, 0, 0), frmMAIN.ngaygio + New TimeSpan(0, setting.datphongmuon, 0, 0, 0))
    End Function
    Public Shared Function filltendoan_dango() As DataTable
        ' Same as filltendoan_dango_sapnhan but only kq = 1 bookings, labelled id_name as in
        ' filltendoan.
        If DBtype = 0 Then
            Return db.filltb("select dat_phong.ma_dat_phong as [madatphong] , dat_phong.ma_dat_phong & '_' & tendoan as [tendoan] from dat_phong inner join (select hd_thue, madatphong from thue_phong where kq = 1 ) as A on dat_phong.ma_dat_phong = A.madatphong group by dat_phong.ma_dat_phong, tendoan")
        Else
            Return db.filltb("select dat_phong.ma_dat_phong as [madatphong] , concat(dat_phong.ma_dat_phong,'_',tendoan) as [tendoan] from dat_phong inner join (select hd_thue, madatphong from thue_phong where kq = 1 ) as A on dat_phong.ma_dat_phong = A.madatphong group by dat_phong.ma_dat_phong, tendoan")
        End If
    End Function
    Public Shared Function filltb() As DataTable
        ' All rooms with every caption column plus Mã khóa, sorted by ma_phong.
        Return db.filltb("select ma_phong as [" & _maphong & "], ten_phong as [" & _tenphong & "], ma_loai_phong as [" & _maloaiphong & "] , trang_thai as [" & _trangthai & "] , thoi_gian as [" & _thoi_gian & "] , cong as [" & _cong & "] , bo_mach as [" & _bomach & "] , ma_hd as [" & _hdthue & "] , makhuvuc as [" & _makhuvuc & "] , makho as [" & _makho & "] , makhoa as [Mã khóa] from phong order by ma_phong asc")
    End Function
    Public Shared Function filltb(ByVal wheresql As String) As DataTable
        ' Unlike the overload above it adds ghichu and applies no ordering; wheresql is appended
        ' verbatim and must start with "where" if not empty.
        Return db.filltb("select ma_phong as [" & _maphong & "], ten_phong as [" & _tenphong & "], ma_loai_phong as [" & _maloaiphong & "] , trang_thai as [" & _trangthai & "] , thoi_gian as [" & _thoi_gian & "] , cong as [" & _cong & "] , bo_mach as [" & _bomach & "] , ma_hd as [" & _hdthue & "] , makhuvuc as [" & _makhuvuc & "] , makho as [" & _makho & "] , makhoa as [Mã khóa], ghichu  from phong " & wheresql)
    End Function
    Public Shared Function settrangthai(ByVal trangthai As Integer, ByVal maphong As Integer) As Boolean
        ' online = iif(online=0,0,1) keeps a never-sent row at 0, so the upload still inserts it,
        ' and turns a sent row (2) back into 1 so it is updated remotely. thoi_gian takes
        ' frmMAIN.ngaygio, which orders the upload.
        Dim run As Boolean = runquery("update phong set trang_thai = " & trangthai & ",  thoi_gian = @datetime, online = iif(online=0,0,1) where  ma_phong = " & maphong, frmMAIN.ngaygio)
        ' The counter is bumped after the write so the pass started by Upload does not skip on
        ' runonline = 0.
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
        ' Returns the local write's result; the upload thread is started either way.
        Return run
    End Function
    Public Shared Sub settrangthai(ByVal trangthai As Integer, ByVal maphong As Integer, ByVal ghichu As String)
        runquery("update phong set trang_thai = " & trangthai & ", ghichu = @str1,  thoi_gian = @datetime1, online = iif(online=0,0,1) where  ma_phong = " & maphong, {ghichu}, {frmMAIN.ngaygio})
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Sub settrangthai(ByVal trangthai As Integer)
        ' The field is set before the write, so the object shows the new status even if runquery
        ' fails.
        Me.trangthai = trangthai
        runquery("update phong set trang_thai = " & trangthai & ",  thoi_gian = @datetime, online = iif(online=0,0,1)  where ma_phong = " & maphong, frmMAIN.ngaygio)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Function gettrangthai() As Integer
        ' Reads the stored status, not the trangthai field, so it sees changes made through the
        ' shared methods.
        Return CInt(db.filltb("select trang_thai from phong where ma_phong = " & maphong).Rows(0).Item(0))
    End Function
    Public Shared Function gettrangthai(ByVal maphong As Integer) As Integer
        Return CInt(db.filltb("select trang_thai from phong where ma_phong = " & maphong).Rows(0).Item(0))
    End Function
    Public Shared Sub Update_minibar(ByVal maphong As Integer, ByVal makho As Integer)
        ' Sets the same makho column as Update_makho, with the same pending mark and upload.
        runquery("update phong set makho = " & makho & ", online = iif(online=0,0,1)  where  ma_phong = " & maphong)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Sub Insert()
        ' New rows start with online = 0 and an empty makhoa, so the next upload pass inserts them
        ' remotely instead of updating.
        runquery("Insert into phong ([Ma_Phong],[Ten_phong],[Ma_loai_phong],[Trang_thai],[cong],[bo_mach],[ma_hd],[makhuvuc],[makho],[online],[thoi_gian],[makhoa])" & _
                 " values ( " & maphong & ", @str1, " & maloaiphong & "," & trangthai & ",  " & cong & ",  " & _
                 bomach & ", @str2,  " & makhuvuc & ",  " & makho & ", 0,  @datetime1,'')", {tenphong, mathuephong}, {thoigian})
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Sub Update()
        ' Writes every field, including ghichu but not makhoa, and stamps thoi_gian with the
        ' object's own thoigian rather than the current time.
        runquery("update phong set ten_phong = @str1, ma_loai_phong = " & maloaiphong & ", trang_thai = " & trangthai & _
                 ", cong = " & cong & ", bo_mach = " & bomach & ", ma_hd = @str2, makhuvuc = " & makhuvuc & _
                 ", makho = " & makho & ", ghichu = @str3, thoi_gian = @datetime1, online = iif(online= 0,0,1)  where ma_phong = " & maphong, {tenphong, mathuephong, ghichu}, {thoigian})
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Shared Sub Update_makhoa(ByVal makhoamoi As String, ByVal makhoacu As String)
        ' Renames a key on all rooms holding it and marks them pending, but neither bumps
        ' runonline nor starts an upload; those rows go out when a later pass runs.
        runquery("update phong set makhoa = @str1, online = iif(online=0,0,1) where makhoa = @str2", {makhoamoi, makhoacu})
    End Sub
    Public Shared Sub Update(ByVal maphong As Integer, ByVal cong As Integer, ByVal bomach As Integer)
        runquery("update phong set cong = " & cong & ",bo_mach= " & bomach & ", online = iif(online=0,0,1) where ma_phong = " & maphong)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Shared Sub Update(ByVal maphong As Integer, ByVal cong As Integer, ByVal bomach As Integer, makhoa As String)
        ' makhoa goes in as a parameter, while the numeric values are written into the SQL text.
        runquery("update phong set cong = " & cong & ",bo_mach= " & bomach & ", makhoa = @str, online = iif(online=0,0,1) where ma_phong = " & maphong, makhoa)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Shared Sub Update_loaiphong(ByVal maphong As Integer, ByVal maloaiphong As Integer)
        runquery("update phong set ma_loai_phong = " & maloaiphong & ", online = iif(online=0,0,1) where ma_phong = " & maphong)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Shared Sub Update_khuvuc(ByVal maphong As Integer, ByVal makhuvuc As Integer)
        runquery("update phong set makhuvuc = " & makhuvuc & ", online = iif(online=0,0,1) where ma_phong = " & maphong)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Shared Sub Update_makho(ByVal maphong As Integer, ByVal makho As Integer)
        runquery("update phong set makho = " & makho & ", online = iif(online=0,0,1) where ma_phong = " & maphong)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Shared Sub Delete(ByVal maphong As Integer)
        ' No pending mark or upload here; the row and its where clause are handed to xoa.Insert
        ' instead.
        runquery("delete from phong where ma_phong =" & maphong)
        xoa.Insert(" phong ", " where ma_phong =" & maphong)
    End Sub
    Public Shared Function kiemtra(ByVal maphong As Integer) As Boolean
        ' True when filltb finds at least one row with this id.
        If filltb(" where ma_phong = " & maphong).Rows.Count > 0 Then Return True
        Return False
    End Function
    Public Sub getdatphong()
        Dim tb As DataTable
        Dim madatphong As String
        Dim nhanphong As DateTime
        Dim tendoan As String
        Dim nguoidatphong As String
        Dim duKienTra As DateTime
        Dim sdtnguoidatphong As String
        Dim ghichu As String
        If DBtype = 0 Then
            ' Selects this room's kq = 0 bookings whose check-in lies in the same hour window as
            ' filltendoan_dango_sapnhan, joined to their booking and, if present, the booker in
            ' khach, earliest check-in first.
            tb = db.filltb("select A.nhanphong, A.du_kien_tra, dat_phong.ma_dat_phong, khach.hoten, khach.dienthoai, tendoan, A.ma_phong, A.ghi_chu from ((((( (select nhan_phong as nhanphong, du_kien_tra, hd_thue, ma_phong, daily, ghi_chu, madatphong from thue_phong where kq = 0 " &
                         " and ma_phong = " & maphong & " and thue_phong.nhan_phong >= @datetime1 and thue_phong.nhan_phong <= @datetime2 ) as A ) inner join dat_phong on ( dat_phong.ma_dat_phong = A.madatphong )) " &
                         "left  join khach on khach.makhach = dat_phong.makh) )) order by A.nhanphong asc", frmMAIN.ngaygio - New TimeSpan(0, setting.datphongsom, 0, 0, 0), frmMAIN.ngaygio + New TimeSpan(0, setting.datphongmuon, 0, 0, 0))
        Else
            tb = db.filltb("select A.nhanphong, A.du_kien_tra, dat_phong.ma_dat_phong, khach.hoten, khach.dienthoai, tendoan, A.ma_phong, A.ghi_chu from (( (select nhan_phong as nhanphong, du_kien_tra, hd_thue, ma_phong, daily, ghi_chu, madatphong from thue_phong where kq = 0 " &
                   " and ma_phong = " & maphong & " and thue_phong.nhan_phong >= @datetime1 and thue_phong.nhan_phong <= @datetime2 ) as A ) inner join dat_phong on ( dat_phong.ma_dat_phong = A.madatphong )) " &
                   "left  join khach on khach.makhach = dat_phong.makh  order by A.nhanphong asc", frmMAIN.ngaygio - New TimeSpan(0, setting.datphongsom, 0, 0, 0), frmMAIN.ngaygio + New TimeSpan(0, setting.datphongmuon, 0, 0, 0))
        End If
        ' With no rows, datphong and thongtindatphong are left as they were.
        If tb.Rows.Count > 0 Then
            datphong = True
            For i = 0 To tb.Rows.Count - 1
                nhanphong = CDate(tb.Rows(i).Item(0))
                duKienTra = CDate(tb.Rows(i).Item(1))
                madatphong = tb.Rows(i).Item(2).ToString
                nguoidatphong = tb.Rows(i).Item(3).ToString
                sdtnguoidatphong = tb.Rows(i).Item(4).ToString
                tendoan = tb.Rows(i).Item(5).ToString
                ghichu = tb.Rows(i).Item(7).ToString()
                ' Bookings without a group name get the translated "Mã đặt phòng" label instead.
                If tendoan = "" Then tendoan = dich("Mã đặt phòng")
                thongtindatphong += "<h4>" & tendoan & " :" & madatphong & " </h4><h5>" & nguoidatphong
                ' The phone part is added only when the booker has one; a missing khach row gives
                ' empty name and phone.
                If sdtnguoidatphong <> "" Then thongtindatphong += "SĐT : " & sdtnguoidatphong
                thongtindatphong += "</h5>" & ghichu
                ' Times print as "HH:mm dd/MM", so a stay from 14:00 on 5 March to 12:00 on 7
                ' March shows "14:00 05/03 => 12:00 07/03".
                thongtindatphong += "<br/>" & nhanphong.ToString("HH:mm dd/MM") & " => " & duKienTra.ToString("HH:mm dd/MM") & " <br/>---------------------------------------------<br/>"
            Next
        End If

    End Sub
    Public Shared Sub Update_online()
        ' Declared outside Try so the log line can name the room being sent when the exception was
        ' thrown.
        Dim maphong = 0
        SyncLock khoaupload
        Try
            ' With nothing counted as pending the pass does no database work at all.
            If runonline > 0 Then
                ' Every row not marked 2 is pending, newest thoi_gian first.
                Dim _tb As DataTable = db.filltb("select * from phong where online <> 2 order by thoi_gian desc")
                SyncLock khoadem
                    ' The counter is reset to the real number of pending rows, then lowered once
                    ' per row sent, so after the pass it holds the rows still unsent plus any
                    ' writes made meanwhile.
                    runonline = _tb.Rows.Count
                End SyncLock
                If _tb.Rows.Count > 0 Then
                    For i = 0 To _tb.Rows.Count - 1
                        maphong = CInt(_tb.Rows(i).Item(0))
                        Dim tenphong = _tb.Rows(i).Item(1).ToString
                        Dim maloaiphong = _tb.Rows(i).Item(2)
                        Dim trangthai = _tb.Rows(i).Item(3)
                        Dim thoigian = _tb.Rows(i).Item(4)
                        Dim cong = _tb.Rows(i).Item(5)
                        Dim bomach = _tb.Rows(i).Item(6)
                        Dim mathuephong = _tb.Rows(i).Item(7).ToString
                        Dim makhuvuc = _tb.Rows(i).Item(8)
                        Dim makho = _tb.Rows(i).Item(9)
                        Dim makhoa = _tb.Rows(i)("makhoa").ToString
                        Dim ghichu = _tb.Rows(i)("ghichu").ToString
                        ' online = 1 means the row already exists remotely, so it is updated; the
                        ' remote match also requires online to equal idonline, the value the
                        ' insert branch stores there.
                        If _tb.Rows(i)("online") = 1 Then
                            If dbonline.runquery_online("update " & license.lic.idonline & "_phong set ten_phong = @str1, ma_loai_phong = " & maloaiphong & ", trang_thai = " & trangthai & _
                                                        ", cong = " & cong & ", bo_mach = " & bomach & ", ma_hd = @str2, makhuvuc = " & makhuvuc & _
                                                        ", makho = " & makho & ", makhoa = @str3, ghichu = @str4, thoi_gian = @datetime1 where ma_phong = " & maphong & _
                                                        " and online = " & license.lic.idonline, {tenphong, mathuephong, makhoa, ghichu}, {CDate(thoigian)}) Then
                                ' The row becomes 2 only if trang_thai still equals the value just
                                ' sent. If the status changed during the pass, for example from 1
                                ' to 3, it stays 1 and is sent again next pass.
                                runquery("update phong set online = iif( trang_thai = " & trangthai & ", 2 , 1 ) where ma_phong = " & maphong)
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        Else
                            ' Rows with online = 0 are inserted remotely, with idonline stored in
                            ' the remote online column.
                            If dbonline.runquery_online("Insert into " & license.lic.idonline & "_phong (`Ma_Phong`, `Ten_phong`, `Ma_loai_phong`, `Trang_thai`, `thoi_gian`, `Cong`, `Bo_mach`, `Ma_hd`, `makhuvuc`, `makho`, `online`, `makhoa`, `ghichu`)" & _
                                                        " values ( " & maphong & ", @str1, " & maloaiphong & "," & trangthai & ",  @datetime1,  " & cong & ",  " & _
                                                         bomach & ", @str2,  " & makhuvuc & ",  " & makho & ", " & license.lic.idonline & ", @str3, @str4)", {tenphong, mathuephong, makhoa, ghichu}, {CDate(thoigian)}) Then
                                ' Same rule as the update branch: the row is marked sent only when
                                ' trang_thai is unchanged.
                                runquery("update phong set online = iif( trang_thai = " & trangthai & ", 2 , 1 ) where ma_phong = " & maphong)
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        End If
                    Next
                End If
                _tb = Nothing
            End If
        Catch ex As Exception
            ' An exception ends the rest of the pass; the rows not yet marked 2 stay pending for a
            ' later pass.
            ghilog(" Lỗi upload phong maphong : " & maphong & ex.ToString)
        End Try
        End SyncLock

    End Sub
    ''' <summary>
    ''' Uploads only when setting.kiemtraupload is on. Each call starts a new thread; the passes
    ''' run one at a time (khoaupload).
    ''' </summary>
    Public Shared Sub Upload()
        ' When kiemtraupload is off, nothing is sent; pending rows and the counter wait for a
        ' later Upload.
        If setting.kiemtraupload Then
            ' The thread is a foreground thread by default, so a pass that is running keeps the
            ' process alive until it finishes.
            Dim th As New Thread(AddressOf Update_online)
            th.Start()
        End If
    End Sub
End Class
