' Reads ota_rateplan to map a rateplanid to its maloaiphongota, or a maloaiphongota to a
' rateplanid.
Option Compare Text
Public Class ota_rateplan


    Public Shared Function return_maloaiphongota(ByVal rateplanid As String) As String
        ' Only the first row is read, and with no match Rows(0) throws, so the key must already
        ' exist.
        Return db.filltb("select maloaiphongota from ota_rateplan where rateplanid = '" & Replace(rateplanid, "'", "''") & "'").Rows(0)(0)
    End Function
    Public Shared Function return_rateplan(ByVal maloaiphongota As String) As String
        Return db.filltb("select rateplanid from ota_rateplan where maloaiphongota = '" & Replace(maloaiphongota, "'", "''") & "'").Rows(0)(0)
    End Function
End Class
