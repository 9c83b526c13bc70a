Option Compare Text
Public Class chitietthuephong

    ''' <summary>
    ''' Gate for Update_online: a run goes ahead only while this is above 0. It is reset to the
    ''' pending row count and lowered for each row the server confirms, so it ends at 0 once every
    ''' pending row uploads.
    ''' </summary>
    Public Shared runonline = 1
    Public Shared Sub Insert(ByVal date1 As Date, ByVal date2 As Date, ByVal kieu As Integer, ByVal soluong As Integer, ByVal thanhtien As Integer, ByVal mathuephong As String, ByVal hinhthuc As Integer, ByVal maphong As Integer, ByVal ghichu As String)
        runquery("insert into chitietthuephong (mathuephong, ghichu, date1, date2, kieu, soluong, thanhtien, dongia, hinhthuc, maphong, online) values (@str1, @str2, @datetime1, @datetime2," & kieu & ", " & soluong & ", " & thanhtien & ", 0 ," & hinhthuc & "," & maphong & ", 0)", {mathuephong, ghichu}, {date1, date2})
        Upload()
    End Sub
    ''' <summary>
    ''' Same as the overload above, but stores the given dongia.
    ''' </summary>
    Public Shared Sub Insert(ByVal date1 As Date, ByVal date2 As Date, ByVal kieu As Integer, ByVal soluong As Integer, ByVal thanhtien As Integer, ByVal mathuephong As String, ByVal dongia As Integer, ByVal hinhthuc As Integer, ByVal maphong As Integer, ByVal ghichu As String)
        runquery("insert into chitietthuephong (mathuephong, ghichu, date1, date2, kieu, soluong, thanhtien, dongia, hinhthuc, maphong, online) values (@str1, @str2, @datetime1, @datetime2," & kieu & ", " & soluong & ", " & thanhtien & ", " & dongia & "," & hinhthuc & "," & maphong & ", 0)", {mathuephong, ghichu}, {date1, date2})
        Upload()
    End Sub
    ''' <summary>
    ''' Deletes all rows of the mathuephong locally, then passes the table name and a matching where
    ''' clause, quoted through chuoisql, to xoa.Insert.
    ''' </summary>
    Public Shared Sub Delete(ByVal mathuephong As String)
        runquery("delete from chitietthuephong where mathuephong = @str1", {mathuephong})
        xoa.Insert(" chitietthuephong ", " where mathuephong = '" & chuoisql(mathuephong) & "'")

    End Sub
    ''' <summary>
    ''' Sums thanhtien over the mathuephong's rows, e.g. rows of 100 and 250 give 350, and converts
    ''' the single result cell with strtoint.
    ''' </summary>
    Public Shared Function tongtien(ByVal mathuephong As String) As Integer
        Return strtoint(filltb("select sum(thanhtien) from chitietthuephong where mathuephong = '" & chuoisql(mathuephong) & "'").Rows(0).Item(0).ToString)
    End Function
    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, e.g. O'Ha becomes
    ''' O''Ha; Nothing comes back unchanged.
    ''' </summary>
    Private Shared Function chuoisql(ByVal s As String) As String
        If s Is Nothing Then Return s
        Return s.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Rows of the mathuephong whose date2 equals timekiemtoan get date2 = traphong.
    ''' iif(online=0,0,1) keeps a never-uploaded row at 0, so it still goes up as an INSERT, and
    ''' marks an uploaded row 1, so it goes up as an UPDATE.
    ''' </summary>
    Public Shared Sub Update_kiemtoandemtratruoc(ByVal mathuephong As String, ByVal timekiemtoan As Date, ByVal traphong As Date)
        runquery("update chitietthuephong set date2 = @datetime1, online = iif(online=0,0,1) where mathuephong = '" & chuoisql(mathuephong) & "' and date2 = @datetime2 ", traphong, timekiemtoan)
        Upload()
    End Sub
    Public Shared Sub Update(ByVal mathuephong As String, ByVal date1 As Date, ByVal date2 As Date, ByVal sotien As Integer, ByVal ghichu As String)
        runquery("update chitietthuephong set ghichu = @str1, date2 = @datetime1, thanhtien = " & sotien & ", online = iif(online=0,0,1) where mathuephong = '" & chuoisql(mathuephong) & "' and date1 = @datetime2 ", {ghichu}, {date2, date1})
        Upload()
    End Sub
    Public Shared Sub Update_tienphong(ByVal mathuephong As String, ByVal date1 As Date, ByVal thanhtien As Integer, ByVal ghichu As String)
        runquery("update chitietthuephong set thanhtien = " & thanhtien & ", online = iif(online=0,0,1), ghichu = @str1 where mathuephong = @str2 and date1 = @datetime1", {ghichu, mathuephong}, {date1})
        Upload()
    End Sub

    ''' <summary>
    ''' Sends each local row whose online is not 2 to the server table named license.lic.idonline
    ''' plus _chitietthuephong. Online 1 becomes an UPDATE of thanhtien and ghichu, and any other
    ''' value becomes an INSERT; the local row is set to 2 only when the server call returns True,
    ''' so a failed row stays pending.
    ''' </summary>
    Public Shared Sub Update_online()
        ' Kept outside Try so the Catch can log the key of the row being handled; an exception
        ' ends the loop and later rows stay pending.
        Dim mathuephong As String = ""
        Dim date1 As Date = Nothing ' khóa = mathuephong và date1
        Try
            If runonline > 0 Then
                Dim dt = filltb("select * from chitietthuephong where online <> 2  order by mathuephong desc") ' trường hợp update ở đây nó luôn luôn onl =1 , còn trường hợp insert thì nó = 0
                runonline = dt.Rows.Count
                If dt.Rows.Count > 0 Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        mathuephong = dt.Rows(i).Item("mathuephong") ' khóa = mathuephong và date1
                        date1 = dt.Rows(i).Item("date1") ' khóa = mathuephong và date1
                        Dim date2 As Date = dt.Rows(i).Item("date2")
                        Dim kieu = dt.Rows(i).Item("kieu")
                        Dim soluong = dt.Rows(i).Item("soluong")
                        Dim thanhtien = dt.Rows(i).Item("thanhtien")
                        Dim dongia = dt.Rows(i).Item("dongia")
                        Dim hinhthuc = dt.Rows(i).Item("hinhthuc")
                        Dim maphong = dt.Rows(i).Item("maphong")
                        Dim ghichu = dt.Rows(i).Item("ghichu")
                        ' The server row is also matched on online = idonline, the value the
                        ' INSERT branch writes into that column.
                        If dt.Rows(i).Item("online") = 1 Then
                            ' update
                            If dbonline.runquery_online("UPDATE `" & license.lic.idonline & "_chitietthuephong` SET `thanhtien`='" & thanhtien & "',`ghichu`= @str1 WHERE mathuephong = @str2 and date1 = @datetime1 and online = " & license.lic.idonline, {CStr(ghichu), mathuephong}, {date1}) = True Then
                                db.runquery("update chitietthuephong set online = 2 where mathuephong = @str1 and date1 = @datetime1", {mathuephong}, {date1})
                                runonline -= 1
                            End If
                        Else
                            ' insert
                            If dbonline.runquery_online("INSERT INTO `" & license.lic.idonline & "_chitietthuephong`(`mathuephong`,`ghichu`, `date1`, `date2`, `kieu`, `soluong`, `thanhtien`, `dongia`, `hinhthuc`, `maphong`, `online`) VALUES (@str1, @str2, @datetime1 ,@datetime2," & kieu & "," & soluong & "," & thanhtien & "," & dongia & "," & hinhthuc & "," & maphong & "," & license.lic.idonline & ")", {mathuephong, CStr(ghichu)}, {date1, date2}) = True Then
                                db.runquery("update chitietthuephong set online = 2 where mathuephong = @str1 and date1 = @datetime1", {mathuephong}, {date1})
                                runonline -= 1
                            End If
                        End If
                    Next

                End If
                dt = Nothing
            End If
        Catch ex As Exception
            ghilog(" Lỗi upload chitietthuephong mathuephong : " & mathuephong & " , date1 : " & date1.ToString("HH:mm dd/MM/yyyy"))
        End Try
    End Sub


    ''' <summary>
    ''' Runs Update_online on a new thread, only when kiemtraupload is True, so callers do not wait
    ''' for the server.
    ''' </summary>
    Public Shared Sub Upload()
        If kiemtraupload = True Then
            Dim myThread As New Threading.Thread(New System.Threading.ThreadStart(AddressOf Update_online))
            myThread.Start()
        End If
    End Sub
End Class
