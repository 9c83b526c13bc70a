' Insert, update, delete and existence check on the loaichiphi table by its integer key; unlike
' khuvuc, nothing here raises a counter or starts an upload.
Option Compare Text

Public Class loaichiphi
    Public Shared _maloaichiphi = "maloaichiphi"
    Public Shared _tenloaichiphi = "loaichiphi"

    Public Shared Function filltb() As DataTable
        Return db.filltb("select * from loaichiphi")
    End Function
    Public Shared Sub Insert(ByVal maloaichiphi As Integer, ByVal tenloaichiphi As String)
        ' The name is passed as parameter @str; no sync state column is written.
        db.runquery("insert into loaichiphi (maloaichiphi, loaichiphi ) values (" & maloaichiphi & ",@str)", tenloaichiphi)
    End Sub
    Public Shared Sub Update(ByVal maloaichiphi As Integer, ByVal tenloaichiphi As String)
        db.runquery("update loaichiphi set loaichiphi = @str where maloaichiphi = " & maloaichiphi, tenloaichiphi)
    End Sub
    Public Shared Sub Delete(ByVal maloaichiphi As Integer)
        db.runquery("delete from loaichiphi where maloaichiphi = " & maloaichiphi)
    End Sub
    Public Shared Function kiemtra(ByVal maloaichiphi As Integer) As Boolean
        ' True when any row has the key; zero matching rows gives False.
        If db.filltb("select maloaichiphi from loaichiphi where maloaichiphi = " & maloaichiphi).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
