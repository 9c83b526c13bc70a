Option Compare Text
''' <summary>
''' Records when a customer's stay under a rental starts and ends; these rows are not uploaded.
''' </summary>
Public Class nhatkykhach
    Public Shared Sub Insert(ByVal makhach As Integer, ByVal mathuephong As String, ByVal batdau As DateTime)
        runquery("insert into nhatkykhach (makhach, mathuephong, batdau) values (" & makhach & ", '" & chuoisql(mathuephong) & "', @datetime )", batdau)
    End Sub
    ''' <summary>
    ''' Closes only records still open (ketthuc null) for that customer and rental; if none is open
    ''' nothing changes, and if several are, all get the same end time.
    ''' </summary>
    Public Shared Sub Update(ByVal makhach As Integer, ByVal mathuephong As String, ByVal ketthuc As DateTime)
        runquery("update nhatkykhach set ketthuc = @datetime where makhach = " & makhach & " and mathuephong = '" & chuoisql(mathuephong) & "' and ketthuc is null", ketthuc)
    End Sub

    Private Shared Function chuoisql(ByVal giatri As String) As String
        If giatri Is Nothing Then Return giatri
        Return giatri.Replace("'", "''")
    End Function

End Class
