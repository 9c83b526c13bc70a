' Keeps one ota_booking row per day and rate plan, holding phongtrong, gia1dem, giathemnguoilon,
' giathemtreem, sodemtoithieu, sodemtoida, cta, ctd, stopsell and releaseperiod, and lets callers
' set any one of those over a date range. Each Merge_ method walks the range one day at a time and
' checks whether a row for that day and rate plan exists. It then calls its own Update_ method to
' change just that column, or its Insert_ method to create the row with defaults elsewhere.
' Setting several fields for one day therefore builds a single row: the first call inserts it and
' later calls update it.
Option Compare Text
Public Class ota_booking
    ''' <summary>
    ''' Values go in table column order: date, rate plan, then the ten integers in parameter order.
    ''' The SQL names no columns, so it depends on that order. No existence check is made, so
    ''' calling this for a day and rate plan already present tries to add a second row.
    ''' </summary>
    Public Shared Sub Insert(ngay As Date, rateplanid As String, phongtrong As Integer, gia1dem As Integer, giathemnguoilon As Integer, giathemtreem As Integer, sodemtoithieu As Integer, sodemtoida As Integer, cta As Integer, ctd As Integer, stopsell As Integer, releaseporiod As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', " & phongtrong & ", " & gia1dem & ", " & giathemnguoilon & ", " & giathemtreem & ", " & sodemtoithieu & ", " & sodemtoida & ", " & cta & ", " & ctd & ", " & stopsell & ", " & releaseporiod & ")", ngay.Date)
    End Sub
    ''' <summary>
    ''' Creates the row with phongtrong set and every other field at a default. The prices and the
    ''' last four fields get 0, sodemtoithieu gets 1 and sodemtoida gets 99. Each Insert_ method
    ''' below uses these same defaults and differs only in which position takes its argument.
    ''' </summary>
    Public Shared Sub Insert_phongtrong(ngay As Date, rateplanid As String, phongtrong As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', " & phongtrong & ", 0, 0, 0, 1, 99, 0, 0, 0, 0)", ngay.Date)
    End Sub
    ''' <summary>
    ''' Changes only phongtrong, and only on an existing row; when no row matches, nothing is
    ''' written, so Merge_phongtrong checks for the row first.
    ''' </summary>
    Public Shared Sub Update_phongtrong(ngay As Date, rateplanid As String, phongtrong As Integer)
        db.runquery("update ota_booking set phongtrong = " & phongtrong & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Sets phongtrong on every day from tu to den inclusive, creating missing rows. Both ends are
    ''' cut to midnight, so the time of day does not shift the range: tu at 22:00 and den at 01:00
    ''' two days later still gives three iterations. If den falls before tu, nothing happens.
    ''' </summary>
    Public Shared Sub Merge_phongtrong(tu As Date, den As Date, rateplanid As String, phongtrong As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            ' The lookup only needs to know whether a row exists, so it selects ngay alone and
            ' counts the rows returned.
            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_phongtrong(thamchieu, rateplanid, phongtrong)
            Else
                Insert_phongtrong(thamchieu, rateplanid, phongtrong)
            End If
            ' Advances exactly one day; the loop variable stays at midnight because it started
            ' there.
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub


    ''' <summary>
    ''' Puts gia1dem in the fourth value, with phongtrong left at 0.
    ''' </summary>
    Public Shared Sub Insert_gia1dem(ngay As Date, rateplanid As String, gia1dem As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', 0, " & gia1dem & ", 0, 0, 1, 99, 0, 0, 0, 0)", ngay.Date)
    End Sub
    Public Shared Sub Update_gia1dem(ngay As Date, rateplanid As String, gia1dem As Integer)
        db.runquery("update ota_booking set gia1dem = " & gia1dem & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Same day-by-day update-or-insert walk as Merge_phongtrong, applied to gia1dem. A row created
    ''' here has phongtrong 0, so setting a price before availability leaves that day at zero rooms
    ''' until Merge_phongtrong runs.
    ''' </summary>
    Public Shared Sub Merge_gia1dem(tu As Date, den As Date, rateplanid As String, gia1dem As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_gia1dem(thamchieu, rateplanid, gia1dem)
            Else
                Insert_gia1dem(thamchieu, rateplanid, gia1dem)
            End If
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub

    ''' <summary>
    ''' Puts giathemnguoilon in the fifth value; the rest take the defaults of Insert_phongtrong.
    ''' </summary>
    Public Shared Sub Insert_giathemnguoilon(ngay As Date, rateplanid As String, giathemnguoilon As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', 0, 0, " & giathemnguoilon & ", 0, 1, 99, 0, 0, 0, 0)", ngay.Date)
    End Sub
    Public Shared Sub Update_giathemnguoilon(ngay As Date, rateplanid As String, giathemnguoilon As Integer)
        db.runquery("update ota_booking set giathemnguoilon = " & giathemnguoilon & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Same walk as Merge_phongtrong for giathemnguoilon; rows it creates start with phongtrong and
    ''' gia1dem at 0.
    ''' </summary>
    Public Shared Sub Merge_giathemnguoilon(tu As Date, den As Date, rateplanid As String, giathemnguoilon As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_giathemnguoilon(thamchieu, rateplanid, giathemnguoilon)
            Else
                Insert_giathemnguoilon(thamchieu, rateplanid, giathemnguoilon)
            End If
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub

    ''' <summary>
    ''' Puts giathemtreem in the sixth value, other fields defaulted.
    ''' </summary>
    Public Shared Sub Insert_giathemtreem(ngay As Date, rateplanid As String, giathemtreem As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', 0, 0, 0, " & giathemtreem & ", 1, 99, 0, 0, 0, 0)", ngay.Date)
    End Sub
    Public Shared Sub Update_giathemtreem(ngay As Date, rateplanid As String, giathemtreem As Integer)
        db.runquery("update ota_booking set giathemtreem = " & giathemtreem & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Same day-by-day walk, setting giathemtreem.
    ''' </summary>
    Public Shared Sub Merge_giathemtreem(tu As Date, den As Date, rateplanid As String, giathemtreem As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_giathemtreem(thamchieu, rateplanid, giathemtreem)
            Else
                Insert_giathemtreem(thamchieu, rateplanid, giathemtreem)
            End If
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub

    ''' <summary>
    ''' Here the argument replaces the default 1 in the seventh value, while sodemtoida still gets
    ''' 99.
    ''' </summary>
    Public Shared Sub Insert_sodemtoithieu(ngay As Date, rateplanid As String, sodemtoithieu As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', 0, 0, 0, 0 , " & sodemtoithieu & ", 99, 0, 0, 0, 0)", ngay.Date)
    End Sub
    Public Shared Sub Update_sodemtoithieu(ngay As Date, rateplanid As String, sodemtoithieu As Integer)
        db.runquery("update ota_booking set sodemtoithieu = " & sodemtoithieu & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Same day-by-day walk, setting sodemtoithieu.
    ''' </summary>
    Public Shared Sub Merge_sodemtoithieu(tu As Date, den As Date, rateplanid As String, sodemtoithieu As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_sodemtoithieu(thamchieu, rateplanid, sodemtoithieu)
            Else
                Insert_sodemtoithieu(thamchieu, rateplanid, sodemtoithieu)
            End If
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub

    ''' <summary>
    ''' The argument takes the eighth value in place of 99, while sodemtoithieu keeps its default of
    ''' 1.
    ''' </summary>
    Public Shared Sub Insert_sodemtoida(ngay As Date, rateplanid As String, sodemtoida As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', 0, 0, 0, 0 , 1,  " & sodemtoida & ", 0, 0, 0, 0)", ngay.Date)
    End Sub
    Public Shared Sub Update_sodemtoida(ngay As Date, rateplanid As String, sodemtoida As Integer)
        db.runquery("update ota_booking set sodemtoida = " & sodemtoida & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Same day-by-day walk, setting sodemtoida.
    ''' </summary>
    Public Shared Sub Merge_sodemtoida(tu As Date, den As Date, rateplanid As String, sodemtoida As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_sodemtoida(thamchieu, rateplanid, sodemtoida)
            Else
                Insert_sodemtoida(thamchieu, rateplanid, sodemtoida)
            End If
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub

    ''' <summary>
    ''' Puts cta in the ninth value, other fields defaulted.
    ''' </summary>
    Public Shared Sub Insert_cta(ngay As Date, rateplanid As String, cta As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', 0, 0, 0, 0 , 1, 99,  " & cta & ", 0, 0, 0)", ngay.Date)
    End Sub
    Public Shared Sub Update_cta(ngay As Date, rateplanid As String, cta As Integer)
        db.runquery("update ota_booking set cta = " & cta & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Same day-by-day walk, setting cta.
    ''' </summary>
    Public Shared Sub Merge_cta(tu As Date, den As Date, rateplanid As String, cta As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_cta(thamchieu, rateplanid, cta)
            Else
                Insert_cta(thamchieu, rateplanid, cta)
            End If
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub

    ''' <summary>
    ''' Puts ctd in the tenth value, other fields defaulted.
    ''' </summary>
    Public Shared Sub Insert_ctd(ngay As Date, rateplanid As String, ctd As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', 0, 0, 0, 0 , 1, 99, 0, " & ctd & ", 0, 0)", ngay.Date)
    End Sub
    Public Shared Sub Update_ctd(ngay As Date, rateplanid As String, ctd As Integer)
        db.runquery("update ota_booking set ctd = " & ctd & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Same day-by-day walk, setting ctd.
    ''' </summary>
    Public Shared Sub Merge_ctd(tu As Date, den As Date, rateplanid As String, ctd As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_ctd(thamchieu, rateplanid, ctd)
            Else
                Insert_ctd(thamchieu, rateplanid, ctd)
            End If
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub

    ''' <summary>
    ''' Puts stopsell in the eleventh value, other fields defaulted.
    ''' </summary>
    Public Shared Sub Insert_stopsell(ngay As Date, rateplanid As String, stopsell As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', 0, 0, 0, 0 , 1, 99, 0, 0 , " & stopsell & ", 0)", ngay.Date)
    End Sub
    Public Shared Sub Update_stopsell(ngay As Date, rateplanid As String, stopsell As Integer)
        db.runquery("update ota_booking set stopsell = " & stopsell & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Same day-by-day walk, setting stopsell.
    ''' </summary>
    Public Shared Sub Merge_stopsell(tu As Date, den As Date, rateplanid As String, stopsell As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_stopsell(thamchieu, rateplanid, stopsell)
            Else
                Insert_stopsell(thamchieu, rateplanid, stopsell)
            End If
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub

    ''' <summary>
    ''' The argument fills the last value, the column that Update_releaseperiod names releaseperiod.
    ''' Because the insert is positional, the Insert parameter spelled releaseporiod still lands in
    ''' that column.
    ''' </summary>
    Public Shared Sub Insert_releaseperiod(ngay As Date, rateplanid As String, releaseperiod As Integer)
        db.runquery("Insert into ota_booking values (@datetime, '" & Replace(rateplanid, "'", "''") & "', 0, 0, 0, 0 , 1, 99, 0, 0 , 0 , " & releaseperiod & ")", ngay.Date)
    End Sub
    Public Shared Sub Update_releaseperiod(ngay As Date, rateplanid As String, releaseperiod As Integer)
        db.runquery("update ota_booking set releaseperiod = " & releaseperiod & " where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", ngay.Date)
    End Sub
    ''' <summary>
    ''' Like the other walks, this issues one lookup and one write per day, so a thirty-day range
    ''' costs sixty statements.
    ''' </summary>
    Public Shared Sub Merge_releaseperiod(tu As Date, den As Date, rateplanid As String, releaseperiod As Integer)
        Dim thamchieu As Date = tu.Date
        Do While thamchieu <= den.Date

            If db.filltb("select ngay from ota_booking where ngay = @datetime and rateplanid = '" & Replace(rateplanid, "'", "''") & "'", thamchieu.Date).Rows.Count > 0 Then
                Update_releaseperiod(thamchieu, rateplanid, releaseperiod)
            Else
                Insert_releaseperiod(thamchieu, rateplanid, releaseperiod)
            End If
            thamchieu += New TimeSpan(1, 0, 0, 0)
        Loop
    End Sub

End Class
