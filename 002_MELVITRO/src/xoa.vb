' Queues row deletions that must be repeated on the online database. Insert stores a table name
' and a where clause in the xoa table, raises the pending counter and calls Upload, which runs
' Update_online on a new thread. Each queued deletion is sent online and removed from the queue
' once it succeeds.
Option Compare Text
Public Class xoa
    ''' <summary>
    ''' Pending counter; starting at 1 makes the first Update_online read the queue.
    ''' </summary>
    Public Shared runonline = 1
    ''' <summary>
    ''' khoaupload limits Update_online to one run at a time, and khoadem guards runonline.
    ''' </summary>
    Private Shared ReadOnly khoaupload As New Object
    Private Shared ReadOnly khoadem As New Object
    Public Shared Sub Insert(ByVal bang As String, ByVal str As String)
        ' str is placed after a table name, so it must be a clause such as "where ma_phong = 5". A
        ' pair that is already queued is not added twice, but the counter still rises.
        If db.filltb("select * from xoa where bang = '" & bang & "' and str = @str", str).Rows.Count = 0 Then
            db.runquery("insert into xoa values (@str1, @str2)", New String() {bang, str})
        End If
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub

    Public Shared Sub Delete(ByVal bang As String, ByVal str As String)
        db.runquery("delete from xoa where bang = @str1 and str = @str2", New String() {bang, str})
    End Sub

    Public Shared Sub Update_online()
        SyncLock khoaupload
        Try
            ' Failed deletions stay queued and keep runonline above 0, so the next run retries
            ' them.
            If runonline > 0 Then
                Dim tb = db.filltb("select * from xoa")
                SyncLock khoadem
                    runonline = tb.Rows.Count
                End SyncLock
                If tb.Rows.Count > 0 Then
                    Dim rs = 0
                    For i = 0 To tb.Rows.Count - 1
                        rs = db.filltb("select * from " & tb.Rows(i)(0).ToString & " " & tb.Rows(i)(1)).Rows.Count
                        ' For example, phong with "where ma_phong = 5" becomes delete from
                        ' <idonline>_phong where ma_phong = 5 and online = <idonline>.
                        If dbonline.runquery_online("delete from " & license.lic.idonline & "_" & tb.Rows(i)(0).ToString.Trim & " " & tb.Rows(i)(1) & " and online = " & license.lic.idonline) Then
                            Delete(tb.Rows(i)(0), tb.Rows(i)(1))
                            ' Local rows that still match the clause are set back to online 0.
                            If db.filltb("select * from " & tb.Rows(i)(0).ToString & " " & tb.Rows(i)(1)).Rows.Count <> 0 Then
                                db.runquery("update " & tb.Rows(i)(0).ToString & " set online = 0 " & tb.Rows(i)(1))
                            End If
                            SyncLock khoadem
                                runonline -= 1
                            End SyncLock
                        End If
                    Next
                End If
                tb = Nothing
            End If
        Catch ex As Exception
            ghilog(" Lỗi upload xoa ")
        End Try
        End SyncLock
    End Sub

    Public Shared Sub Upload()
        If setting.kiemtraupload Then
            Dim thr As New Threading.Thread(AddressOf Update_online)
            thr.Start()
        End If
    End Sub
End Class
