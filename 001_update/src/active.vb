Imports MySql.Data.MySqlClient
''' <summary>
''' Holds one row of the active table, keyed by key. The constructor sets only key, so callers fill
''' the other public fields before calling Insert.
''' </summary>
Public Class active
    Public key, idmay, loaiquanly As String
    Public ngay As DateTime
    Public idonline, sophong As Integer
    Public solanactive As Integer
    Public block, thoihan, phancung, time As Integer
    Public Sub New(ByVal key As String)
        Me.key = key
    End Sub
    ''' <summary>
    ''' Inserts the current field values as a new row. solanactive is always written as 1, and block
    ''' and thoihan as 0, whatever the fields hold. The integer fields go into the SQL text, while
    ''' the strings and ngay are bound as parameters. The result is runquery_active's, so it is
    ''' False only when execution throws.
    ''' </summary>
    Function Insert() As Boolean
        Return runquery_active("INSERT INTO `active` (`key`,`idmay`,`idonline`,`ngay`,`sophong`,`loaiquanly`,`solanactive`,`block`,`thoihan`,`phancung`,`time`) VALUES (@key,@idmay," & idonline & ",@datetime," & sophong & ",@loaiquanly,1,0,0," & phancung & "," & time & ")", New MySqlParameter("@key", key), New MySqlParameter("@idmay", idmay), New MySqlParameter("@datetime", MySqlDbType.DateTime) With {.Value = ngay}, New MySqlParameter("@loaiquanly", loaiquanly))
    End Function
    ''' <summary>
    ''' Returns True when at least one row has idmay equal to either argument. Passing the same
    ''' value twice simply checks one machine id.
    ''' </summary>
    Public Shared Function checkidmay(ByVal idmay1 As String, ByVal idmay2 As String) As Boolean
        Dim kq As Boolean = False
        If dbactive.filltb_active("select * from active where idmay = @idmay1 or idmay = @idmay2", New MySqlParameter("@idmay1", idmay1), New MySqlParameter("@idmay2", idmay2)).Rows.Count > 0 Then
            kq = True
        End If
        Return kq
    End Function
    ''' <summary>
    ''' Sets block to 1 on every row with this key. The result is True even when no row matched,
    ''' because the affected-row count is never checked.
    ''' </summary>
    Public Shared Function Update_block(ByVal key As String) As Boolean
        Return dbactive.runquery_active("update active set block = 1 where `key` = @key", New MySqlParameter("@key", key))
    End Function
    ''' <summary>
    ''' Resets solanactive to 1 and thoihan to 0, and sets ngay to the server's NOW() plus thoihan
    ''' days. For example, thoihan 30 stores a moment thirty days ahead.
    ''' </summary>
    Public Shared Function Update_key_landau(ByVal key As String, ByVal idmay As String, ByVal thoihan As Integer) As Boolean
        Return dbactive.runquery_active("update active set solanactive = 1, thoihan = 0, ngay = DATE_ADD(NOW(),INTERVAL '" & thoihan & "' DAY ), idmay = @idmay where `key` = @key", New MySqlParameter("@idmay", idmay), New MySqlParameter("@key", key))
    End Function
    ''' <summary>
    ''' Adds one to solanactive and moves the key to the given idmay in one statement.
    ''' </summary>
    Public Shared Function Update_key_doimay(ByVal key As String, ByVal idmay As String) As Boolean
        Return dbactive.runquery_active("update active set solanactive = solanactive + 1, idmay = @idmay where `key` = @key", New MySqlParameter("@idmay", idmay), New MySqlParameter("@key", key))
    End Function
    ''' <summary>
    ''' Subtracts one from solanactive only when both key and idmay match, and leaves idmay
    ''' unchanged.
    ''' </summary>
    Public Shared Function Xoa_key(ByVal key As String, ByVal idmay As String) As Boolean
        Return dbactive.runquery_active("update active set solanactive = solanactive - 1 where `key` = @key and idmay = @idmay", New MySqlParameter("@key", key), New MySqlParameter("@idmay", idmay))
    End Function
End Class
