' Stores price codes and their names in the local giakhach table and mirrors every change to an
' online table whose name is prefixed with license.lic.idonline. The online column tracks sync
' state: Insert writes 0 (never uploaded), Update turns 1 into a pending change but leaves 0
' alone, and a successful upload sets 2. Each write raises the shared runonline counter and calls
' Upload, which, when setting.kiemtraupload is True, runs Update_online on a new thread to push
' every row not yet at 2. Delete also passes the removal on to xoa.Insert.
Option Compare Text
Imports Raltavik
Public Class giakhach
    Public Shared runonline As Object = 1
Public Shared _magiakhach As Object = "Mã"
Public Shared _tengiakhach As Object = "Nội dung"
    Shared Function filltb() As DataTable
        ' Column headers come from the shared _magiakhach and _tengiakhach values, so callers can
        ' change the header text by assigning them.
        filltb = db.filltb("select magiakhach as [" & _magiakhach & "], tengiakhach as [" & _tengiakhach & "] from giakhach")
    End Function
    Shared Function filltb(maloaiphong As Integer) As DataTable
        ' Lists only codes linked to room type maloaiphong1 through giatheokhach, skipping code 0,
        ' because code 0 is added by hand as the first row below.
        filltb = db.filltb("select giakhach.magiakhach as [" & _magiakhach & "], tengiakhach as [" & _tengiakhach & "] from giakhach inner join giatheokhach on giakhach.magiakhach = giatheokhach.magiakhach  where giakhach.magiakhach <> 0 and maloaiphong1 = " & maloaiphong)
        Dim row As DataRow
        row = filltb.NewRow
        row(0) = 0
        ' Row 0 always sits at index 0, with its text passed through dich, even when the join
        ' returns no rows.
        row(1) = dich("Giá tiêu chuẩn")
        filltb.Rows.InsertAt(row, 0)

    End Function
    Shared Sub Update(tengiakhach As String, magiakhach As Integer)
        ' iif keeps 0 for a row never uploaded, so Update_online still sends an insert rather than
        ' an update of a missing remote row.
        db.runquery("update giakhach set tengiakhach = @str, online = iif(online=0,0,1) where magiakhach = " & magiakhach, tengiakhach)
        ' Raising the counter lets the runonline > 0 guard in Update_online pass.
        runonline += 1
        Upload()
    End Sub
    Shared Sub Insert(tengiakhach As String, magiakhach As Integer)
        db.runquery("insert into giakhach values (" & magiakhach & ",@str, 0)", tengiakhach)
        runonline += 1
        Upload()
    End Sub
    Shared Function kiemtra(magiakhach As Integer) As Boolean
        If db.filltb("select magiakhach from giakhach where magiakhach = " & magiakhach).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Shared Sub Delete(magiakhach As Integer)
        db.runquery("delete from giakhach where magiakhach = " & magiakhach)
        ' Passes the table name and the same where clause to xoa.Insert.
        xoa.Insert(" giakhach ", " where magiakhach = " & magiakhach)
    End Sub
    Shared Sub Update_online()
        Dim magiakhach As Integer = 0
        Try
            If runonline > 0 Then
                Dim dt As DataTable = db.filltb("select * from giakhach where online <> 2 order by magiakhach desc")
                ' The counter is reset to the number of pending rows and drops by one for each
                ' success, so it ends at the count of failed rows, and a later call skips the
                ' query when it is 0.
                runonline = dt.Rows.Count
                If dt.Rows.Count > 0 Then
                    For i = 0 To dt.Rows.Count - 1
                        magiakhach = dt.Rows(i)("magiakhach")
                        Dim tengiakhach = dt.Rows(i)("tengiakhach")

                        If dt.Rows(i)("online") = 1 Then

                            ' The remote row must match both the code and an online value equal to
                            ' idonline.
                            If dbonline.runquery_online("update " & license.lic.idonline & "_giakhach set tengiakhach = @str where magiakhach = " & magiakhach & " and online = " & license.lic.idonline, tengiakhach) = True Then
                                db.runquery("update giakhach set online = 2 where magiakhach = " & magiakhach)
                                runonline -= 1
                            End If
                        Else
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_giakhach (`magiakhach`, `tengiakhach`, `online` ) values (" & magiakhach & ",@str, " & license.lic.idonline & ")", tengiakhach) = True Then
                                db.runquery("update giakhach set online = 2 where magiakhach = " & magiakhach)
                                runonline -= 1
                            End If
                        End If

                    Next
                End If

            End If
           
        Catch ex As Exception
            ' An exception ends the loop; magiakhach names the row being processed, and that row
            ' and later ones keep their flag for the next run.
            ghilog(" Lỗi upload giakhach magiakhach : " & magiakhach)
        End Try
    End Sub
    Shared Sub Upload()
        ' With uploading off, nothing is sent, but flags and the counter stay, so a later Upload
        ' still finds the rows.
        If setting.kiemtraupload = True Then
            Dim t2 As New Threading.Thread(AddressOf Update_online)
            t2.Start()
        End If
    End Sub


End Class
