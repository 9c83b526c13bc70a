' Links a price code and a room type maloaiphong1 to a second room type maloaiphong2. Every
' lookup, update and delete keys on the pair (magiakhach, maloaiphong1), and nothing here is
' uploaded online.
Imports Raltavik
Public Class giatheokhach
    Shared Function filltb() As DataTable
        filltb = db.filltb("select * from giatheokhach")
    End Function
    Shared Sub Update(maloaiphong1 As Integer, magiakhach As Integer, maloaiphong2 As Integer)
        ' Affects no rows when the pair is absent, so kiemtra shows whether Insert is needed
        ' instead.
        db.runquery("update giatheokhach set maloaiphong2 = " & maloaiphong2 & " where magiakhach = " & magiakhach & " and maloaiphong1 = " & maloaiphong1)
    End Sub
    Shared Sub Insert(maloaiphong1 As Integer, magiakhach As Integer, maloaiphong2 As Integer)
        ' Values are positional, so the table's columns must run maloaiphong1, magiakhach,
        ' maloaiphong2.
        db.runquery("insert into giatheokhach values (" & maloaiphong1 & "," & magiakhach & "," & maloaiphong2 & ")")
    End Sub
    Shared Function kiemtra(maloaiphong1 As Integer, magiakhach As Integer) As Boolean
        If db.filltb("select magiakhach from giatheokhach where magiakhach = " & magiakhach & " and maloaiphong1 = " & maloaiphong1).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Shared Sub Delete(maloaiphong1 As Integer, magiakhach As Integer)
        db.runquery("delete from giatheokhach where magiakhach = " & magiakhach & " and maloaiphong1 = " & maloaiphong1)
    End Sub


End Class
