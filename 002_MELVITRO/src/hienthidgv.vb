' Keeps six text settings per tenbaocao in the hienthidgv table. The constructor loads the first
' matching row. If there is none, it sets every field to an empty string and inserts a row with
' those values. Updateviewrong and the shared Update write back only view and rong, matched by
' tenbaocao.
Option Compare Text

Public Class hienthidgv
    Public tenbaocao, view, rong, sapxep, head, foot As String
    Public Shared Sub Insert(ByVal tenbaocao As String, ByVal view As String, ByVal rong As String, ByVal sapxep As String, ByVal head As String, ByVal foot As String)
        ' There is no column list, so values land by table column order. This must match the
        ' positions the constructor reads: tenbaocao, view, rong, sapxep, head, foot.
        runquery("insert into hienthidgv values (@str1, @str2, @str3, @str4, @str5, @str6)", {tenbaocao, view, rong, sapxep, head, foot})
    End Sub

    Public Sub Insert()
        runquery("insert into hienthidgv values (@str1, @str2, @str3, @str4, @str5, @str6)", {tenbaocao, view, rong, sapxep, head, foot})
    End Sub

    Public Shared Sub Update(ByVal tenbaocao As String, ByVal view As String, rong As String)
        runquery("UPDATE hienthidgv set `view` = @str1, `rong` = @str2 where `tenbaocao` = @str3", {view, rong, tenbaocao})

    End Sub

    Public Sub Updateviewrong()
        runquery("UPDATE hienthidgv set `view` = @str1 , `rong` = @str2 where `tenbaocao` =  @str3 ", {view, rong, tenbaocao})
    End Sub
    Public Sub New(ByVal tenbaocao As String)
        Dim tb As DataTable = filltb("select * from hienthidgv where tenbaocao = @str", tenbaocao)
        If tb.Rows.Count > 0 Then
            Me.tenbaocao = tenbaocao
            ' Columns are read by position 1 to 5, so reordering the table changes which field
            ' gets which value.
            view = tb.Rows(0)(1)
            rong = tb.Rows(0)(2)
            sapxep = tb.Rows(0)(3)
            head = tb.Rows(0)(4)
            foot = tb.Rows(0)(5)

        Else
            Me.tenbaocao = tenbaocao
            view = ""
            rong = ""
            sapxep = ""
            head = ""
            foot = ""
            ' Writes the empty defaults so the next lookup finds a row.
            Insert()
        End If
    End Sub
End Class
