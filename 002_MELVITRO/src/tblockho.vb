Option Compare Text

Public Class tblockho
    Public Shared Sub Delete(makho As Integer, madichvu As Integer)
        ' This overload removes one makho/madichvu pair, while the overload below removes the
        ' service from every makho.
        runquery("delete from lockho where makho = " & makho & " and madichvu = " & madichvu)
    End Sub
    Public Shared Sub Delete(madichvu As Integer)
        runquery("delete from lockho where madichvu = " & madichvu)
    End Sub
    Public Shared Sub Insert(makho As Integer, madichvu As Integer)
        ' With no column list, the values fill the table's columns in order, with makho first.
        runquery("insert into lockho values (" & makho & " , " & madichvu & " )")
    End Sub
End Class
