''' <summary>
''' Stores rows of the docuakhach table, each linked to a stay record through mathuephong and given
''' a generated id. Instances carry one row for Insert and the full Update. The shared members list
''' rows, change only the status, or delete by id or by stay.
''' </summary>
Public Class docuakhach
    Public id, tinhtrang As Int32
    Public mathuephong, tendo As String



    Sub New(id As Int32, mathuephong As String, tendo As String, tinhtrang As Int32)
        Me.id = id
        Me.mathuephong = mathuephong
        Me.tendo = tendo
        Me.tinhtrang = tinhtrang
    End Sub

    ''' <summary>
    ''' wheresql is pasted between the joins and the order by, so it must be empty or start with
    ''' where. makh comes from nhom_khach through the stay's hd_thue and is null when no group row
    ''' matches.
    ''' </summary>
    Public Shared Function filltb(wheresql As String) As DataTable
        Return db.filltb("select id, mathuephong, tendo, tinhtrang, makh from (docuakhach left join thue_phong on docuakhach.mathuephong = thue_phong.hd_thue) left join nhom_khach on nhom_khach.ma_thue_phong = thue_phong.hd_thue " & wheresql & " order by id desc")
    End Function

    Public Function Insert() As Int32
        Dim query As String = "insert into docuakhach (mathuephong, tendo, tinhtrang) values ( @str1, @str2, " & tinhtrang & ")"
        ' Returns the id generated for the new row; this instance's id field is left unchanged.
        Return CInt(db.queryinsertreturnID(query, {mathuephong, tendo}))
    End Function

    Public Sub Update()
        Dim query As String = "update docuakhach set mathuephong = @str1, tendo = @str2, tinhtrang = " & tinhtrang & " where id = " & id
        db.runquery(query, {mathuephong, tendo})
    End Sub

    Public Shared Sub Update(id As Int32, tinhtrang As Int32)
        db.runquery("Update docuakhach set tinhtrang = " & tinhtrang & " where id = " & id)
    End Sub

    Shared Sub Delete(id As Int32)
        runquery("Delete from docuakhach where id = " & id)
    End Sub

    Shared Sub Delete(mathuephong As String)
        runquery("Delete from docuakhach where mathuephong = @str1", {mathuephong})
    End Sub
End Class
