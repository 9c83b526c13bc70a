Option Compare Text
Public Class danhsachkho
    Public makho As Integer
    Public loaikho As Integer
    Public phankhu As Integer
    Public tenkho As String
    ''' <summary>
    ''' Shared with Update_online as its run gate; Insert and Update raise it before Upload so a new
    ''' run happens even after a full upload brought it to 0.
    ''' </summary>
    Public Shared runonline = 1
    ' Phần set đa ngôn ngữ
    '++++++++++++++++++++++++++
    'Tạo biến ngôn ngữ

    Public Shared _makho = "Mã kho"
    ''' <summary>
    ''' These captions are the column aliases filltb returns, and New(makho) reads the row back by
    ''' them.
    ''' </summary>
    Public Shared _loaikho = "Loại kho"
    Public Shared _tenkho = "Tên kho"
    '++++++++++++++++++++++++++
    Sub New(ByVal makho As Integer, ByVal loaikho As Integer, ByVal tenkho As String, ByVal phankhu As Integer)
        Me.makho = makho
        Me.tenkho = tenkho
        Me.loaikho = loaikho
        Me.phankhu = phankhu
    End Sub
    ''' <summary>
    ''' All rows with phankhu included, ignoring setting.phankhu.
    ''' </summary>
    Public Shared Function filltb() As DataTable
        filltb = db.filltb("select makho as [" & _makho & "], tenkho as [" & _tenkho & "], loaikho as [" & _loaikho & "], phankhu from danhsachkho")
    End Function
    ''' <summary>
    ''' wheresql is appended unchanged, so it must be empty or begin with where. When
    ''' setting.phankhu is not 0 it filters a subquery of only that phankhu, e.g. with phankhu 2,
    ''' where makho = 5 returns row 5 only if its phankhu is 2. phankhu itself is not returned.
    ''' </summary>
    Public Shared Function filltb(ByVal wheresql As String) As DataTable
        If setting.phankhu = 0 Then
            filltb = db.filltb("select makho as [" & _makho & "], tenkho as [" & _tenkho & "], loaikho as [" & _loaikho & "] from danhsachkho " & wheresql)
        Else
            filltb = db.filltb("select makho as [" & _makho & "], tenkho as [" & _tenkho & "], loaikho as [" & _loaikho & "] from ( select * from danhsachkho where phankhu = " & setting.phankhu & " ) as DSK " & wheresql)
        End If
    End Function

    ''' <summary>
    ''' Needs the makho to be visible under setting.phankhu, or Rows(0) throws; phankhu is read by a
    ''' separate unfiltered query since the filtered overload does not return it.
    ''' </summary>
    Sub New(ByVal makho As Integer)

        Dim dt = filltb("where makho = " & makho)
        Me.makho = makho
        Me.tenkho = dt.Rows(0).Item(_tenkho)
        Me.loaikho = dt.Rows(0).Item(_loaikho)
        phankhu = db.filltb("select phankhu from danhsachkho where makho = " & makho).Rows(0).Item(0)
    End Sub


    ''' <summary>
    ''' A row whose phankhu differs from setting.phankhu counts as absent.
    ''' </summary>
    Public Shared Function kiemtra(ByVal makho As Integer) As Boolean
        Dim dt = filltb("where makho = " & makho)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Values are positional (makho, tenkho, loaikho, online 0, phankhu) and follow the table's
    ''' column order; online 0 makes Update_online send the row as an INSERT.
    ''' </summary>
    Public Sub Insert()

        runquery("Insert into danhsachkho values (" & makho & ",@str1, " & loaikho & ", 0, " & phankhu & ")", {tenkho})
        runonline += 1
        Upload()
    End Sub

    Public Sub Update()
        ' iif(online=0,0,1) leaves a never-uploaded row as a pending INSERT and marks an uploaded
        ' one 1 for a remote UPDATE.
        runquery("Update danhsachkho set tenkho = @str1, loaikho = " & loaikho & ", phankhu = " & phankhu & ", online = iif(online=0,0,1) where makho = " & makho, {tenkho})
        runonline += 1
        Upload()
    End Sub
    ''' <summary>
    ''' Deletes the row locally, then passes the table name and the same where clause to xoa.Insert.
    ''' </summary>
    Public Shared Sub Delete(ByVal makho As Integer)
        runquery("Delete from danhsachkho where makho = " & makho)
        xoa.Insert(" danhsachkho ", " where makho = " & makho)
    End Sub
    ''' <summary>
    ''' Rows with online 1 update tenkho, loaikho and phankhu on the server row matched by makho and
    ''' online = license.lic.idonline; other rows are inserted with online set to that id. Only a
    ''' True result marks the local row 2, and the Catch logs the makho of the row that threw.
    ''' </summary>
    Public Shared Sub Update_online()
        Dim makho As Integer = 0
        Try
            If runonline > 0 Then
                Dim dt = db.filltb("select * from danhsachkho where online <> 2  order by makho desc")
                runonline = dt.Rows.Count
                If dt.Rows.Count > 0 Then
                    Dim loaikho As Object
                    Dim phankhu As Object
                    For i As Integer = 0 To dt.Rows.Count - 1
                        makho = dt.Rows(i).Item("makho")
                        Dim tenkho = dt.Rows(i).Item("tenkho")
                        loaikho = dt.Rows(i).Item("loaikho")
                        phankhu = dt.Rows(i).Item("phankhu")
                        If dt.Rows(i).Item("online") = 1 Then
                            ' update
                            If dbonline.runquery_online("Update " & license.lic.idonline & "_danhsachkho set tenkho = @str1, loaikho = " & loaikho & " ,phankhu = " & phankhu & " where makho = " & makho & " and online = " & license.lic.idonline, {CStr(tenkho)}) = True Then
                                runquery("update danhsachkho set online = 2 where makho = " & makho)
                                runonline -= 1
                            End If
                        Else
                            ' insert
                            If dbonline.runquery_online("Insert into " & license.lic.idonline & "_danhsachkho (`makho`, `tenkho`, `loaikho`, `online`, `phankhu`)  values (" & makho & ",@str1, " & loaikho & ", " & license.lic.idonline & ", " & phankhu & ")", {CStr(tenkho)}) = True Then
                                runquery("update danhsachkho set online = 2 where makho = " & makho)
                                runonline -= 1
                            End If
                        End If
                    Next

                End If
                dt = Nothing
            End If
        Catch ex As Exception
            ghilog(" Lỗi upload danhsachkho makho : " & makho)
        End Try
    End Sub


    ''' <summary>
    ''' Starts Update_online on a new thread when kiemtraupload is True.
    ''' </summary>
    Public Shared Sub Upload()
        If kiemtraupload = True Then
            Dim myThread As New Threading.Thread(New System.Threading.ThreadStart(AddressOf Update_online))
            myThread.Start()
        End If
    End Sub
End Class
