''' <summary>
''' Writes the congtacphu table: Insert adds a row for a maphong and kenh with a fixed 0 in its
''' third column and ten as a parameter, while Delete and Update address the row by that same pair.
''' </summary>
Public Class congtacphu
    Public Shared Sub Insert(ByVal maphong As Integer, ByVal kenh As Integer, ByVal ten As String)
        runquery("insert into congtacphu values (" & maphong & ", " & kenh & ", 0 , @str)", ten)
    End Sub

    Public Shared Sub Delete(ByVal maphong As Integer, ByVal kenh As Integer)
        runquery("delete from  congtacphu where maphong = " & maphong & " and kenh = " & kenh)
    End Sub
    Public Shared Sub Update(ByVal maphong As Integer, ByVal kenh As Integer, ByVal trangthai As String)
        runquery("update congtacphu set trangthai = " & trangthai & " where maphong = " & maphong & " and kenh = " & kenh)
    End Sub

End Class
