' Maintains hinhthucthanhtoan rows keyed by mangoaite, each with a tygia and a loaitien. tygia is
' formatted through doubletostring on insert and update. Delete refuses to remove a mangoaite that
' any hoa_don_tra_phong row still uses, showing a thongbao message instead.
Option Compare Text

Public Class hinhthucthanhtoan
    Public Shared Sub Insert(ByVal mangoaite As String, ByVal tygia As Double, ByVal loaitien As Integer)
        runquery("insert into hinhthucthanhtoan ( tygia,mangoaite, loaitien) values ( " & doubletostring(tygia) & ", @str1 ," & loaitien & ")", {mangoaite})
    End Sub

    Public Shared Sub Delete(ByVal mangoaite As String)
        ' Even one referencing hoa_don_tra_phong row blocks the delete.
        If filltb("select * from hoa_don_tra_phong where mangoaite = @str", mangoaite).Rows.Count > 0 Then
            thongbao("Không thể xóa ngoại tệ này")
            Exit Sub
        End If
        runquery("delete from hinhthucthanhtoan where mangoaite = @str", mangoaite)
    End Sub

    Public Shared Function kiemtra(ByVal mangoaite As String) As Boolean
        ' True when any row has this mangoaite.
        If filltb("select * from hinhthucthanhtoan where mangoaite = @str", mangoaite).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Sub Update(ByVal mangoaite As String, ByVal tygia As Double, ByVal loaitien As Integer)
        ' mangoaite is only the match key. Changing it needs a Delete followed by an Insert.
        runquery("update hinhthucthanhtoan set tygia = " & doubletostring(tygia) & ", loaitien = " & loaitien & " where mangoaite = @str1", {mangoaite})
    End Sub
End Class
