' Keeps the khuvuc table and a remote copy in step. Insert and Update write the local row, raise
' the shared runonline counter and call Upload, which runs Update_online on a new thread when
' kiemtraupload is True. The online column holds the sync state: rows at 0 are inserted remotely,
' rows at 1 are updated remotely, and either becomes 2 once the remote call reports success.
Option Compare Text
Imports System.Threading

Public Class khuvuc
    ''' <summary>
    ''' Column headers for filltb's result; the name header is passed through
    ''' Cac_ham_dung_chung.dich once, when the shared fields are initialised.
    ''' </summary>
    Public Shared _makhuvuc = "Mã khu vực"
    Public Shared _tenkhuvuc = Cac_ham_dung_chung.dich("Tên khu vực")


    Public Shared Function filltb() As DataTable
        Return db.filltb("select makhuvuc as [" & _makhuvuc & "], tenkhuvuc as [" & _tenkhuvuc & "] from khuvuc order by makhuvuc ASC")
    End Function

    Public Shared Sub Update(ByVal tenkhuvuc As String, ByVal makhuvuc As Integer, ByVal phankhu As Integer)
        ' The iif leaves a row that was never uploaded at 0 so it is still inserted remotely; any
        ' other state, including 2, becomes 1 so the change goes out as an update.
        db.runquery("update khuvuc set tenkhuvuc = @str, phankhu = " & phankhu & ", online = iif(online=0,0,1) where makhuvuc = " & makhuvuc, tenkhuvuc)
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Insert(ByVal tenkhuvuc As String, ByVal makhuvuc As Integer, ByVal phankhu As Integer)
        db.runquery("insert into khuvuc (makhuvuc, tenkhuvuc, online, phankhu) values (" & makhuvuc & ",@str, 0 ," & phankhu & " )", tenkhuvuc)
        runonline += 1
        Upload()
    End Sub
    Public Shared Function kiemtra(ByVal makhuvuc As Integer) As Boolean
        If db.filltb("select makhuvuc from khuvuc where makhuvuc = " & makhuvuc).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Sub Delete(ByVal makhuvuc As Integer)
        db.runquery("delete from khuvuc where makhuvuc = " & makhuvuc)
        ' Unlike Insert and Update, this neither raises runonline nor calls Upload; the table name
        ' and where clause go to xoa.Insert instead.
        xoa.Insert(" khuvuc ", " where makhuvuc = " & makhuvuc)
    End Sub
    ''' <summary>
    ''' Starts at 1 so the first Update_online call always runs its query.
    ''' </summary>
    Public Shared runonline = 1


#Region "UPLOAD"
    Public Shared Sub Update_online()
        Dim makhuvuc = 0
        Try


            If runonline > 0 Then
                Dim dt = db.filltb("select * from khuvuc where online <> 2 order by makhuvuc desc")
                ' Reset to the pending count and lowered once per success, so it reaches 0 only
                ' when every row synced; a failure leaves it positive for the next run.
                runonline = dt.Rows.Count
                If dt.Rows.Count > 0 Then
                    Dim tenkhuvuc, phankhu As Object
                    For i = 0 To dt.Rows.Count - 1
                        makhuvuc = dt.Rows(i).Item("makhuvuc")
                        tenkhuvuc = dt.Rows(i).Item("tenkhuvuc")
                        phankhu = dt.Rows(i).Item("phankhu")
                        If dt.Rows(i).Item("online") = 1 Then
                            If dbonline.runquery_online("update " & license.lic.idonline & "_khuvuc set tenkhuvuc = @str, phankhu = " & phankhu & " where makhuvuc = " & makhuvuc & " and online = " & license.lic.idonline, tenkhuvuc) Then
                                db.runquery("update khuvuc set online = 2 where makhuvuc = " & makhuvuc)
                                runonline -= 1
                            End If
                        Else
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_khuvuc (`makhuvuc`, `tenkhuvuc`, `online`, `phankhu`) values (" & makhuvuc & ",@str, " & license.lic.idonline & ", " & phankhu & ")", tenkhuvuc) Then
                                db.runquery("update khuvuc set online = 2 where makhuvuc = " & makhuvuc)
                                runonline -= 1
                            End If
                        End If
                    Next
                End If
                dt = Nothing
            End If
        Catch ex As Exception
            ' An exception ends the loop, and rows not yet reached stay unsynced for a later run;
            ' the log names the last makhuvuc read.
            ghilog(" Lỗi upload khuvuc makhuvuc : " & makhuvuc)
        End Try
    End Sub
    Public Shared Sub Upload()
        If kiemtraupload = True Then
            Dim t As New Thread(AddressOf khuvuc.Update_online)
            t.Start()
        End If
    End Sub
#End Region
End Class
