Option Compare Text
Imports System.Data.SqlClient
Imports RaltaVik
Imports Raltavik.Class1
''' <summary>
''' Holds one row of the thue_phong table as public fields, plus shared helpers that read, write and
''' delete rows by hd_thue. Each write that sets the online column (to 0 or 1, never 2) marks the
''' row for Update_online, which copies it to the online table and then sets online back to 2.
''' </summary>
Public Class thuephong
    Public  mathuephong As String
    Public  taisan As String
    Public  ghichu As String
    Public  chuoigia As String
    Public mathuephong2 As String
    Public  magg As String
    Public nv As String
    Public  phuthu As Integer
    Public  giamtru As Integer
    Public  maphong As Integer
    Public  hinhthuc As Integer
    Public  congno As Integer
    Public  chuyenphong As Integer
    Public  hoahong As Integer
    Public  daily As Integer
    Public  connodaily As Integer
    Public  giatrihopdong As Integer
    Public  songuoi As Integer
    Public  tl As Integer
    Public  kq As Integer
    Public nguoilon As Integer
    Public treem As Integer
    Public ansang As Integer
    Public madatphong As Integer
    Public  nhanphong As DateTime
    Public  traphong As DateTime
    Public  timekiemtoan As DateTime
    Public  chotkiemtoan As Integer
    Public  makhach As Integer
    ''' <summary>
    ''' Counter that Update_online checks before scanning. It starts at 1 so the first sync run
    ''' always queries. Each local write that calls Upload adds one. Update_online then resets it to
    ''' the number of unsynced rows and subtracts one for each row it pushes successfully.
    ''' </summary>
    Public Shared runonline = 1
    ''' <summary>
    ''' Builds a record from values in memory, usually before Insert or Update. nv is not a
    ''' parameter: it always comes from asset.taikhoan.taikhoan, the account name at the time of
    ''' construction.
    ''' </summary>
    Public Sub New(ByVal mathuephong As String, ByVal taisan As String, ByVal ghichu As String, ByVal phuthu As Integer, ByVal giamtru As Integer, ByVal maphong As Integer, ByVal hinhthuc As Integer, ByVal congno As Integer, ByVal chuyenphong As Integer, ByVal hoahong As Integer, ByVal daily As Integer, ByVal connodaily As Integer, ByVal nhanphong As Date, ByVal traphong As Date, ByVal giatrihopdong As Integer, ByVal songuoi As Integer, ByVal chuoigia As String, ByVal tl As Integer, ByVal kq As Integer, ByVal mathuephong2 As String, ByVal nguoilon As Integer, ByVal treem As Integer, ByVal ansang As Integer, ByVal madatphong As Integer, ByVal timekiemtoan As DateTime, ByVal chotkiemtoan As Integer, ByVal makhach As Integer, ByVal magg As String)
        Me.mathuephong = mathuephong
        Me.taisan = taisan
        Me.ghichu = ghichu
        Me.phuthu = phuthu
        Me.giamtru = giamtru
        Me.maphong = maphong
        Me.hinhthuc = hinhthuc
        Me.congno = congno
        Me.chuyenphong = chuyenphong
        Me.hoahong = hoahong
        Me.daily = daily
        Me.connodaily = connodaily
        Me.nhanphong = nhanphong
        Me.traphong = traphong
        Me.giatrihopdong = giatrihopdong
        Me.songuoi = songuoi
        Me.chuoigia = chuoigia
        Me.tl = tl
        Me.kq = kq
        Me.mathuephong2 = mathuephong2
        Me.nguoilon = nguoilon
        Me.treem = treem
        Me.ansang = ansang
        Me.madatphong = madatphong
        Me.timekiemtoan = timekiemtoan
        Me.chotkiemtoan = chotkiemtoan
        Me.makhach = makhach
        Me.magg = magg
        Me.nv = asset.taikhoan.taikhoan
    End Sub
    ''' <summary>
    ''' Returns True when at least one thue_phong row has hd_thue equal to the given code. The code
    ''' is placed inside single quotes in the where clause.
    ''' </summary>
    Public Shared Function kiemtra(ByVal mathuephong As String) As Boolean
        If filltb(" where hd_thue = '" & mathuephong & "'").Rows.Count > 0 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Loads an existing record by column position, so the column order of thue_phong must match
    ''' these indexes. If no row matches, Rows(0) throws. Fields assigned directly rather than
    ''' through strtoint need the stored value to convert to the field type.
    ''' </summary>
    Public Sub New(ByVal mathuephong As String)
        Dim tb As DataTable = filltb(" where hd_thue = '" & mathuephong & "'")
        Me.mathuephong = mathuephong
        Me.taisan = tb.Rows(0)(1).ToString
        Me.phuthu = tb.Rows(0)(2)
        Me.giamtru = tb.Rows(0)(3)
        Me.ghichu = tb.Rows(0)(4).ToString
        Me.maphong = tb.Rows(0)(5)
        Me.nhanphong = tb.Rows(0)(6)
        ' du_kien_tra may be empty. If the conversion fails, the exception is swallowed and
        ' traphong keeps the default Date value.
        Try : Me.traphong = tb.Rows(0)(7) : Catch ex As Exception : End Try
        Me.hinhthuc = tb.Rows(0)(8)
        Me.congno = tb.Rows(0)(9)
        Me.chuyenphong = tb.Rows(0)(10)
        ' The columns from here on go through strtoint on their text instead of being cast
        ' directly.
        Me.hoahong = strtoint(tb.Rows(0)(11).ToString)
        Me.daily = strtoint(tb.Rows(0)(12).ToString)
        Me.connodaily = strtoint(tb.Rows(0)(13).ToString)
        Me.giatrihopdong = strtoint(tb.Rows(0)(14).ToString)
        Me.songuoi = strtoint(tb.Rows(0)(15).ToString)
        Me.chuoigia = tb.Rows(0)(17).ToString
        Me.tl = tb.Rows(0)(18)
        Me.kq = tb.Rows(0)(19)
        Me.mathuephong2 = tb.Rows(0)(20).ToString
        Me.nguoilon = strtoint(tb.Rows(0)(21).ToString)
        Me.treem = strtoint(tb.Rows(0)(22).ToString)
        Me.ansang = strtoint(tb.Rows(0)(23).ToString)
        Me.madatphong = strtoint(tb.Rows(0)(24).ToString)
        Me.timekiemtoan = tb.Rows(0)(25)
        Me.chotkiemtoan = tb.Rows(0)(26)
        Me.makhach = strtoint(tb.Rows(0)(27).ToString)
        Me.magg = tb.Rows(0)(28).ToString
        Me.nv = tb.Rows(0)(29).ToString
    End Sub
    Public Shared Function filltb() As DataTable
        Return db.filltb("select * from thue_phong")
    End Function

    ''' <summary>
    ''' wheresql is appended after "select * from thue_phong ", so it must be a full clause that
    ''' starts with its keyword, such as " where hd_thue = 'TP0000001'".
    ''' </summary>
    Public Shared Function filltb(ByVal wheresql As String) As DataTable
        Return db.filltb("select * from thue_phong " & wheresql)
    End Function
    ''' <summary>
    ''' Counts the rows whose daily column equals the given customer id.
    ''' </summary>
    Public Shared Function solangioithieukhach(ByVal makhach As Integer) As Integer
        Return db.filltb("select * from thue_phong where daily = " & makhach).Rows.Count
    End Function
    ''' <summary>
    ''' Returns up to 100 rows where kq = 2, with the latest du_kien_tra first. Each row has hd_thue
    ''' and a display text of room name, check-in and expected check-out. When DBtype is 0 it uses
    ''' Access-style syntax (TOP, &amp; concatenation); otherwise it uses CONCAT and LIMIT.
    ''' </summary>
    Public Shared Function fillcombobox_dodequen() As DataTable
        If db.DBtype = 0 Then Return db.filltb("select top 100 hd_thue, ten_phong & ' - ' & nhan_phong & ' => ' & du_kien_tra as [thongtinthue] from thue_phong inner join phong on thue_phong.ma_phong = phong.ma_phong where kq = 2 order by du_kien_tra desc")
        Return db.filltb("select hd_thue, concat(ten_phong,' - ', nhan_phong ,' => ', du_kien_tra ) as [thongtinthue] from thue_phong inner join phong on thue_phong.ma_phong = phong.ma_phong where kq = 2 order by du_kien_tra desc limit 100")
    End Function
    Public Sub Update()
        ' online = iif(online=0,0,1) keeps a row that has never been uploaded at 0, so the sync
        ' still inserts it. Any other row becomes 1, so the sync sends an update instead.
        db.runquery("update thue_phong set tai_san = @str1, phu_thu = " & phuthu & ", giam_tru = " & giamtru &
            ", ghi_chu = @str2, ma_phong = " & maphong & ", nguoilon = " & nguoilon & ", treem = " & treem & ", ansang = " & ansang & ", madatphong = " & madatphong & ", chuoigia = @str3, mathuephong2 = @str4, magg = @str5, nhan_phong = @datetime1, du_kien_tra = @datetime2" &
            ", hinh_thuc = " & hinhthuc & ", cong_no = " & congno & ", chuyen_phong = " & chuyenphong & ", hoahong = " & hoahong &
            ", daily = " & daily & ", connodaily = " & connodaily & ", giatrihopdong = " & giatrihopdong & ", songuoi = " & songuoi & ", online = iif(online=0,0,1), tl = " & tl & ", kq = " & kq & ", makhach = " & makhach & "  where hd_thue = '" & mathuephong & "'", {taisan, ghichu, chuoigia, mathuephong2, magg}, {nhanphong, traphong})
        ' The counter goes up before Upload so the background run does not skip the table.
        runonline +=1
        Upload()
    End Sub
    ''' <summary>
    ''' Like the next two helpers, this marks the row for sync but neither increments runonline nor
    ''' calls Upload. The change is pushed only when a later write triggers a sync run that finds
    ''' it.
    ''' </summary>
    Public Shared Sub Update_dukientra(ByVal mathuephong As String, ByVal dukientra As DateTime)
        db.runquery("update thue_phong set du_kien_tra = @datetime, online = iif(online=0,0,1) where hd_thue = '" & mathuephong & "'", dukientra)
    End Sub
    Public Shared Sub Update_madatphong(ByVal mathuephong As String, ByVal madatphong As Integer)
        db.runquery("update thue_phong set madatphong = " & madatphong & ", online = iif(online=0,0,1) where hd_thue = '" & mathuephong & "'")
    End Sub
    Public Shared Sub Update_huykiemtoan(ByVal mathuephong As String)
        db.runquery("update thue_phong set chotkiemtoan = 0, online = iif(online=0,0,1) where hd_thue = '" & mathuephong & "'")
    End Sub
    ''' <summary>
    ''' Sums cong_no over all rows whose mathuephong2 equals the given code, ignoring zero values.
    ''' The text of the single result cell goes through strtoint.
    ''' </summary>
    Public Shared Function Get_congno(ByVal mathuephong As String) As Integer
        Return strtoint(db.filltb("select sum(cong_no) from thue_phong where cong_no <> 0 and mathuephong2 = '" & mathuephong & "'").Rows(0)(0).ToString)
    End Function
    ''' <summary>
    ''' Instance form of the same sum. It uses this record's own mathuephong as the mathuephong2
    ''' key, so it totals the rows grouped under this record.
    ''' </summary>
    Public Function Get_congno() As Integer
        Return strtoint(db.filltb("select sum(cong_no) from thue_phong where cong_no <> 0 and mathuephong2 = '" & mathuephong & "'").Rows(0)(0).ToString)
    End Function
    ''' <summary>
    ''' Sets cong_no to 0 on every row in the mathuephong2 group that still has a nonzero value. The
    ''' group's total then becomes zero.
    ''' </summary>
    Public Shared Sub Update_congno(ByVal mathuephong2 As String)
        db.runquery("update thue_phong set cong_no = 0, online = iif(online=0,0,1) where mathuephong2 = '" & mathuephong2 & "' and cong_no <> 0")
        runonline +=1
        Upload()
    End Sub
    ''' <summary>
    ''' Saves only hinhthuc, chotkiemtoan and timekiemtoan for this record, keyed by hd_thue.
    ''' </summary>
    Public Sub Update_kiemtoan()
        db.runquery("update thue_phong set hinh_thuc = " & hinhthuc & ", chotkiemtoan = " & chotkiemtoan & ", timekiemtoan = @datetime, online = iif(online=0,0,1) where hd_thue = '" & mathuephong & "'", timekiemtoan)
        runonline +=1
        Upload()
    End Sub
    ''' <summary>
    ''' Moves only rows that still have nonzero cong_no from the old group code to the new one. Rows
    ''' already settled stay under the old code.
    ''' </summary>
    Public Shared Sub Update_mathuephong2(ByVal mathuephong2cu As String, ByVal mathuephong2moi As String)
        db.runquery("update thue_phong set mathuephong2 = '" & mathuephong2moi & "', online = iif(online=0,0,1) where mathuephong2 = '" & mathuephong2cu & "' and cong_no <> 0")
        runonline +=1
        Upload()
    End Sub
    ''' <summary>
    ''' Sets the group code of a single row, chosen by hd_thue.
    ''' </summary>
    Public Shared Sub Update_posphong(ByVal mathuephong As String, ByVal mathuephong2 As String)
        db.runquery("update thue_phong set mathuephong2 = '" & mathuephong2 & "', online = iif(online=0,0,1) where hd_thue = '" & mathuephong & "'")
        runonline +=1
        Upload()
    End Sub
    Public Function Insert() As Boolean
        Dim ketqua As Boolean = db.runquery("insert into thue_phong ([HD_thue], [Tai_san], [phu_thu], [giam_tru], [ghi_chu], [ma_phong], [Hinh_thuc], [cong_no], [chuyen_phong], [hoahong], [daily], [connodaily], [giatrihopdong], [songuoi], [online], [chuoigia], [tl] , [kq] , [mathuephong2], nguoilon, treem, ansang, madatphong, chotkiemtoan, makhach , [magg], [nv] , [nhan_phong], [du_kien_tra], [timekiemtoan]) values ( @str1,  @str2,  " & phuthu & ",  " & giamtru & ",  @str3, " & maphong & ", " & hinhthuc & ",  " & congno & ",  " & chuyenphong & ",  " & hoahong & ",  " & daily & ",  " & connodaily & ",  " & giatrihopdong & ",  " & songuoi & ", 0 , @str4, " & tl & ", " & kq & ", @str5 , " & nguoilon & ", " & treem & ", " & ansang & ", " & madatphong & ", " & chotkiemtoan & " , " & makhach & ", @str6 , @str7 ,  @datetime1, @datetime2, @datetime3 )",
                               {mathuephong, taisan, ghichu, chuoigia, mathuephong2, magg, nv}, {nhanphong, traphong, timekiemtoan})
        runonline +=1
        Upload()
        Return ketqua
    End Function
    ''' <summary>
    ''' madatphong is joined into the SQL without quotes, so it must be numeric text. Returns True
    ''' if any row with that code has kq &gt; 0.
    ''' </summary>
    Public Shared Function kiemtra_madatphong(ByVal madatphong As String) As Boolean
        If db.filltb("select hd_thue from thue_phong where madatphong = " & madatphong & " and kq > 0").Rows.Count > 0 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' After the delete, the table name and the same where clause are passed to xoa.Insert.
    ''' </summary>
    Public Shared Sub Delete(ByVal mathuephong As String)
        db.runquery("delete from thue_phong where hd_thue = '" & mathuephong & "'")
        xoa.Insert(" thue_phong ", " where hd_thue = '" & mathuephong & "'")
    End Sub
    ''' <summary>
    ''' Deletes every row with the given madatphong, then passes the same table and where clause to
    ''' xoa.Insert.
    ''' </summary>
    Public Shared Sub Delete_madatphong(ByVal madatphong As Integer)
        db.runquery("delete from thue_phong where madatphong = " & madatphong)
        xoa.Insert(" thue_phong ", " where madatphong = " & madatphong)
    End Sub
    ''' <summary>
    ''' Builds the next hd_thue code. mid(hd_thue,3) drops the two-character prefix, and the highest
    ''' remaining text is taken. For example, "0000123" becomes 124 and is padded to "0000124". The
    ''' prefix is "TP" unless license.lic.mamay is exactly two characters and DBtype is not 0, in
    ''' which case that value is the prefix.
    ''' </summary>
    Public Shared Function taoma() As String
        Dim ketqua As Boolean
        Dim tb As DataTable = db.filltb("select max(mid(hd_thue,3)) from thue_phong", ketqua)
        ' Retries the query once a second, logging each failure, with no limit on attempts. The
        ' method does not return until the query succeeds.
        While ketqua = False
            Threading.Thread.Sleep(1000)
            ghilog("Lỗi tạo mã thuê phòng")
            tb = db.filltb("select max(mid(hd_thue,3)) from thue_phong", ketqua)
        End While
        Dim s As String = ""
        If tb.Rows.Count > 0 Then
            Dim so As Integer
            so = strtoint(tb.Rows(0)(0).ToString)
            so += 1
            s = so.ToString
        End If
        ' Padding to seven digits keeps every suffix the same width. Because of that, the text max
        ' in the query matches numeric order up to 9999999.
        While Len(s) < 7
            s = "0" & s
        End While
        If license.lic.mamay.Length <> 2 Or db.DBtype = 0 Then
            Return "TP" & s
        Else
            Return license.lic.mamay & s
        End If

    End Function
    ''' <summary>
    ''' Background sync, started by Upload on its own thread. It selects every local row whose
    ''' online is not 2, newest check-in first. A row with online = 1 is sent as an update, and any
    ''' other value as an insert, into the table named idonline + "_thue_phong".
    ''' </summary>
    Public Shared Sub Update_online()
        ' Declared outside the Try so the Catch can log the code of the row that was being
        ' processed.
        Dim mathuephong As String = ""
        Try
            ' When the counter is 0 the method returns without querying.
            If runonline > 0 Then
                Dim tb As DataTable = db.filltb("select * from thue_phong where online <> 2 order by nhan_phong desc")
                ' The counter is reset to the real number of pending rows, then lowered as each
                ' push succeeds. Rows that fail keep it above 0, so the next run scans again.
                runonline = tb.Rows.Count
                If tb.Rows.Count > 0 Then
                    For i As Integer = 0 To tb.Rows.Count - 1
                        mathuephong = tb.Rows(i)(0).ToString
                        Dim taisan As String = tb.Rows(i)(1).ToString
                        Dim phuthu As Integer = strtoint(tb.Rows(i)(2).ToString)
                        Dim giamtru As Integer = strtoint(tb.Rows(i)(3).ToString)
                        Dim ghichu As String = tb.Rows(i)(4).ToString
                        Dim maphong As Integer = strtoint(tb.Rows(i)(5).ToString)
                        ' nhanphong, tl, kq, timekiemtoan and chotkiemtoan are kept as Object.
                        ' They are concatenated into the SQL or converted with CDate only where
                        ' they are used.
                        Dim nhanphong As Object = tb.Rows(i)(6)
                        Dim traphong As Date = DateTime.MinValue
                        ' If du_kien_tra is empty, the conversion fails and traphong is sent as
                        ' DateTime.MinValue.
                        Try : traphong = tb.Rows(i)(7) : Catch ex As Exception : End Try
                        Dim hinhthuc As Integer = strtoint(tb.Rows(i)(8).ToString)
                        Dim congno As Integer = strtoint(tb.Rows(i)(9).ToString)
                        Dim chuyenphong As Integer = strtoint(tb.Rows(i)(10).ToString)
                        Dim hoahong As Integer = strtoint(tb.Rows(i)(11).ToString)
                        Dim daily As Integer = strtoint(tb.Rows(i)(12).ToString)
                        Dim connodaily As Integer = strtoint(tb.Rows(i)(13).ToString)
                        Dim giatrihopdong As Integer = strtoint(tb.Rows(i)(14).ToString)
                        Dim songuoi As Integer = strtoint(tb.Rows(i)(15).ToString)
                        Dim chuoigia As String = tb.Rows(i)(17).ToString
                        Dim tl As Object = tb.Rows(i)(18)
                        Dim kq As Object = tb.Rows(i)(19)
                        Dim mathuephong2 As String = tb.Rows(i)(20).ToString
                        Dim nguoilon As Integer = strtoint(tb.Rows(i)(21).ToString)
                        Dim treem As Integer = strtoint(tb.Rows(i)(22).ToString)
                        Dim ansang As Integer = strtoint(tb.Rows(i)(23).ToString)
                        Dim madatphong As Integer = strtoint(tb.Rows(i)(24).ToString)
                        Dim timekiemtoan As Object = tb.Rows(i)(25)
                        Dim chotkiemtoan As Object = tb.Rows(i)(26)
                        Dim makhach As Integer = strtoint(tb.Rows(i)(27).ToString)
                        Dim magg As Integer = strtoint(tb.Rows(i)(28).ToString)
                        Dim nv As String = tb.Rows(i)(29).ToString
                        If tb.Rows(i).Item("online") = 1 Then
                            ' The remote update matches on hd_thue and on online = idonline. That
                            ' value is what the insert path below writes into the remote online
                            ' column.
                            If dbonline.runquery_online("update " & license.lic.idonline & "_thue_phong set tai_san = @str1, phu_thu = " & phuthu & ", giam_tru = " & giamtru &
                                ", ghi_chu = @str2, ma_phong = " & maphong & ", nguoilon = " & nguoilon & ", treem = " & treem & ", ansang = " & ansang & ", madatphong = " & madatphong & ", chuoigia = @str3, mathuephong2 = @str4, nhan_phong = @datetime1, du_kien_tra = @datetime2" &
            ", timekiemtoan = @datetime3, hinh_thuc = " & hinhthuc & ", cong_no = " & congno & ", chuyen_phong = " & chuyenphong & ", hoahong = " & hoahong &
            ", daily = " & daily & ", connodaily = " & connodaily & ", giatrihopdong = " & giatrihopdong & ", songuoi = " & songuoi & ", tl = " & tl & ", kq = " & kq & ", chotkiemtoan = " & chotkiemtoan & ", makhach = " & makhach & "  where hd_thue = '" & mathuephong & "' and online = " & license.lic.idonline, {taisan, ghichu, chuoigia, mathuephong2}, {CDate(nhanphong), traphong, CDate(timekiemtoan)}) = True Then
                                ' The local row is set to 2 only after the remote call reports
                                ' success. A failed row keeps its online value and is retried on
                                ' the next run.
                                db.runquery("update thue_phong set online = 2 where hd_thue = '" & mathuephong & "'")
                                runonline -=1
                            End If
                        Else
                            ' The insert path writes idonline into the remote online column.
                            ' @str1..@str6 follow mathuephong, taisan, ghichu, chuoigia,
                            ' mathuephong2, nv.
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_thue_phong (`HD_thue`, `Tai_san`, `phu_thu`, `giam_tru`, `ghi_chu`, `ma_phong`, `Hinh_thuc`, `cong_no`, `chuyen_phong`, `hoahong`, `daily`, `connodaily`, `giatrihopdong`, `songuoi`, `online`, `chuoigia`, `tl` , `kq` , `mathuephong2`, nguoilon, treem, ansang, madatphong, chotkiemtoan, makhach, nv,  `nhan_phong`, `du_kien_tra`, `timekiemtoan` ) values ( @str1,  @str2,  " & phuthu & ",  " & giamtru & ",  @str3, " & maphong & ", " & hinhthuc & ",  " & congno & ",  " & chuyenphong & ",  " & hoahong & ",  " & daily & ",  " & connodaily & ",  " & giatrihopdong & ",  " & songuoi & ", " & license.lic.idonline & " , @str4, " & tl & ", " & kq & ", @str5 , " & nguoilon & ", " & treem & ", " & ansang & ", " & madatphong & ", " & chotkiemtoan & ", " & makhach & " , @str6 ,  @datetime1, @datetime2, @datetime3 )",
                               {mathuephong, taisan, ghichu, chuoigia, mathuephong2, nv}, {CDate(nhanphong), traphong, CDate(timekiemtoan)}) = True Then
                                db.runquery("update thue_phong set online = 2 where hd_thue = '" & mathuephong & "'")
                                runonline -=1
                            End If
                        End If
                    Next
                End If
                tb = Nothing
            End If
        Catch ex As Exception
            ' Any exception ends the whole run, including for the rows not yet reached. Those rows
            ' keep their online value and are picked up by a later run.
            ghilog(" Lỗi upload thuephong mathuephong : " & mathuephong)
        End Try
    End Sub
    ''' <summary>
    ''' Starts a new sync thread on each call, only when setting.kiemtraupload is True. Otherwise
    ''' the marked rows wait for a later call.
    ''' </summary>
    Public Shared Sub Upload()
        If setting.kiemtraupload = True Then
            Dim luong As New Threading.Thread(AddressOf Update_online)
            luong.Start()
        End If
    End Sub
End Class
