' Writes rows to ota_banggia and removes them again by madatphong, so Delete clears every row
' stored under that value.
Option Compare Text
Public Class ota_banggia
    Public Shared Sub Insert(mathuephong As String, madatphong As Integer, maloaiphong As Integer, rateplanid As String, ngay As Date, sotien As Integer)
        ' Single quotes in the text values are doubled, and ngay.Date passes only the day, with
        ' the time part dropped.
        db.runquery("Insert into ota_banggia values ('" & Replace(mathuephong, "'", "''") & "'," & madatphong & "," & maloaiphong & ",'" & Replace(rateplanid, "'", "''") & "',@datetime, " & sotien & ")", ngay.Date)
    End Sub
    Public Shared Sub Delete(madatphong As Integer)
        db.runquery("delete from ota_banggia where madatphong = " & madatphong)
    End Sub
End Class
