Option Compare Text

Public Class tatdien
    Public Shared run As Boolean = False
    Public Shared Sub Insert(idmaster As Integer, idslave As Integer, thoigian As Date)
        ' Deleting first leaves at most one row per idmaster/idslave pair from this method, and
        ' the shared run flag then records that a row was written.
        Delete(idmaster, idslave)
        runquery("insert into tatdien (idmaster, idslave, thoigian) values (@str1, @str2, @datetime1)", {CStr(idmaster), CStr(idslave)}, {thoigian})
        run = True
    End Sub
    Public Shared Sub Delete(idmaster As Integer, idslave As Integer)
        runquery("delete from tatdien where idslave = " & idslave & " and idmaster = " & idmaster)
    End Sub
End Class
