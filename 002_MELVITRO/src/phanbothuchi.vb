' Spreads an income or expense (mathuchi) over dated phanbothuchi rows, one per day when
' loaithuchi is 0, one per month when it is 1, and one otherwise, each with the rounded average
' amount. Every write raises runonline and calls Upload, which starts Update_online on a new
' thread when setting.kiemtraupload is on. khoaupload lets only one upload pass run at a time, and
' khoadem guards the counter.
Option Compare Text
Imports System.Data
Public Class phanbothuchi
    Public Shared runonline = 1
    Private Shared ReadOnly khoaupload As New Object
    Private Shared ReadOnly khoadem As New Object
    Shared Sub Insert(mathuchi As Integer, loaithuchi As Integer, tu As DateTime, den As DateTime, tongtien As Integer)
        Dim songay As Integer
        Dim tienbinhquan As Integer
        Dim theongay As DateTime
        Dim denngay As DateTime
        Dim i As Integer
        i = 1
        songay = 1
        tienbinhquan = tongtien
        If loaithuchi = 0 Then
            ' Days are counted inclusively. For example, tu 1 Jan and den 3 Jan give 3 days, and
            ' 1000 becomes 333 per row because the Double quotient is rounded into an Integer. den
            ' must not precede tu.
            songay = (den.Date - tu.Date).TotalDays + 1
            tienbinhquan = tongtien / songay
            i = songay
            tu = tu.Date

        ElseIf loaithuchi = 1 Then
            ' Months are counted inclusively, and both ends move to their month's last day. For
            ' example, tu 15 Jan and den 10 Mar give 3 months, and 900 becomes 300 on 31 Jan, end
            ' of Feb and 31 Mar.
            i = ((den.Date.Year - tu.Date.Year) * 12) + den.Month - tu.Month + 1
            tienbinhquan = tongtien / i
            tu = New DateTime(tu.Year, tu.Month, 1)
            tu = tu.AddMonths(1) - New TimeSpan(1, 0, 0, 0)
            den = New DateTime(den.Year, den.Month, 1)
            den = den.AddMonths(1) - New TimeSpan(1, 0, 0, 0)
        End If
        ' The loop writes every row but the last from tu, and the last row is always written at
        ' den below, so a single period writes only that row.
        While i > 1
            db.runquery("insert into phanbothuchi values (" & mathuchi & "," & loaithuchi & ", @datetime, " & tienbinhquan & ",  0 )", tu.Date)
            i -= 1
            If loaithuchi = 0 Then
                tu = tu.Date + New TimeSpan(1, 0, 0, 0)
            ElseIf loaithuchi = 1 Then
                tu = New DateTime(tu.Year, tu.Month, 1)
                ' Stepping from the month's first day keeps the date on the month end, as 31 Jan,
                ' 28 or 29 Feb, then 31 Mar.
                tu = tu.AddMonths(2) - New TimeSpan(1, 0, 0, 0)
            End If
        End While
        db.runquery("insert into phanbothuchi values (" & mathuchi & "," & loaithuchi & ", @datetime, " & tienbinhquan & ",  0 )", den.Date)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Shared Sub Update(mathuchi As Integer, loaithuchi As Integer, tu As DateTime, den As DateTime, tongtien As Integer)
        ' Delete and Insert each already raise the counter and start an upload, and khoaupload
        ' serializes the resulting passes.
        Delete(mathuchi)
        Insert(mathuchi, loaithuchi, tu, den, tongtien)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Shared Sub Delete(mathuchi As Integer)
        db.runquery("delete from phanbothuchi where mathuchi = " & mathuchi)
        xoa.Insert(" phanbothuchi ", " where mathuchi = " & mathuchi)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    Shared Sub Update_online()
        Dim dt As DataTable
        Dim i As Integer
        Dim mathuchi As Integer = 0
        Dim loaithuchi As String
        Dim thoigian, binhquan As Object
        SyncLock khoaupload
        Try
            If runonline > 0 Then
                dt = db.filltb("select * from phanbothuchi where online <> 2 order by thoigian desc")
                SyncLock khoadem
                    runonline = dt.Rows.Count
                End SyncLock
                If dt.Rows.Count > 0 Then
                    For i = 0 To dt.Rows.Count - 1
                        ' Columns are read by position, so mathuchi, loaithuchi, thoigian and
                        ' binhquan must be the table's first four. mathuchi together with thoigian
                        ' identifies a row both locally and remotely.
                        mathuchi = dt.Rows(i)(0)
                        loaithuchi = dt.Rows(i)(1).ToString
                        thoigian = dt.Rows(i)(2)
                        binhquan = dt.Rows(i)(3)
                        If dt.Rows(i)("online") = 1 Then
                            If dbonline.runquery_online("update " & license.lic.idonline & "_phanbothuchi set  loaithuchi = " & loaithuchi & " , binhquan = " & binhquan & " where mathuchi = " & mathuchi & " and thoigian = @datetime ", thoigian) Then
                                db.runquery("update phanbothuchi set online = 2 where mathuchi = " & mathuchi & " and  thoigian = @datetime ", thoigian)
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        Else
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_phanbothuchi values (" & mathuchi & "," & loaithuchi & ", @datetime, " & binhquan & ", " & license.lic.idonline & " )", thoigian) Then
                                db.runquery("update phanbothuchi set online = 2 where mathuchi = " & mathuchi & " and  thoigian = @datetime ", thoigian)
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        End If
                    Next

                End If
                dt = Nothing
            End If
        Catch ex As Exception
            ghilog(" Lỗi upload phong maphong : " & mathuchi & ex.ToString)
        End Try
        End SyncLock
    End Sub
    Shared Sub Upload()
        If setting.kiemtraupload Then
            Dim threadupphong As New System.Threading.Thread(AddressOf Update_online)
            threadupphong.Start()
        End If
    End Sub

End Class
