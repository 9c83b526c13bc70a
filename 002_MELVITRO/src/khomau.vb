''' <summary>
''' Stores a stock quantity per madichvu and makho in table khomau. Each shared method builds one
''' SQL statement for db.runquery.
''' </summary>
Public Class khomau
    Public Shared Sub Insert(ByVal madichvu As Integer, ByVal soluong As Double, ByVal makho As Integer)
        ' There is no column list, so the values are matched to the table's columns by position:
        ' madichvu, soluong, makho.
        db.runquery("insert into khomau values (" & madichvu & "," & doubletostring(soluong) & "," & makho & ")")


    End Sub
    Public Shared Sub Update(ByVal madichvu As Integer, ByVal soluong As Double, ByVal makho As Integer)
        db.runquery("update khomau set soluong = " & doubletostring(soluong) & " where madichvu = " & madichvu & " and makho = " & makho)
    End Sub
    Public Shared Sub Delete(ByVal madichvu As Integer, ByVal makho As Double)
        db.runquery("delete from khomau where madichvu = " & madichvu & " and makho = " & makho)
    End Sub

    Public Shared Sub Delete(ByVal makho As Double)
        db.runquery("delete from khomau where makho = " & makho)
    End Sub

End Class
