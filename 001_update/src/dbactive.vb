Imports System.IO
Imports System.Net
Imports System.Text
Imports MySql.Data.MySqlClient
Public Module dbactive
    ''' <summary>
    ''' One shared connection, created when the module is first used. Every helper below reuses it
    ''' and opens it on demand. If connecstring_active failed, this holds an unconfigured
    ''' connection, so every later Open attempt fails quietly.
    ''' </summary>
    Public cnn_active As MySqlConnection = connecstring_active()
    ''' <summary>
    ''' Cryptographic random source used only by SecureDouble.
    ''' </summary>
    Private ReadOnly secureRng As New System.Security.Cryptography.RNGCryptoServiceProvider()
    ''' <summary>
    ''' Runs a SELECT on the shared connection and returns the rows in a new DataTable. Errors from
    ''' Open are swallowed, so a connection that stays closed surfaces as an exception from Fill,
    ''' which is not caught here. DoEvents lets the WinForms message loop run after each query.
    ''' </summary>
    Public Function filltb_active(ByVal sql As String) As DataTable
        Dim da As MySqlDataAdapter
        Dim tb As New DataTable()
        Try
            If (cnn_active.State <> ConnectionState.Open) Then
                cnn_active.Open()
            End If
        Catch ex As Exception
        End Try
        da = New MySqlDataAdapter(sql, cnn_active)
        da.Fill(tb)
        da.Dispose()
        Application.DoEvents()
        Return tb
    End Function
    ''' <summary>
    ''' Same as the plain overload, but binds the given parameters to the select command. Their
    ''' names must match the placeholders in sql.
    ''' </summary>
    Public Function filltb_active(ByVal sql As String, ByVal ParamArray values() As MySqlParameter) As DataTable
        Dim da As MySqlDataAdapter
        Dim tb As New DataTable()
        Try
            If (cnn_active.State <> ConnectionState.Open) Then
                cnn_active.Open()
            End If
        Catch ex As Exception
        End Try
        da = New MySqlDataAdapter(sql, cnn_active)
        da.SelectCommand.Parameters.AddRange(values)
        da.Fill(tb)
        da.Dispose()
        Application.DoEvents()
        Return tb
    End Function
    ''' <summary>
    ''' Executes a non-query statement. It returns True whenever ExecuteNonQuery does not throw,
    ''' even if no rows changed, and False on any exception.
    ''' </summary>
    Public Function runquery_active(ByVal sql As String) As Boolean
        Dim cmd As MySqlCommand
        Dim a As Boolean = False
        Try
            If (cnn_active.State <> ConnectionState.Open) Then
                cnn_active.Open()
            End If
        Catch ex As Exception
        End Try
        cmd = New MySqlCommand(sql, cnn_active)
        Try
            cmd.ExecuteNonQuery()
            a = True
        Catch ex As Exception

        End Try
        cmd.Dispose()
        Return a
    End Function
    Public Function runquery_active(ByVal sql As String, ByVal date2 As Date) As Boolean
        Dim cmd As MySqlCommand
        Dim a As Boolean = False
        Try
            If (cnn_active.State <> ConnectionState.Open) Then
                cnn_active.Open()
            End If
        Catch ex As Exception
        End Try
        cmd = New MySqlCommand(sql, cnn_active)
        cmd.Parameters.Add("@datetime", MySqlDbType.DateTime).Value = date2
        Try
            cmd.ExecuteNonQuery()
            a = True
        Catch ex As Exception

        End Try
        cmd.Dispose()
        Return a
    End Function
    ''' <summary>
    ''' The overload used by class active; parameters are added in the order given.
    ''' </summary>
    Public Function runquery_active(ByVal sql As String, ByVal ParamArray values() As MySqlParameter) As Boolean
        Dim cmd As MySqlCommand
        Dim a As Boolean = False
        Try
            If (cnn_active.State <> ConnectionState.Open) Then
                cnn_active.Open()
            End If
        Catch ex As Exception
        End Try
        cmd = New MySqlCommand(sql, cnn_active)
        cmd.Parameters.AddRange(values)
        Try
            cmd.ExecuteNonQuery()
            a = True
        Catch ex As Exception

        End Try
        cmd.Dispose()
        Return a
    End Function
    Private Function SecureDouble() As Double
        Dim bytes(7) As Byte
        secureRng.GetBytes(bytes)
        ' Keeps the top 53 of 64 random bits and divides by 2^53, giving a double in [0, 1). For
        ' example, all bits set yields (2^53−1)/2^53, just below 1.
        Return (BitConverter.ToUInt64(bytes, 0) >> 11) / 9007199254740992.0
    End Function
    ''' <summary>
    ''' Builds a 13-character key, because i runs from 0 to 12. Flooring a [0, 1) value times 36
    ''' gives an index from 0 to 35 into the digits and letters. The letters are uppercased.
    ''' </summary>
    Function random_key() As String
        Dim chr As String = "0,1,2,3,4,5,6,7,8,9,a,b,c,d,e,f,g,h,i,j,k,l,m,n,o,p,q,r,s,t,u,v,w,x,y,z"
        Dim listchar() As String = chr.Split(",")
        Dim rando_key As String = ""
        For i = 0 To 12
            Dim rando As Integer = CInt(Math.Floor(SecureDouble() * 36))
            rando_key += listchar(rando).ToUpper()
        Next
        Return rando_key
    End Function
    ''' <summary>
    ''' Produces 13 characters. Convert.ToInt32 rounds 42·r+48 to a code from 48 to 90. Codes 58 to
    ''' 64, which fall between '9' and 'A', are redrawn, leaving only '0'–'9' and 'A'–'Z'.
    ''' </summary>
    Public Function RandomString() As String
        Dim builder As New StringBuilder
        Dim j As Integer
        For j = 0 To 12
            Dim i As Integer = Convert.ToInt32((42 * SecureDouble()) + 48)
            Do While i < 65 And i > 57 : i = Convert.ToInt32((42 * SecureDouble()) + 48) : Loop
            builder.Append(Convert.ToChar(i))
        Next
        Return builder.ToString.ToUpper()
    End Function
    ''' <summary>
    ''' Downloads text from a fixed URL, passes it with two numeric arguments to GiaiMa, and uses
    ''' the returned string as the MySQL connection string. Any failure is caught and an empty
    ''' MySqlConnection is returned, so module initialization never throws from here.
    ''' </summary>
    Function connecstring_active() As MySqlConnection
        Dim cnn_as As New MySqlConnection
        Try
            Dim sonyeuco As Uri = New Uri("http://file.example/ohotel6/conn2.txt")
            Dim henho As WebRequest = WebRequest.Create(sonyeuco)
            Dim mailme As WebResponse = henho.GetResponse()
            Dim Stream As Stream
            Stream = mailme.GetResponseStream()
            Dim sRead As New IO.StreamReader(Stream)
            Dim Html As String = sRead.ReadToEnd
            Dim hihi As New Raltavik.mahoa()
            Dim noimd5 As String = hihi.GiaiMa(Html, 4055, 5989)
            Dim cnn = noimd5
            cnn_as = New MySqlConnection(cnn)
        Catch ex As Exception
        End Try
        Return cnn_as
    End Function
End Module
