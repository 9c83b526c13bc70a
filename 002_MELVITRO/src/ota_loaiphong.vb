' Translates between maloaiphong and maloaiphongota in either direction through the ota_loaiphong
' table.
Option Compare Text
Public Class ota_loaiphong

    Public Shared Function return_maloaiphong(ByVal maloaiphongota As String) As String
        Dim tb As DataTable = db.filltb("select maloaiphong from ota_loaiphong where maloaiphongota = '" & Replace(maloaiphongota, "'", "''") & "'")
        If tb.Rows.Count > 0 Then
            Return tb.Rows(0)(0)
        Else
            ' With no match, the Integer 0 is converted to the String "0" instead of raising an
            ' error. Only the first matching row is used.
            Return 0
        End If

    End Function
    Public Shared Function return_maloaiphongota(ByVal maloaiphong As String) As String
        Dim tb As DataTable = db.filltb("select maloaiphongota from ota_loaiphong where maloaiphong = '" & Replace(maloaiphong, "'", "''") & "'")
        If tb.Rows.Count > 0 Then
            Return tb.Rows(0)(0)
        Else
            Return 0
        End If

    End Function

End Class
