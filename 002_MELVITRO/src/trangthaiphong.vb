' Reads the room status table; the two strings match its column names.
Option Compare Text
Public Class trangthaiphong
    Public Shared _trangthai = "trangthai", _noidung = "noidung"
    Public Shared Function filltb() As DataTable
        Return db.filltb("select * from trangthaiphong")
    End Function
End Class
