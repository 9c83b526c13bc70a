' Queues room types whose availability must be pushed out, as one pending date range per
' maloaiphong in ota_updatephongtrong, and uploads them on a background thread. Merge adds or
' widens the range, then starts ota_upload_sophongtrong. That method reads every pending row,
' sends each period's count through hotellink, and mirrors accepted counts into ota_booking for
' all rate plans of that room type. Insert and Delete change the queue directly, without
' uploading.
Option Compare Text
Public Class ota_updatephongtrong

    Public Shared Sub Insert(ByVal maloaiphong As Integer, ByVal date1 As Date, ByVal date2 As Date)
        db.runquery("Insert into ota_updatephongtrong values (" & maloaiphong & ",@datetime1, @datetime2 )", date1, date2)
    End Sub

    Public Shared Sub Delete(ByVal maloaiphong As Integer)
        db.runquery("delete from ota_updatephongtrong where maloaiphong = " & maloaiphong)
    End Sub
    Public Shared Sub Merge(ByVal maloaiphong As Integer, ByVal date1 As Date, ByVal date2 As Date)
        If license.ota() = True Then
            If db.filltb("select maloaiphong from ota_updatephongtrong where  maloaiphong = " & maloaiphong).Rows.Count > 0 Then
                ' Widens rather than replaces: a stored range of days 5 to 10 merged with 8 to 12
                ' becomes 5 to 12, so no earlier request is dropped.
                db.runquery("Update ota_updatephongtrong  set date1 =iif(date1 < @datetime1 , date1, @datetime1 ) ,  date2 =iif(date2 > @datetime2 , date2, @datetime2 )  where maloaiphong = " & maloaiphong, date1, date2)
            Else
                db.runquery("Insert into ota_updatephongtrong values (" & maloaiphong & ",@datetime1, @datetime2 )", date1, date2)
            End If
            ' The upload runs on its own thread, so Merge returns without waiting, and it
            ' processes the whole queue, not only this room type.
            Dim th As New System.Threading.Thread(AddressOf ota_upload_sophongtrong)
            th.Start()
        End If
    End Sub

    Public Shared Sub ota_upload_sophongtrong()
        Dim tbgoc As DataTable = db.filltb("select * from ota_updatephongtrong")
        If tbgoc.Rows.Count > 0 Then
            Dim hl As New hotellink
            For i As Integer = 0 To tbgoc.Rows.Count - 1
                Dim del As Boolean = False
                Dim maloaiphong As Object = tbgoc.Rows(i)(0)
                Dim date1 As Date = tbgoc.Rows(i)(1)
                Dim date2 As Date = tbgoc.Rows(i)(2)
                ' Lists every rate plan mapped to this room type. The first row's maloaiphongota
                ' goes to the upload, and all rows receive the counts in ota_booking.
                Dim tb As DataTable = db.filltb("select ota_rateplan.maloaiphongota, rateplanid from ota_rateplan inner join ota_loaiphong on ota_rateplan.maloaiphongota = ota_loaiphong.maloaiphongota where maloaiphong = " & tbgoc.Rows(i)(0))
                If tb.Rows.Count > 0 Then
                    Dim maloaiphongota As Object = tb.Rows(0)(0)
                    Dim tbphongtrong As DataTable = loaiphong.return_sophongtrong_ota(maloaiphong, date1, date2)
                    If tbphongtrong.Rows.Count > 0 Then
                        For k As Integer = 0 To tbphongtrong.Rows.Count - 1
                            ' Column 0 is the period start, column 2 its end and column 1 the
                            ' count, matching Merge_phongtrong's parameters. Only periods that
                            ' hotellink accepts are written to ota_booking.
                            If hl.save_phongtrong(tbphongtrong.Rows(k)(0), tbphongtrong.Rows(k)(2), tbphongtrong.Rows(k)(1), maloaiphongota) Then
                                del = True
                                For j As Integer = 0 To tb.Rows.Count - 1
                                    ota_booking.Merge_phongtrong(tbphongtrong.Rows(k)(0), tbphongtrong.Rows(k)(2), tb.Rows(j)(1), tbphongtrong.Rows(k)(1))
                                Next
                            End If
                        Next
                    End If
                End If
                ' One accepted period is enough to drop the whole pending range, unless a later Merge
                ' has widened it meanwhile. When none is accepted, the range stays for the next run.
                If del = True Then db.runquery("delete from ota_updatephongtrong where maloaiphong = @str1 and date1 = @datetime1 and date2 = @datetime2", {maloaiphong.ToString}, {date1, date2})
            Next
        End If
    End Sub

End Class
