Option Compare Text
Option Strict Off
Option Explicit On
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.Net
Imports System.IO
Imports System.Windows.Forms

Module dbonline
    Public cnn_online As MySqlConnection
    Public daketnoi As Boolean = False

    ''' <summary>
    ''' Fills dt from the remote endpoint. dt is replaced only when the response passes the check in
    ''' SendPostData_filltb.
    ''' </summary>
    Public Function filltbonline(ByRef dt As DataTable, ByVal sql As String) As Boolean
        Return SendPostData_filltb(dt, sqlreplace_filltb(sql))
    End Function

    Public Function runquery_online(ByVal sql As String) As Boolean

        ' The SQL goes into a form-urlencoded body without encoding, so a raw & would start a new
        ' form field; it is swapped for the text char(38) first.
        Return SendPostData(0, sql.Replace("&", "char(38)"))
    End Function

    Public Function runquery_online(sql As String, str As String(), datetime As DateTime()) As Boolean
        Dim oSql As String = sql
        If str.Length > 0 Then
            For i = str.Length - 1 To 0 Step -1
                oSql = oSql.Replace("@str" + (i + 1).ToString(), "'" + sqlreplace(str(i)) + "'")
            Next
        End If
        If datetime.Length > 0 Then
            For i = datetime.Length - 1 To 0 Step -1
                oSql = oSql.Replace("@datetime" + (i + 1).ToString(), "'" + datetime(i).ToString("yyyy-MM-dd HH:mm:ss") + "'")
            Next
        End If
        Return SendPostData(0, oSql)

    End Function
    Public Function runquery_online(sql As String, str As String()) As Boolean
        Dim oSql As String = sql
        If str.Length > 0 Then
            For i = str.Length - 1 To 0 Step -1
                oSql = oSql.Replace("@str" + (i + 1).ToString(), "'" + sqlreplace(str(i)) + "'")
            Next
        End If
        Return SendPostData(0, oSql)
    End Function
    Public Function runquery_online(ByVal sql As String, str As String) As Boolean
        Dim oSql As String = sql
        oSql = oSql.Replace("@str", "'" + sqlreplace(str) + "'")
        Return SendPostData(0, oSql)
    End Function
    Public Function runquery_online(ByVal sql As String, datetime As DateTime) As Boolean
        Dim oSql As String = sql
        oSql = oSql.Replace("@datetime", "'" + datetime.ToString("yyyy-MM-dd HH:mm:ss") + "'")
        Return SendPostData(0, oSql)
    End Function

    ''' <summary>
    ''' Posts one statement to the remote endpoint with the given run code and returns True only
    ''' when the response body is exactly "true". The Try blocks swallow network and HTTP errors, so
    ''' a rejected query and a lost connection both give False. dodai carries the trimmed SQL length
    ''' plus one.
    ''' </summary>
    Public Function SendPostData(run As Integer, Sql As String) As Boolean
        Dim check As Boolean = False
        If Not IsConnectedToInternet() Then Return check

        Try
            Dim request As HttpWebRequest = WebRequest.Create(quamaychu("http://codedb.vendor.example/remote.php"))
            request.Method = "POST"

            ' Sql is not URL-encoded here, which is why callers replace & (and, inside values, =)
            ' before passing it in.
            Dim postData As String = "run=" & run.ToString & "&sql=" & Sql.Trim & "&dodai=" & (Sql.Trim.Length + 1).ToString & "&pass=" & mahoa.md5("REMOTE_API_PASSWORD")

            Dim byteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(postData)
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = byteArray.Length
            request.KeepAlive = True
            Dim dataStream = request.GetRequestStream()
            ' Write the data to the request stream.
            dataStream.Write(byteArray, 0, byteArray.Length)
            ' Close the Stream object.
            dataStream.Close()

            ' The inner Try keeps a failed GetResponse from skipping the stream cleanup below;
            ' check then stays False.
            Try
                Dim response As HttpWebResponse = request.GetResponse()

                dataStream = response.GetResponseStream()
                Dim reader As New StreamReader(dataStream)
                If reader.ReadToEnd = "true" Then check = True

                reader.Close()

                response.Close()
            Catch ex As Exception
            End Try
            dataStream.Close()
            dataStream.Dispose()
        Catch ex As Exception
        End Try
        Return check
    End Function
    ''' <summary>
    ''' Confirms the local database version with the server. It returns True without a request when
    ''' dbvesion already equals the cached dbonlineversion; otherwise it needs online mode, a
    ''' connection and a nonzero lic.idonline.
    ''' </summary>
    Public Function kiemtraphienbanonline() As Boolean
        If dbvesion = dbonlineversion Then Return True
        If Not chedoonline Then Return False
        Dim check As Boolean = False
        If Not IsConnectedToInternet() Or lic.idonline = 0 Then Return check

        Try
            Dim request As HttpWebRequest = WebRequest.Create(quamaychu("http://codedb.vendor.example/remote.php"))
            request.Method = "POST"

            Dim postData As String = "run=3&id=" & lic.idonline & "&phienban=" & dbvesion & "&dodai=" & (lic.idonline.ToString.Trim.Length + 1).ToString & "&pass=" & mahoa.md5("REMOTE_API_PASSWORD")

            Dim byteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(postData)
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = byteArray.Length
            request.KeepAlive = True
            Dim dataStream = request.GetRequestStream()
            ' Write the data to the request stream.
            dataStream.Write(byteArray, 0, byteArray.Length)
            ' Close the Stream object.
            dataStream.Close()

            Try
                Dim response As HttpWebResponse = request.GetResponse()

                dataStream = response.GetResponseStream()
                Dim reader As New StreamReader(dataStream)
                ' On success the version is cached in memory and stored through Update_value2 with
                ' key 24, so later calls take the early return.
                If reader.ReadToEnd = "true" Then
                    check = True
                    dbonlineversion = dbvesion
                    Update_value2(24, dbonlineversion)
                End If


                reader.Close()

                response.Close()
            Catch ex As Exception
            End Try
            dataStream.Close()
            dataStream.Dispose()
        Catch ex As Exception
        End Try
        Return check

    End Function
    ''' <summary>
    ''' Runs a query with run=2 and expects JSON whose trimmed text has "true" at positions 2 to 5,
    ''' as in an object opening with a "true" key. The first table of the DataSet that Newtonsoft
    ''' deserializes from it replaces dt.
    ''' </summary>
    Public Function SendPostData_filltb(ByRef dt As DataTable, Sql As String) As Boolean
        Dim check As Boolean = False
        If Not IsConnectedToInternet() Then Return check

        Try
            Dim request As HttpWebRequest = WebRequest.Create(quamaychu("http://codedb.vendor.example/remote.php"))
            request.Method = "POST"

            Dim postData As String = "run=2" & "&sql=" & Sql.Trim & "&dodai=" & (Sql.Trim.Length + 1).ToString & "&pass=" & mahoa.md5("REMOTE_API_PASSWORD")

            Dim byteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(postData)
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = byteArray.Length
            request.KeepAlive = True
            Dim dataStream = request.GetRequestStream()
            ' Write the data to the request stream.
            dataStream.Write(byteArray, 0, byteArray.Length)
            ' Close the Stream object.
            dataStream.Close()

            Try
                Dim response As HttpWebResponse = request.GetResponse()

                dataStream = response.GetResponseStream()
                Dim reader As New StreamReader(dataStream)
                Dim jsonValue As String = reader.ReadToEnd()
                ' The length check keeps Substring(2, 4) from failing on short replies such as an
                ' empty body.
                If jsonValue.Length >= 6 Then
                    If jsonValue.Trim.Substring(2, 4) = "true" Then
                        ' check is set before deserializing, so the Catch below must reset it when
                        ' DeserializeObject or the column loop throws.
                        check = True
                        dt = Newtonsoft.Json.JsonConvert.DeserializeObject(Of DataSet)(jsonValue).Tables(0)

                        ' Drops each column whose name reads back unchanged through strtoint. The
                        ' loop runs backwards so RemoveAt does not shift columns not yet visited.
                        If dt.Columns.Count > 0 Then
                            For i As Integer = dt.Columns.Count - 1 To 0 Step -1
                                If dt.Columns.Item(i).ColumnName = strtoint(dt.Columns.Item(i).ColumnName).ToString Then
                                    dt.Columns.RemoveAt(i)
                                End If
                            Next
                        End If
                    End If
                End If


                reader.Close()

                response.Close()
            Catch ex As Exception
                check = False
            End Try
            dataStream.Close()
        Catch ex As Exception

        End Try
        Return check
    End Function

    ''' <summary>
    ''' Escapes a value placed inside quotes by the runquery_online overloads. Backslashes are
    ''' doubled first, otherwise the backslashes added for quotes and parentheses would be doubled
    ''' as well. &amp; and = become the text char(38) and char(61) so they cannot split the form
    ''' body.
    ''' </summary>
    Private Function sqlreplace(ByVal sql As String) As String
        sql = sql.Replace("\", "\\")
        sql = sql.Replace("'", "\'")
        sql = sql.Replace("""", "\""")
        sql = sql.Replace(")", "\)")
        sql = sql.Replace("(", "\(")
        sql = sql.Replace("&", "char(38)")
        sql = sql.Replace("=", "char(61)")
        Return sql
    End Function
    ''' <summary>
    ''' Prepares SQL for SendPostData_filltb; &amp; and = are replaced for the same form-body
    ''' reason.
    ''' </summary>
    Public Function sqlreplace_filltb(ByVal sql As String) As String
        sql = sql.Replace("\", "\)")
        sql = sql.Replace("&", "char(38)")
        sql = sql.Replace("=", "char(61)")
        Return sql
    End Function

    ''' <summary>
    ''' Returns the last IPv4 address that DNS lists for this machine's host name, or an empty
    ''' string when there is none or no connection.
    ''' </summary>
    Public Function GetIPlocal() As String


        If Not IsConnectedToInternet() Then Return ""
        Dim strHostName, strIPAddress As String
        Dim ipEntry As System.Net.IPHostEntry
        Dim addr() As System.Net.IPAddress
        Dim ipAddr As System.Net.IPAddress
        strIPAddress = String.Empty

        strHostName = System.Net.Dns.GetHostName()
        ipEntry = System.Net.Dns.GetHostEntry(strHostName)
        addr = ipEntry.AddressList
        For Each ipAddr In addr
            If ipAddr.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                strIPAddress = ipAddr.ToString
            End If
        Next

        Return strIPAddress

    End Function

    ''' <summary>
    ''' Fetches the text the remote script returns, which the name suggests is this client's address
    ''' as the server sees it, and returns it unchanged. Any error or no connection gives an empty
    ''' string, and the Using block disposes the response even on the early Return.
    ''' </summary>
    Public Function getIPremote() As String
        If Not IsConnectedToInternet() Then Return ""
        Try
            Dim request As WebRequest
            Dim response As WebResponse
            Dim reader As StreamReader

            Dim str As String


            Dim uriString As New Uri(quamaychu("http://files.vendor.example/ohotel7/ipclient.php"))


            request = WebRequest.Create(uriString)

            response = request.GetResponse()
            Using response

            Dim dataStream As Stream = response.GetResponseStream()


            reader = New StreamReader(dataStream)



            str = reader.ReadToEnd()

            reader.Dispose()

            Return str
            End Using

        Catch ex As Exception
            Return ""
        End Try

    End Function

End Module
