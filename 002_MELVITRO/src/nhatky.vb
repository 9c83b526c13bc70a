Option Compare Text
Imports System.Data

''' <summary>
''' Writes action log entries to nhatky and pushes new entries to the server table prefixed with
''' lic.idonline, with the same counter and lock scheme as nguoidung.
''' </summary>
Public Class nhatky
    Public Shared runonline As Object = 1
    Private Shared ReadOnly khoaupload As New Object
    Private Shared ReadOnly khoadem As New Object

    Public Shared Sub Insert(ByVal taikhoan As String, ByVal tacdong As String, ByVal thoigian As Date, ByVal maphong As Integer, ByVal mathuephong As String, ByVal tinhtrang As Integer)
        ' The ID returned by queryinsertreturnID is not used; the row starts with online 0,
        ' pending upload.
        queryinsertreturnID("insert into nhatky ([tai_khoan], [tac_dong], [mathuephong], [maphong] , [thoi_gian], [tinhtrang], online) values (@str1, @str2,@str3," & maphong & ", @datetime1, " & tinhtrang & ", 0)", {taikhoan, tacdong, mathuephong}, {thoigian})
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub

    ''' <summary>
    ''' True if any log entry for the rental has a tac_dong containing the given text, that is,
    ''' whether that action was ever logged for it.
    ''' </summary>
    Public Shared Function kiemtraintamtinh(ByVal mathuephong As String) As Boolean
        If filltb("Select id from nhatky where tac_dong like '%In tạm tính%' and mathuephong = '" & chuoisql(mathuephong) & "'").Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function

    Private Shared Function chuoisql(ByVal giatri As String) As String
        If giatri Is Nothing Then Return giatri
        Return giatri.Replace("'", "''")
    End Function
    Public Shared Sub Update_online()
        ' Holds the id of the entry being sent so the catch can log it.
        Dim id As Integer = 0
        SyncLock khoaupload
        Try
            If runonline > 0 Then
                Dim dtb As DataTable = filltb("select * from nhatky where online <> 2 order by id desc")
                SyncLock khoadem
                    runonline = dtb.Rows.Count
                End SyncLock
                If dtb.Rows.Count > 0 Then
                    Dim maphong As Integer
                    Dim taikhoan, tacdong, mathuephong As String
                    Dim thoigian As Date
                    Dim tinhtrang As Integer
                    For i As Integer = 0 To dtb.Rows.Count - 1
                        id = dtb.Rows(i)("id")
                        taikhoan = dtb.Rows(i)("tai_khoan").ToString
                        tacdong = dtb.Rows(i)("tac_dong").ToString
                        ' Reset for each row; if the stored value does not parse as a date it
                        ' stays Nothing, which for Date is 1 January of year 1, and the entry is
                        ' still sent.
                        thoigian = Nothing
                        Try
                            thoigian = CDate(dtb.Rows(i)("thoi_gian").ToString)
                        Catch ex As Exception
                        End Try
                        maphong = strtoint(dtb.Rows(i)("maphong").ToString)
                        mathuephong = dtb.Rows(i)("mathuephong").ToString
                        tinhtrang = strtoint(dtb.Rows(i)("tinhtrang").ToString)
                        ' Log entries are only inserted online, never updated, so only rows still
                        ' at 0 are sent. The local id goes along, so server and local rows share
                        ' the same id.
                        If dtb.Rows(i)("online") = 0 Then
                            Dim sql As String = "insert into " & lic.idonline & "_nhatky (id ,tai_khoan, tac_dong, mathuephong, maphong , thoi_gian, tinhtrang, online) values (" & id & ", @str1, @str2,@str3," & maphong & ", @datetime1, " & tinhtrang & ", " & lic.idonline & ")"
                            If dbonline.runquery_online(sql, {taikhoan, tacdong, mathuephong}, {thoigian}) Then
                                ' Marked 2 after a successful insert so it is not sent again.
                                runquery("update nhatky set online = 2 where id = " & id)
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        End If
                    Next
                End If
                dtb = Nothing
            End If
        Catch ex As Exception
            ghilog(" Lỗi upload nhatky id : " & id)
        End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' Starts a new thread for each call; khoaupload inside Update_online keeps these threads from
    ''' running passes at once.
    ''' </summary>
    Public Shared Sub Upload()
        If kiemtraupload Then
            Dim t As New System.Threading.Thread(AddressOf Update_online)
            t.Start()
        End If
    End Sub
End Class
