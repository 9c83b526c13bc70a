Option Compare Text

Imports System.Threading

Public Class theloaihanghoa
    ''' <summary>
    ''' These column captions become the aliases in filltb, so changing either one renames that
    ''' column in every later result.
    ''' </summary>
    Public Shared _matheloai = "Mã thể loại"
    Public Shared _tentheloai = "Tên thể loại"
    ''' <summary>
    ''' Pending-upload counter. It starts at 1 so the first pass scans the table, and each change
    ''' adds one. Each pass then resets it to the number of unsynced rows and subtracts each
    ''' success, which leaves the count of failed rows.
    ''' </summary>
    Public Shared runonline = 1
    ''' <summary>
    ''' khoaupload lets only one upload pass run at a time, and khoadem guards every change to
    ''' runonline.
    ''' </summary>
    Private Shared ReadOnly khoaupload As New Object
    Private Shared ReadOnly khoadem As New Object
    Public Shared Function filltb() As DataTable
        Return db.filltb("select matheloaihanghoa as [" & _matheloai & "], tentheloaihanghoa as [" & _tentheloai & "] from theloaihanghoa order by matheloaihanghoa ASC")
    End Function
    Public Shared Sub Insert(tentheloai As String, matheloai As Integer)
        ' A new row gets online = 0, so Update_online inserts it into the remote table.
        runquery("insert into theloaihanghoa (matheloaihanghoa, tentheloaihanghoa, online) values (" & matheloai & ",@str, 0)", tentheloai)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Shared Sub Update(tentheloai As String, matheloai As Integer)
        ' The iif keeps online at 0 for a row that was never uploaded, since it still needs an
        ' insert, and otherwise sets 1 so the next pass sends an update.
        runquery("update theloaihanghoa set tentheloaihanghoa = @str, online = iif(online=0,0,1)  where matheloaihanghoa = " & matheloai, tentheloai)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Public Shared Function kiemtra(matheloai As Integer) As Boolean
        Dim tb As DataTable = db.filltb("select matheloaihanghoa from theloaihanghoa where matheloaihanghoa = " & matheloai)
        If tb.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Sub Delete(matheloai As Integer)
        runquery("delete from theloaihanghoa where matheloaihanghoa = " & matheloai)
        ' After the local delete, the table name and the same where clause are passed to
        ' xoa.Insert.
        xoa.Insert(" theloaihanghoa ", " where matheloaihanghoa = " & matheloai)
    End Sub

    Public Shared Sub Update_online()
        Dim ma As Integer = 0
        SyncLock khoaupload
        Try

            If runonline > 0 Then
                Dim tb As DataTable = db.filltb("select * from theloaihanghoa where online <> 2 order by matheloaihanghoa desc")
                SyncLock khoadem
                    runonline = tb.Rows.Count
                End SyncLock
                If tb.Rows.Count > 0 Then
                    For i As Integer = 0 To tb.Rows.Count - 1
                        ma = tb.Rows(i).Item(0)
                        Dim ten As String = tb.Rows(i).Item(1).ToString
                        ' A row with online = 1 is updated remotely where its online column equals
                        ' license.lic.idonline, and a row with 0 is inserted carrying that value.
                        ' A success marks the local row 2 and lowers the count, and a failure
                        ' leaves the row for the next pass.
                        If tb.Rows(i).Item("online") = 1 Then
                            If runquery_online("update " & license.lic.idonline & "_theloaihanghoa set tentheloaihanghoa = @str  where matheloaihanghoa = " & ma & " and online = " & license.lic.idonline, ten) Then
                                runquery("update theloaihanghoa set online = 2 where matheloaihanghoa = " & ma)
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        Else
                            If runquery_online("insert into " & license.lic.idonline & "_theloaihanghoa (matheloaihanghoa, tentheloaihanghoa, online) values (" & ma & ",@str, " & license.lic.idonline & ")", ten) Then
                                runquery("update theloaihanghoa set online = 2 where matheloaihanghoa = " & ma)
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
            ' ma holds the last row attempted, so the log names the row that threw, and the rows
            ' after it wait for a later pass.
            ghilog(" Lỗi upload theloaihanghoa matheloai : " & ma)
        End Try
        End SyncLock

    End Sub

    Public Shared Sub Upload()
        If kiemtraupload Then
            ' Each call starts a new thread, and khoaupload makes any extra threads wait instead
            ' of overlapping.
            Dim tload As New Thread(AddressOf Update_online)
            tload.Start()
        End If
    End Sub
End Class
