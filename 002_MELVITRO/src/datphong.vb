' Keeps hotel bookings (dat_phong) and their per-room-type lines (datloaiphong) in the local
' database and copies changed rows to an online database on a background thread. Each row's online
' column drives the sync: 0 marks a row never sent, 1 a sent row changed since, and 2 a row in
' step with the remote copy. Every write path sets that flag, bumps the shared runonline counter
' and calls Upload, which starts Update_online. Update_online then sends each row whose flag is
' not 2 and sets it to 2 on success. Each class has its own counter and lock, so the two tables
' sync independently.
Option Compare Text
''' <summary>
''' One room-type line of a booking, identified by the pair madatphong and maloaiphong; both key
''' every update, delete and remote statement.
''' </summary>
Public Class datloaiphong
    ''' <summary>
    ''' Count of pending changes; untyped, so it holds an Object. Starting at 1 makes the first
    ''' Update_online scan the table even if nothing changed in this run.
    ''' </summary>
    Public Shared runonline = 1
    ''' <summary>
    ''' Serialises Update_online, so two upload threads never send the same pending rows at once.
    ''' </summary>
    Private Shared ReadOnly khoaupload As New Object
    Public madatphong As Integer
    Public maloaiphong As Integer
    Public soluong As Integer
    Public hinhthuc As Integer
    Public giatrihd As Integer
    Public hoahong As Integer
    Public nguoilon As Integer
    Public treem As Integer
    Public batdau As Date
    Public ketthuc As Date
    Public chuoigia As String
    ''' <summary>
    ''' Adult and child counts are set to zero in this shorter form; the second constructor takes
    ''' them explicitly.
    ''' </summary>
    Public Sub New(ByVal madatphong As Integer, ByVal maloaiphong As Integer, ByVal soluong As Integer, ByVal hinhthuc As Integer, ByVal giatrihd As Integer, ByVal batdau As Date, ByVal ketthuc As Date, ByVal chuoigia As String, ByVal hoahong As Integer)
        Me.madatphong = madatphong
        Me.maloaiphong = maloaiphong
        Me.soluong = soluong
        Me.hinhthuc = hinhthuc
        Me.giatrihd = giatrihd
        Me.batdau = batdau
        Me.ketthuc = ketthuc
        Me.chuoigia = chuoigia
        Me.hoahong = hoahong
        Me.nguoilon = 0
        Me.treem = 0
    End Sub
    Public Sub New(ByVal madatphong As Integer, ByVal maloaiphong As Integer, ByVal soluong As Integer, ByVal hinhthuc As Integer, ByVal giatrihd As Integer, ByVal batdau As Date, ByVal ketthuc As Date, ByVal chuoigia As String, ByVal hoahong As Integer, ByVal nguoilon As Integer, ByVal treem As Integer)
        Me.madatphong = madatphong
        Me.maloaiphong = maloaiphong
        Me.soluong = soluong
        Me.hinhthuc = hinhthuc
        Me.giatrihd = giatrihd
        Me.batdau = batdau
        Me.ketthuc = ketthuc
        Me.chuoigia = chuoigia
        Me.hoahong = hoahong
        Me.nguoilon = nguoilon
        Me.treem = treem
    End Sub
    Public Sub Insert()
        ' The row starts with online = 0 so the next upload inserts it remotely. The string and
        ' date arrays fill @str1, @datetime1 and @datetime2 by position, so their order must match
        ' the SQL.
        db.runquery("insert into datloaiphong (madatphong, maloaiphong, soluong,hinhthuc, giatrihd, hoahong, chuoigia, batdau, ketthuc , online, nguoilon, treem ) values (" & madatphong & "," & maloaiphong & "," & soluong & "," & hinhthuc & "," & giatrihd & "," & hoahong & ",@str1,@datetime1, @datetime2 , 0," & nguoilon & "," & treem & " )", New String() {chuoigia}, New Date() {batdau, ketthuc})
        runonline += 1
        Upload()
    End Sub
    Public Sub Update()
        ' iif keeps 0 for a row not yet inserted online, because it still needs an insert, and
        ' turns 2 into 1 so a synced row is re-sent as an update.
        db.runquery("update datloaiphong set soluong = " & soluong & ",hinhthuc = " & hinhthuc & ", giatrihd = " & giatrihd & ", nguoilon = " & nguoilon & ", treem = " & treem & ", chuoigia = @str1, batdau = @datetime1, ketthuc = @datetime2 , online = iif(online=0,0,1) where madatphong = " & madatphong & " and maloaiphong = " & maloaiphong, New String() {chuoigia}, New Date() {batdau, ketthuc})
        runonline += 1
        Upload()
    End Sub
    Public Sub Update_soluong(ByVal madatphong As Integer, ByVal maloaiphong As Integer, ByVal soluong As Integer)
        ' Adds the argument to the stored count rather than replacing it: stored 2 with argument 3
        ' gives 5, and -1 would give 1. It uses the arguments, not the instance fields.
        db.runquery("update datloaiphong set soluong = soluong + " & soluong & ", online = iif(online=0,0,1) where madatphong = " & madatphong & " and maloaiphong = " & maloaiphong)
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Delete(ByVal madatphong As Integer, ByVal maloaiphong As Integer)
        ' Delete leaves runonline alone and starts no upload; the removal is handed to xoa.Insert
        ' instead.
        db.runquery("delete from datloaiphong where madatphong = " & madatphong & " and maloaiphong = " & maloaiphong)
        ' xoa.Insert receives the table name and the same where clause, so both describe exactly
        ' the rows removed here.
        xoa.Insert(" datloaiphong ", " where madatphong = " & madatphong & " and maloaiphong = " & maloaiphong)
    End Sub
    Public Shared Sub Delete(ByVal madatphong As Integer)
        ' Removes every room-type line of the booking at once.
        db.runquery("delete from datloaiphong where madatphong = " & madatphong)
        xoa.Insert(" datloaiphong ", " where madatphong = " & madatphong)
    End Sub
    Public Shared Function kiemtra(ByVal madatphong As Integer, ByVal maloaiphong As Integer) As Boolean
        ' True when at least one line exists for the pair; only the row count is used.
        If db.filltb("select madatphong from datloaiphong where madatphong = " & madatphong & " and maloaiphong = " & maloaiphong).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Sub Update_online()
        Dim madatphong As Integer = 0, maloaiphong As Integer = 0
        Try
            SyncLock khoaupload
            ' A zero counter means nothing is pending, so the thread exits without querying.
            If runonline > 0 Then
                runonline = 0
                ' Newest bookings are sent first; any row not at 2, new or changed, is picked up.
                Dim table As DataTable = db.filltb("select * from datloaiphong where online <> 2 order by madatphong desc")
                ' Reset, then the pending count added to what the callers added since, and lowered
                ' once per row sent. Anything left over makes the next call scan again.
                runonline += table.Rows.Count
                If table.Rows.Count > 0 Then

                    Dim hinhthuc, soluong, giatrihd, hoahong, nguoilon, treem As Integer
                    Dim batdau As Date
                    Dim ketthuc As Date
                    Dim chuoigia As String
                    For i = 0 To table.Rows.Count - 1
                        madatphong = table.Rows(i)("madatphong")
                        maloaiphong = table.Rows(i)("maloaiphong")
                        soluong = table.Rows(i)("soluong")
                        hinhthuc = table.Rows(i)("hinhthuc")
                        giatrihd = table.Rows(i)("giatrihd")
                        batdau = table.Rows(i)("batdau")
                        ketthuc = table.Rows(i)("ketthuc")
                        chuoigia = table.Rows(i)("chuoigia")
                        hoahong = table.Rows(i)("hoahong")
                        nguoilon = table.Rows(i)("nguoilon")
                        treem = table.Rows(i)("treem")
                        ' Flag 1 means the row already exists remotely. The remote table name
                        ' carries the license's idonline prefix, and the match on online =
                        ' idonline limits the update to this installation's rows.
                        If table.Rows(i)("online") = 1 Then
                            If dbonline.runquery_online("update " & license.lic.idonline & "_datloaiphong set soluong = " & soluong & ",hinhthuc = " & hinhthuc & ", giatrihd = " & giatrihd & ", nguoilon = " & nguoilon & ", treem = " & treem & ", chuoigia = @str1, batdau = @datetime1, ketthuc = @datetime2 where madatphong = " & madatphong & " and maloaiphong = " & maloaiphong & " and online = " & license.lic.idonline, {chuoigia}, {batdau, ketthuc}) Then
                                ' The row is marked synced only after the remote call reports
                                ' success; a False result leaves it at 0 or 1 and keeps the
                                ' counter raised, so the next call retries it.
                                db.runquery("update datloaiphong set online = 2  where madatphong = " & madatphong & " and maloaiphong = " & maloaiphong)
                                runonline -= 1
                            End If

                        Else
                            ' Flag 0 sends an insert. The remote online column is filled with
                            ' idonline, which later remote updates match on.
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_datloaiphong (madatphong, maloaiphong, soluong,hinhthuc, giatrihd, hoahong, nguoilon, treem, chuoigia, batdau, ketthuc , online ) values (" & madatphong & "," & maloaiphong & "," & soluong & "," & hinhthuc & "," & giatrihd & "," & hoahong & ", " & nguoilon & " , " & treem & " ,@str1,@datetime1, @datetime2 , " & license.lic.idonline & " )", {chuoigia}, {batdau, ketthuc}) Then
                                db.runquery("update datloaiphong set online = 2  where madatphong = " & madatphong & " and maloaiphong = " & maloaiphong)
                                runonline -= 1
                            End If
                        End If
                    Next
                End If
            End If
            End SyncLock
        Catch ex As Exception
            ' An exception ends the loop, so later rows wait for the next scan. The log names the
            ' last key read. SyncLock releases the lock as the exception leaves it.
            ghilog(" Lỗi upload datloaiphong madatphong : " & madatphong & " , maloaiphong : " & maloaiphong)
        End Try
    End Sub
    Public Shared Sub Upload()
        ' Each call starts a new thread. When kiemtraupload is false no thread starts, but the
        ' counter stays raised, so a later Upload still finds the pending rows.
        If kiemtraupload = True Then
            Dim tuadongbo As New Threading.Thread(AddressOf Update_online)
            tuadongbo.Start()
        End If
    End Sub
End Class
''' <summary>
''' The booking header, keyed by ma_dat_phong, with customer, group, source and guest counts. It
''' follows the same sync cycle as datloaiphong.
''' </summary>
Public Class datphong
    ''' <summary>
    ''' Separate pending counter for dat_phong, also starting at 1 so the first scan always runs.
    ''' </summary>
    Public Shared runonline = 1
    Private Shared ReadOnly khoaupload As New Object
    Public madatphong, makh, nguoilon, treem, noibo, extra As Integer
    Public thoigian, batdau, ketthuc As Date
    Public ghichu, tendoan, nguon, mabooking, mausac, tencty, ttkhach As String
    Public Sub New(ByVal madatphong As Integer, ByVal makh As Integer, ByVal thoigian As Date, ByVal ghichu As String, ByVal tendoan As String, ByVal batdau As Date, ByVal ketthuc As Date, ByVal nguon As String, ByVal mabooking As String, ByVal mausac As String, ByVal tencty As String, ByVal ttkhach As String, nguoilon As Integer, treem As Integer, noibo As Integer, extra As Integer)
        Me.madatphong = madatphong
        Me.makh = makh
        Me.thoigian = thoigian
        Me.ghichu = ghichu
        Me.batdau = batdau
        Me.ketthuc = ketthuc
        Me.tendoan = tendoan
        Me.nguon = nguon
        Me.mabooking = mabooking
        Me.mausac = mausac
        Me.tencty = tencty
        Me.ttkhach = ttkhach
        Me.nguoilon = nguoilon
        Me.treem = treem
        Me.noibo = noibo
        Me.extra = extra
    End Sub
    ''' <summary>
    ''' Loads a booking from the database; Rows(0) throws if no booking has that number.
    ''' </summary>
    Public Sub New(ByVal madatphong As Integer)
        Dim table As DataTable
        table = db.filltb("select * from dat_phong where ma_dat_phong = " & madatphong)
        Me.madatphong = madatphong
        makh = table.Rows(0)("makh")
        thoigian = table.Rows(0)("time")
        ghichu = table.Rows(0)("ghi_chu").ToString

        ' If the start or end date cannot be read into a Date, the booking time is used instead.
        Try
            batdau = table.Rows(0)("batdau")
        Catch ex As Exception
            batdau = thoigian
        End Try
        Try
            ketthuc = table.Rows(0)("ketthuc")
        Catch ex As Exception
            ketthuc = thoigian
        End Try

        tendoan = table.Rows(0)("tendoan").ToString
        nguon = table.Rows(0)("nguon").ToString
        mabooking = table.Rows(0)("mabooking").ToString
        mausac = table.Rows(0)("mausac").ToString
        tencty = table.Rows(0)("tencty").ToString
        ttkhach = table.Rows(0)("ttkhach").ToString
        ' Numeric columns go through strtoint from their text form rather than being cast
        ' directly.
        nguoilon = strtoint(table.Rows(0)("nguoilon").ToString)
        treem = strtoint(table.Rows(0)("treem").ToString)
        noibo = strtoint(table.Rows(0)("noibo").ToString)
        extra = strtoint(table.Rows(0)("extra").ToString)
    End Sub
    Public Shared Function taoma() As Integer 'Tạo mã tự động
        Dim ma As Integer = 1, table As DataTable
        ' Next booking number is the highest existing one plus 1, or 1 on an empty table: with 41
        ' as the highest it returns 42.
        table = db.filltb("select ma_dat_phong from dat_phong order by ma_dat_phong DESC")
        If table.Rows.Count > 0 Then
            ma = table.Rows(0).Item(0).ToString + 1
        End If
        Return ma
    End Function
    Public Shared Function fillcbtendoan() As DataTable 'trả về datatable tên đoàn
        ' group by yields one row per distinct value.
        Return db.filltb("select tendoan from dat_phong group by tendoan")
    End Function
    Public Shared Function fillcbnguon() As DataTable
        Return db.filltb("select nguon from dat_phong group by nguon")
    End Function
    Public Sub Insert() 'Thêm mới đặt phòng
        ' Seven strings fill @str1 to @str7 and three dates fill @datetime1 to @datetime3, all by
        ' position. The row starts at online = 0.
        db.runquery("insert into dat_phong ([ma_dat_phong],[ghi_chu],[makh],[tendoan],[nguon],[mabooking],[mausac], tencty, ttkhach, nguoilon, treem, noibo, extra ,[time],[batdau],[ketthuc], online) values (" & madatphong & " , @str1 , " & makh & ", @str2, @str3, @str4, @str5, @str6, @str7, " & nguoilon & ", " & treem & ", " & noibo & ", " & extra & ", @datetime1, @datetime2, @datetime3, 0)", {ghichu, tendoan, nguon, mabooking, mausac, tencty, ttkhach}, {thoigian, batdau, ketthuc})

        runonline += 1
        Upload()
    End Sub
    Public Sub Update() 'Sủa đặt phòng
        ' The booking time is not rewritten here, only the start and end dates; the online flag
        ' follows the same 0-stays-0, otherwise-1 rule.
        db.runquery("update dat_phong set makh = " & makh & ", ghi_chu = @str1, tendoan = @str2, nguon = @str3, mabooking = @str4 , mausac = @str5, tencty = @str6, ttkhach = @str7 , nguoilon = " & nguoilon & ", treem = " & treem & ", noibo = " & noibo & ", extra = " & extra & ", batdau = @datetime1, ketthuc = @datetime2, online = iif(online=0,0,1) where ma_dat_phong = " & madatphong, {ghichu, tendoan, nguon, mabooking, mausac, tencty, ttkhach}, {batdau, ketthuc})

        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Update_gopkhach(ByVal makhcu As Integer, ByVal makhmoi As Integer)
        ' Moves every booking of the old customer number to the new one, flagging already-sent
        ' rows for a remote update.
        db.runquery("update dat_phong set makh = " & makhmoi & ", online = iif(online=0,0,1) where makh = " & makhcu)
        runonline += 1
        Upload()
    End Sub
    Public Shared Function kiemtra(ByVal madatphong As Integer) As Boolean 'Kiểm tra mã đặt phòng đã tồn tại chưa
        ' Any row with that number counts as existing.
        If db.filltb("select * from dat_phong where ma_dat_phong = " & madatphong).Rows.Count = 0 Then
            Return False
        Else : Return True
        End If
    End Function
    Public Shared Function kiemtra_mabooking(mabooking As String) As Integer
        Dim Id As Integer = 0
        ' Returns the first matching booking number, or 0 when none matches. Single quotes are
        ' doubled so the code stays inside the string literal.
        Dim table As DataTable = db.filltb("select ma_dat_phong from dat_phong where mabooking = '" & Replace(mabooking, "'", "''") & "'")
        If table.Rows.Count > 0 Then
            Id = table.Rows(0).Item(0)
        End If
        Return Id
    End Function
    Public Shared Sub Update_ghichu(ByVal madatphong As Integer, ByVal ghichu As String)
        ' Only ghi_chu changes; a booking already sent is marked for an online update.
        db.runquery("update dat_phong set ghi_chu = @str1, online = iif(online=0,0,1) where ma_dat_phong = " & madatphong, New String() {ghichu}, New Date() {})
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Update_online()
        Dim madatphong As Integer = 0
        Try
            SyncLock khoaupload
            If runonline > 0 Then
                runonline = 0
                ' Same scan as for room-type lines: the counter is reset, then raised by the
                ' number of rows not yet at 2.
                Dim table As DataTable = db.filltb("select * from dat_phong where online <> 2 order by ma_dat_phong desc")
                runonline += table.Rows.Count
                If table.Rows.Count > 0 Then
                    Dim makh, nguoilon, treem, noibo, extra As Integer

                    Dim thoigian As Date
                    Dim batdau As Date
                    Dim ketthuc As Date
                    Dim ghichu, tendoan, nguon, mabooking, mausac, tencty, ttkhach As String
                    For i = 0 To table.Rows.Count - 1
                        madatphong = strtoint(table.Rows(i)("ma_dat_phong").ToString)
                        makh = strtoint(table.Rows(i)("makh").ToString)
                        thoigian = table.Rows(i)("time")
                        ghichu = table.Rows(i)("ghi_chu").ToString
                        ' Both dates default to the booking time; the empty catches below keep
                        ' that default when the column cannot be read into a Date.
                        batdau = thoigian
                        ketthuc = thoigian
                        Try
                            batdau = table.Rows(i)("batdau")
                        Catch ex As Exception

                        End Try
                        Try
                            ketthuc = table.Rows(i)("ketthuc")
                        Catch ex As Exception

                        End Try

                        tendoan = table.Rows(i)("tendoan").ToString
                        nguon = table.Rows(i)("nguon").ToString
                        mabooking = table.Rows(i)("mabooking").ToString
                        mausac = table.Rows(i)("mausac").ToString
                        tencty = table.Rows(i)("tencty").ToString
                        ttkhach = table.Rows(i)("ttkhach").ToString
                        nguoilon = strtoint(table.Rows(i)("nguoilon").ToString)
                        treem = strtoint(table.Rows(i)("treem").ToString)
                        noibo = strtoint(table.Rows(i)("noibo").ToString)
                        extra = strtoint(table.Rows(i)("extra").ToString)

                        ' Already-sent bookings are updated remotely, limited to rows whose online
                        ' column holds this installation's idonline.
                        If table.Rows(i)("online") = 1 Then
                            If dbonline.runquery_online("update " & license.lic.idonline & "_dat_phong set makh = " & makh & ", ghi_chu = @str1, tendoan = @str2, nguon = @str3, mabooking = @str4 , mausac = @str5, tencty = @str6, ttkhach = @str7 , nguoilon = " & nguoilon & ", treem = " & treem & ", noibo = " & noibo & ", extra = " & extra & ", batdau = @datetime1, ketthuc = @datetime2 where ma_dat_phong = " & madatphong & " and online = " & license.lic.idonline, {ghichu, tendoan, nguon, mabooking, mausac, tencty, ttkhach}, {batdau, ketthuc}) Then
                                db.runquery("update dat_phong set online = 2 where ma_dat_phong = " & madatphong)
                                runonline -= 1
                            End If


                        Else
                            ' A first send inserts the full row, including the booking time that
                            ' the update branch leaves out, with idonline in the online column.
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_dat_phong (`ma_dat_phong`,`ghi_chu`,`makh`,`tendoan`,`nguon`,`mabooking`,`mausac`, tencty, ttkhach, nguoilon, treem, noibo, extra ,`time`,`batdau`,`ketthuc`, online) values (" & madatphong & " , @str1 , " & makh & ", @str2, @str3, @str4, @str5, @str6, @str7, " & nguoilon & ", " & treem & ", " & noibo & ", " & extra & ", @datetime1, @datetime2, @datetime3, " & license.lic.idonline & ")", {ghichu, tendoan, nguon, mabooking, mausac, tencty, ttkhach}, {thoigian, batdau, ketthuc}) Then
                                db.runquery("update dat_phong set online = 2 where ma_dat_phong = " & madatphong)
                                runonline -= 1
                            End If

                        End If
                    Next
                End If
            End If
            End SyncLock
        Catch ex As Exception
            ' The first exception ends the loop; the log names the last booking number read.
            ghilog(" Lỗi upload datphong madatphong : " & madatphong)
        End Try
    End Sub
    Public Shared Sub Upload()
        If kiemtraupload = True Then
            ' Same thread-per-call start as for room-type lines; pending rows stay flagged until a
            ' run succeeds.
            Dim tuadongbo As New Threading.Thread(AddressOf Update_online)
            tuadongbo.Start()
        End If
    End Sub
End Class
