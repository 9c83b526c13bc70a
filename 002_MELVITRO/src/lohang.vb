' Maps rows of the lo_hang table to lohang objects and writes changes back, using a per-row online
' column for upload state: 0 for a row never uploaded, 1 for one changed since, 2 for one in sync.
' Most write methods set that column, add 1 to the shared runonline counter and call Upload.
' Upload starts Update_online on a new thread when setting.kiemtraupload is True. Update_online
' sends each row whose online is not 2 to the remote table and marks it 2 on success. With Option
' Compare Text, string comparisons in this file ignore case.
Option Compare Text

Public Class lohang
    Public malohang As Integer
    Public mathuephong As String
    Public makhach As Integer
    Public sotien As Integer
    Public conno As Integer
    Public nhacungcap As Integer
    Public tllohang As Integer
    Public maphong As Integer
    Public theloai As String

    Public thoigian As Date
    Public taikhoan As String
    ''' <summary>
    ''' Count of pending uploads: each write adds 1, and Update_online does nothing while it is 0.
    ''' </summary>
    Public Shared runonline = 1
    Public Sub New(malohang As Integer, mathuephong As String, makhach As Integer, sotien As Integer, theloai As String,
                   thoigian As Date, taikhoan As String, conno As Integer, nhacungcap As Integer, tllohang As Integer, maphong As Integer)
        Me.malohang = malohang
        Me.mathuephong = mathuephong
        Me.makhach = makhach
        Me.sotien = sotien
        Me.conno = conno
        Me.nhacungcap = nhacungcap
        Me.theloai = theloai
        Me.thoigian = thoigian
        Me.taikhoan = taikhoan
        Me.tllohang = tllohang
        Me.maphong = maphong
    End Sub
    ''' <summary>
    ''' Loads the row whose id is malohang; Rows(0) throws when no row matches, and CInt throws on a
    ''' NULL makhach, conno or maphong, while a NULL or unconvertible nhacungcap becomes 0.
    ''' </summary>
    Public Sub New(malohang As Integer)
        Me.malohang = malohang
        Dim tb As DataTable = db.filltb("select * from lo_hang where id = " & malohang)
        mathuephong = tb.Rows(0)("ten_lo_hang").ToString
        makhach = CInt(tb.Rows(0)("makhach"))
        sotien = tb.Rows(0)("so_tien")
        theloai = tb.Rows(0)("the_loai").ToString
        thoigian = tb.Rows(0)("date")
        taikhoan = tb.Rows(0)("nhan_vien").ToString
        conno = CInt(tb.Rows(0)("conno"))
        Try
            nhacungcap = CInt(tb.Rows(0)("nhacungcap"))
        Catch ex As Exception
            nhacungcap = 0
        End Try

        tllohang = strtoint(tb.Rows(0)("tllohang").ToString)
        maphong = CInt(tb.Rows(0)("maphong"))
    End Sub
    Public Shared Function filltb(wheresql As String) As DataTable
        Return db.filltb("select * from lo_hang " & wheresql)
    End Function
    Public Shared Function filltb() As DataTable
        Return db.filltb("select * from lo_hang ")
    End Function

    Public Function Insert() As Integer
        ' Inserts with online = 0 so Update_online later inserts the row remotely, and keeps the
        ' id returned for it in malohang.
        Me.malohang = db.queryinsertreturnID("insert into lo_hang (ten_lo_hang, so_tien, the_loai, nhan_vien, makhach, conno, nhacungcap, tllohang , online, maphong, [date] ) values (@str1, " & sotien & " , @str2, @str3, " & makhach & ", " & conno & ", " & nhacungcap & ", " & tllohang & ", 0 , " & maphong & " , @datetime1)", {mathuephong, theloai, taikhoan}, {thoigian})
        runonline += 1
        Upload()
        Return malohang
    End Function
    Public Shared Sub Update(malohang As Integer, conno As Integer)
        ' iif(online=0,0,1) keeps a row that was never uploaded at 0, so it is still inserted
        ' remotely, and marks an uploaded row 1 so only its changes are sent.
        db.runquery("update lo_hang set conno = " & conno & ", online = iif(online=0,0,1) where id = " & malohang)
        runonline += 1
        Upload()
    End Sub

    Public Shared Sub Update_chenhlech(malohang As Integer, chenhlech As Integer)
        ' Adds chenhlech to both so_tien and conno: with so_tien 100000, conno 40000 and chenhlech
        ' -10000 the row ends at 90000 and 30000.
        db.runquery("update lo_hang set so_tien = so_tien + " & chenhlech & ",conno = conno + " & chenhlech & ", online = iif(online=0,0,1) where id = " & malohang)
        runonline += 1
        Upload()
    End Sub
    Public Sub Update_conno()
        db.runquery("update lo_hang set conno = " & conno & ", online = iif(online=0,0,1) where id = " & malohang)
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Update_gopkhach(makhcu As Integer, makhmoi As Integer)
        ' Moves references to makhcu onto makhmoi in both the makhach and the nhacungcap columns.
        db.runquery("update lo_hang set makhach = " & makhmoi & ", online = iif(online=0,0,1) where makhach = " & makhcu)
        db.runquery("update lo_hang set nhacungcap = " & makhmoi & ", online = iif(online=0,0,1) where nhacungcap = " & makhcu)
        runonline += 1
        Upload()
    End Sub

    Public Shared Function solanmuahang(makhach As Integer) As Integer

        Dim tb As DataTable
        tb = filltb("where makhach = " & makhach)

        Return tb.Rows.Count
    End Function
    Public Shared Function solannhaphang(makhach As Integer) As Integer

        Dim tb As DataTable
        tb = filltb("where nhacungcap = " & makhach)

        Return tb.Rows.Count
    End Function

    Public Shared Sub thanhtoanbill(malohang As Integer, makhach As Integer)
        ' Empties ten_lo_hang, so the row no longer matches its former key in gettiendichvu or
        ' Delete(String).
        db.runquery("update lo_hang set tllohang = 2, makhach = " & makhach & ", ten_lo_hang = '' where id = " & malohang)
    End Sub

    Public Shared Sub Delete(mathuephong As String)
        db.runquery("delete from lo_hang where ten_lo_hang = @str1", {mathuephong})
        xoa.Insert(" lo_hang ", " where ten_lo_hang = '" & chuoisql(mathuephong) & "'")
    End Sub
    Public Shared Sub Delete(malohang As Integer)
        db.runquery("delete from lo_hang where id = @str1", {CStr(malohang)})
        xoa.Insert(" lo_hang ", " where id = " & malohang)
    End Sub
    Public Shared Function gettiendichvu(mathuephong As String) As Integer
        Dim tien As Integer
        ' Sums so_tien over the rows with this ten_lo_hang, then adds thuedo.tongthuedo for the
        ' same key: rows of 50000 and 20000 plus 10000 from thuedo give 80000.
        tien = strtoint(db.filltb("SELECT sum(so_tien) from lo_hang where ten_lo_hang = '" & chuoisql(mathuephong) & "'").Rows(0)(0).ToString)

        tien = tien + thuedo.tongthuedo(mathuephong)
        Return tien
    End Function

    Private Shared Function chuoisql(s As String) As String
        If s Is Nothing Then Return ""
        ' Doubles each single quote so the value stays one SQL string literal: O'Ha becomes O''Ha.
        Return s.Replace("'", "''")
    End Function

    Public Shared Sub Update_online()
        ' Declared outside the Try so the log line names the last row reached when an exception
        ' stops the loop.
        Dim malohang As Integer = 0
        Try
            If runonline > 0 Then
                Dim tblohang As DataTable = db.filltb("select * from lo_hang where online <> 2 order by id desc")
                ' runonline becomes the count of unsynced rows and each row uploaded below
                ' subtracts 1, so any failure leaves it above 0 and the next call retries.
                runonline = tblohang.Rows.Count
                If tblohang.Rows.Count > 0 Then


                    For i = 0 To tblohang.Rows.Count - 1
                        malohang = tblohang.Rows(i)("id")
                        Dim tenlohang As String = tblohang.Rows(i)("ten_lo_hang").ToString
                        Dim makhach As Object = tblohang.Rows(i)("makhach")
                        Dim sotien As Object = tblohang.Rows(i)("so_tien")
                        Dim theloai As String = tblohang.Rows(i)("the_loai").ToString
                        Dim thoigian As Date = tblohang.Rows(i)("date")
                        Dim taikhoan As String = tblohang.Rows(i)("nhan_vien").ToString
                        Dim conno As Object = tblohang.Rows(i)("conno")
                        Dim maphong As Object = tblohang.Rows(i)("maphong")
                        Dim nhacungcap As Integer = strtoint(tblohang.Rows(i)("nhacungcap").ToString)
                        Dim tllohang As Integer = strtoint(tblohang.Rows(i)("tllohang").ToString)

                        ' A row with online = 1 already exists remotely, so only conno and maphong
                        ' are updated there; any other value inserts the full row with its local
                        ' id. The remote table name and online value both use
                        ' license.lic.idonline.
                        If tblohang.Rows(i)("online") = 1 Then

                            If dbonline.runquery_online("update " & license.lic.idonline & "_lo_hang set conno = " & conno & ", maphong = " & maphong & " where id = " & malohang & " and online = " & license.lic.idonline) = True Then
                                ' Marks the row synced only after the remote call returns True; a
                                ' False leaves it for the next run.
                                db.runquery("update lo_hang set online = 2 where  id = " & malohang)
                                runonline = runonline - 1
                            End If
                        Else
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_lo_hang (id , ten_lo_hang, so_tien, the_loai, nhan_vien, makhach, conno, nhacungcap, tllohang , date, online , maphong ) values (" & malohang & ", @str1, " & sotien & " , @str2, @str3, " & makhach & ", " & conno & ", " & nhacungcap & ", " & tllohang & ", @datetime1, " & license.lic.idonline & ", " & maphong & " )", {tenlohang, theloai, taikhoan}, {thoigian}) = True Then
                                db.runquery("update lo_hang set online = 2 where  id = " & malohang)
                                runonline = runonline - 1
                            End If
                        End If

                    Next
                End If
                tblohang = Nothing
            End If
        Catch ex As Exception
            ghilog(" Lỗi upload lohang malohang : " & malohang)
        End Try
    End Sub
    Public Shared Sub Upload()
        If setting.kiemtraupload = True Then
            ' Runs Update_online on its own thread so the caller does not wait for the remote
            ' writes.
            Dim th As New Threading.Thread(AddressOf Update_online)
            th.Start()
        End If

    End Sub


End Class
