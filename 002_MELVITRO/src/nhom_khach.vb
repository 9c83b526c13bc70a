' Links rental codes (ma_thue_phong) to guest ids (makh) in the local nhom_khach table and uploads
' pending rows to a per-licence online table. Each row's online column holds its sync state: 0
' means not yet sent (insert remotely), 1 means changed after sending (update remotely), and 2
' means in sync. Write methods change rows and raise runonline, and Update_online sends every row
' not at 2, marking each success as 2.
Option Compare Text
Imports System.Data
Imports Newtonsoft.Json
Public Class nhom_khach
    ''' <summary>
    ''' Pending-upload counter. It starts at 1 so the first Update_online call scans the table, and
    ''' it stays above 0 while any row fails to upload.
    ''' </summary>
    Public Shared runonline = 1

    Public Shared Function solanthuephong(makhach As Integer) As Integer
        Return db.filltb("select * from nhom_khach where makh = " & makhach).Rows.Count
    End Function
    Public Shared Sub Delete(mathuephong As String, makh As Integer)
        db.runquery("delete from nhom_khach where ma_thue_phong = @str1 and makh = " & makh, New String() {mathuephong})
        ' Stores the same delete condition through xoa.Insert as SQL text, so quotes are doubled
        ' here.
        xoa.Insert(" nhom_khach ", " where ma_thue_phong = '" & Replace(mathuephong, "'", "''") & "' and makh = " & makh)
        If setting.nhatkykhach Then
            nhatkykhach.Update(makh, mathuephong, frmMAIN.ngaygio)
        End If
    End Sub
    Public Shared Sub Insert(mathuephong As String, makhach As Integer)
        db.runquery("insert into nhom_khach (ma_thue_phong , makh, online ) values (@str1, " & makhach & ", 0)", New String() {mathuephong})
        runonline += 1
        Upload()
        If setting.nhatkykhach Then
            nhatkykhach.Insert(makhach, mathuephong, frmMAIN.ngaygio)
        End If
    End Sub
    Public Shared Function kiemtra(mathuephong As String, makhach As Integer) As Boolean
        Dim dt As DataTable
        dt = db.filltb("select * from nhom_khach where ma_thue_phong = '" & Replace(mathuephong, "'", "''") & "' and makh = " & makhach)
        If dt.Rows.Count > 0 Then
            Return True
        Else : Return False
        End If
    End Function

    Public Shared Sub Delete(mathuephong As String)
        db.runquery("delete from nhom_khach where ma_thue_phong = @str1", New String() {mathuephong})
        xoa.Insert(" nhom_khach ", " where ma_thue_phong = '" & Replace(mathuephong, "'", "''") & "' ")
    End Sub
    Shared Sub Update_gopkhach(makhcu As Integer, makhmoi As Integer)
        ' Moves the old guest's rows to the new id. Rows still at online 0 stay 0 and are inserted
        ' remotely, while rows at 1 or 2 become 1 so the remote copy is updated.
        db.runquery("update nhom_khach set makh = " & makhmoi & ", online = iif(online=0,0,1) where makh = " & makhcu)
        runonline += 1
        Upload()
    End Sub
    Shared Sub Update_online()
        Dim dt As DataTable
        Dim i As Integer
        Dim mathuephong As String
        Dim makhach As Object
        Dim manhomkhach As Integer = 0
        Try
            If runonline > 0 Then
                dt = db.filltb("select * from nhom_khach where online <> 2 order by ma_thue_phong desc")
                ' Resets the counter to the pending count, and each success below subtracts one.
                ' With 5 pending rows and 2 failures it ends at 2, so the next call retries.
                runonline = dt.Rows.Count
                If dt.Rows.Count > 0 Then
                    For i = 0 To dt.Rows.Count - 1
                        mathuephong = dt.Rows(i)("ma_thue_phong").ToString
                        makhach = dt.Rows(i)("makh")
                        manhomkhach = strtoint(dt.Rows(i)("manhomkhach").ToString)
                        If dt.Rows(i)("online") = 1 Then
                            ' The remote table name is prefixed with the licence's idonline, and
                            ' remote rows are matched by manhomkhach and by that same idonline in
                            ' their online column.
                            If dbonline.runquery_online("update " & license.lic.idonline & "_nhom_khach set makh = " & makhach & ", ma_thue_phong = '" & Replace(mathuephong, "'", "''") & "' where manhomkhach = " & manhomkhach & " and online = " & license.lic.idonline) Then
                                db.runquery("update nhom_khach set online = 2 where manhomkhach = " & manhomkhach)
                                runonline -= 1
                            End If

                        Else
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_nhom_khach (ma_thue_phong , makh, manhomkhach , online ) values (@str1, " & makhach & ", " & manhomkhach & ", " & license.lic.idonline & ")", New String() {mathuephong}) Then
                                db.runquery("update nhom_khach set online = 2 where manhomkhach = " & manhomkhach)
                                runonline -= 1
                            End If
                        End If
                    Next

                End If
                dt = Nothing
            End If
        Catch ex As Exception
            ' An exception ends the loop, and rows not yet marked 2 stay pending for a later pass.
            ghilog(" Lỗi upload nhomkhach manhomkhach : " & manhomkhach)
        End Try
    End Sub
    Shared Sub Upload()
    End Sub

End Class
