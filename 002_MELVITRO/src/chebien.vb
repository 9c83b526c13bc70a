''' <summary>
''' Static helpers that keep the chebien table in step by building SQL text and passing it to
''' db.runquery, with soluong formatted through doubletostring. Rows are addressed by masanpham, or
''' by the masanpham and manguyenlieu pair. Update_gopmahang replaces mahang2 with mahang in both
''' key columns, one statement after the other.
''' </summary>
Public Class chebien
    Shared Sub Delete(masanpham As Integer)
        db.runquery("delete from chebien where masanpham = " & masanpham)
    End Sub
    Shared Sub Insert(masanpham As Integer, manguyenlieu As Integer, soluong As Double)
        db.runquery("insert into chebien values (" & masanpham & "," & manguyenlieu & "," & doubletostring(soluong) & ")")
    End Sub
    Shared Sub Update(masanpham As Integer, manguyenlieu As Integer, soluong As Double)
        db.runquery("update chebien set soluong = " & doubletostring(soluong) & " where masanpham = " & masanpham & " and manguyenlieu = " & manguyenlieu)
    End Sub
    Shared Sub Delete(masanpham As Integer, manguyenlieu As Integer)
        db.runquery("delete from chebien where masanpham = " & masanpham & " and manguyenlieu = " & manguyenlieu)
    End Sub
    Shared Sub Update_gopmahang(mahang As Integer, mahang2 As Integer)
        db.runquery("update chebien set masanpham = " & mahang & " where masanpham = " & mahang2)
        db.runquery("update chebien set manguyenlieu = " & mahang & " where manguyenlieu = " & mahang2)
    End Sub
End Class
