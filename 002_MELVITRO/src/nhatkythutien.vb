Option Compare Text
Imports System.Data

''' <summary>
''' Logs each cash collection in nhat_ky_thu_tien and uploads new or changed entries to the matching
''' server table, identifying each entry by its timestamp.
''' </summary>
Public Class nhatkythutien

    Public Shared runonline As Object = 1
    Private Shared ReadOnly khoaupload As New Object
    Private Shared ReadOnly khoadem As New Object

    ''' <summary>
    ''' Values go in by position: time, sonoconton, tongdoanhthu, thu, taikhoannv, conno,
    ''' taikhoanthu, then online 0. Update_online reads them back by the same positions 0 to 6.
    ''' </summary>
    Public Shared Sub Insert(ByVal thoigian As Date, ByVal sonoconton As Double, ByVal tongdoanhthu As Double, ByVal thu As Double, ByVal taikhoannv As String, ByVal conno As Double, ByVal taikhoanthu As String)
        runquery("insert into nhat_ky_thu_tien values (@datetime," & doubletostring(sonoconton) & " , " & doubletostring(tongdoanhthu) & " , " & doubletostring(thu) & " ,'" & chuoisql(taikhoannv) & "'," & doubletostring(conno) & ",'" & chuoisql(taikhoanthu) & "', 0) ", thoigian)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub

    Private Shared Function chuoisql(ByVal giatri As String) As String
        If giatri Is Nothing Then Return giatri
        Return giatri.Replace("'", "''")
    End Function

    Public Shared Sub Update_online()
        ' Timestamp of the row in progress, which is also its key, kept for the log line.
        Dim date_ As Date = Nothing
        SyncLock khoaupload
        Try
            If runonline > 0 Then
                Dim dtb As DataTable = filltb("select * from nhat_ky_thu_tien where online <> 2 order by date desc")
                SyncLock khoadem
                    runonline = dtb.Rows.Count
                End SyncLock
                If dtb.Rows.Count > 0 Then
                    Dim sonocu, nvthu, tienthu, conno As Object
                    Dim nhanvien, nguoithu As String
                    For i As Integer = 0 To dtb.Rows.Count - 1
                        date_ = dtb.Rows(i)(0)
                        ' Numbers become text with the invariant culture so the SQL always gets a
                        ' dot as decimal separator, e.g. 1234.5 stays "1234.5" even under a locale
                        ' that writes 1234,5.
                        sonocu = Convert.ToString(dtb.Rows(i)(1), System.Globalization.CultureInfo.InvariantCulture)
                        nvthu = Convert.ToString(dtb.Rows(i)(2), System.Globalization.CultureInfo.InvariantCulture)
                        tienthu = Convert.ToString(dtb.Rows(i)(3), System.Globalization.CultureInfo.InvariantCulture)
                        nhanvien = dtb.Rows(i)(4).ToString
                        conno = Convert.ToString(dtb.Rows(i)(5), System.Globalization.CultureInfo.InvariantCulture)
                        nguoithu = dtb.Rows(i)(6).ToString
                        If dtb.Rows(i)("online") = 1 Then
                            ' The server row is found by its date, so two entries with the same
                            ' timestamp would match the same server row.
                            If dbonline.runquery_online(("UPDATE `" & lic.idonline & "_nhat_ky_thu_tien` SET `so_no_cu`= " & sonocu & ",`nv_thu`=" & nvthu & ",`tien_thu`=" & tienthu & ",`nhan_vien`= @str1 ,`con_no`=" & conno & ",`nguoi_thu_tien`= @str2,`online`=" & lic.idonline & " WHERE `date`= @datetime1"), {nhanvien, nguoithu}, {date_}) Then
                                ' The local row is also matched by date, so every local entry with
                                ' that timestamp is marked synced.
                                runquery("update nhat_ky_thu_tien set online = 2 where date = @datetime", date_)
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        Else
                            If dbonline.runquery_online("INSERT INTO `" & lic.idonline & "_nhat_ky_thu_tien`(`date`, `so_no_cu`, `nv_thu`, `tien_thu`, `nhan_vien`, `con_no`, `nguoi_thu_tien`, `online`) VALUES (@datetime1," & sonocu & "," & nvthu & "," & tienthu & ",@str1," & conno & ",@str2," & lic.idonline & ")", {nhanvien, nguoithu}, {date_}) Then
                                runquery("update nhat_ky_thu_tien set online = 2 where date = @datetime", date_)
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
            ' Unlike the other tables, the log line also carries the full exception text.
            ghilog(" Lỗi upload nhat_ky thu tiền date : " & date_.ToString & ex.ToString)
        End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' Same gate as the other tables: nothing runs while kiemtraupload is false, and pending rows
    ''' keep their online flag for a later pass.
    ''' </summary>
    Public Shared Sub Upload()
        If kiemtraupload Then
            Dim t As New System.Threading.Thread(AddressOf Update_online)
            t.Start()
        End If
    End Sub
End Class
