' Stand-in for the online hosts the program calls, which can't be reached here. The program sends
' to it when the appSettings entry "hosts" (MELVITRO.exe.config) names its address; start.sh does.
'  - Online database proxy (remote.php): runs the posted SQL on a MariaDB database of its own
'    (connection: third argument or MELVITRO_ONLINE_CONN), as the program posts it: run 0 a
'    statement (answer true), run 2 a query (answer {"true":[rows]}), run 3 makes the <id>_<table>
'    tables of hotel id from the program's schema (online.sql beside this exe). A licence lookup,
'    or any statement on `active`, is refused as a failed query.
'  - OTA channel (external/oAuth/token, pms/saveInventory, pms/getBookings, pms/readNotification):
'    a token for a Basic user:pass, checked on each call; each saved inventory is kept in
'    ota/saved.txt; the bookings are the files in ota/bookings (one booking's JSON each), returned
'    until readNotification acknowledges them.
'  - Zalo notices (zalo/gettoken.php, v2.0/oa/message): a token, checked on each message; each message
'    is appended with its recipient to zalo.txt. The recipient id of a user id is www/zalo/<user id>.txt.
'  - Time server (ohotel7/gettime.php): this machine's time; remote-IP lookup (ohotel7/ipclient.php):
'    the caller's address.
'  - Updates (app7/...) and the other files: GET serves the files under www/, 404 for the rest.
' Usage: mono hosts.exe <port> <folder> [<connection string>]   (listens on 127.0.0.1:<port>)
Imports System.Data
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json.Linq

Module Hosts
    Dim dir, conn, tokens, schema As String

    Sub Main(args As String())
        dir = Path.GetFullPath(args(1))
        conn = If(args.Length > 2, args(2), Environment.GetEnvironmentVariable("MELVITRO_ONLINE_CONN"))
        tokens = Path.Combine(dir, "tokens.txt")
        schema = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "online.sql"))
        Directory.CreateDirectory(Path.Combine(dir, "www"))
        Directory.CreateDirectory(Path.Combine(dir, "ota", "bookings"))
        Try
            bang("khach_san", "khach_san")
        Catch ex As Exception
            Console.WriteLine("online database: " & ex.Message)
        End Try
        Dim l As New HttpListener
        l.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        l.Start()
        Console.WriteLine("hosts: http://127.0.0.1:" & args(0) & "/, folder " & dir)
        Do
            Dim c = l.GetContext()
            Try
                traloi(c)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Try : gui(c, 500, ex.Message) : Catch : End Try
            End Try
        Loop
    End Sub

    Sub traloi(c As HttpListenerContext)
        Dim rq = c.Request
        Dim body = New StreamReader(rq.InputStream, Encoding.UTF8).ReadToEnd()
        Dim p = rq.Url.AbsolutePath
        Dim a = If(rq.Headers("Authorization"), "")
        Console.WriteLine(Now.ToString("HH:mm:ss ") & rq.HttpMethod & " " & rq.Url.PathAndQuery)
        If rq.HttpMethod = "POST" Then
            Select Case p
                Case "/remote.php"
                    Dim f As New Dictionary(Of String, String)
                    For Each kv In body.Split("&"c)
                        Dim i = kv.IndexOf("="c)
                        If i > 0 Then f(kv.Substring(0, i)) = kv.Substring(i + 1)
                    Next
                    gui(c, 200, online(f))
                Case "/external/oAuth/token"
                    Dim up = If(a.StartsWith("Basic "), Encoding.UTF8.GetString(Convert.FromBase64String(a.Substring(6))), "")
                    If up.IndexOf(":"c) < 1 Or up.EndsWith(":") Then
                        gui(c, 401, "{""result"":false,""message"":""wrong user or password""}")
                    Else
                        gui(c, 200, New JObject(New JProperty("result", True), New JProperty("data", New JObject(New JProperty("access_token", token())))).ToString())
                    End If
                Case "/external/pms/saveInventory", "/external/pms/getBookings", "/external/pms/readNotification"
                    If Not cotoken(If(a.StartsWith("Bearer "), a.Substring(7), "")) Then
                        gui(c, 401, "{""result"":false,""message"":""invalid token""}")
                        Return
                    End If
                    Dim j = JObject.Parse(body)
                    Dim kq As New JObject(New JProperty("result", True))
                    Dim sach = Directory.GetFiles(Path.Combine(dir, "ota", "bookings"), "*.json").OrderBy(Function(x) x)
                    If p.EndsWith("saveInventory") Then
                        File.AppendAllText(Path.Combine(dir, "ota", "saved.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & j("Inventories").ToString(Newtonsoft.Json.Formatting.None) & vbLf)
                    ElseIf p.EndsWith("getBookings") Then
                        kq("data") = New JObject(New JProperty("Bookings", New JArray(sach.Select(Function(x) JObject.Parse(File.ReadAllText(x))))))
                    Else
                        Dim da = j("Bookings").Select(Function(t) t.ToString()).ToList()
                        For Each t In sach
                            If da.Contains(JObject.Parse(File.ReadAllText(t))("BookingId").ToString()) Then File.Delete(t)
                        Next
                    End If
                    gui(c, 200, kq.ToString())
                Case "/zalo/gettoken.php"
                    gui(c, If(body.StartsWith("data=") And body.Length > 5, 200, 403), If(body.Length > 5, token(), ""))
                Case "/v2.0/oa/message"
                    If Not cotoken(rq.QueryString("access_token")) Then
                        gui(c, 200, "{""error"":-216,""message"":""Access token is invalid""}")
                        Return
                    End If
                    Dim j = JObject.Parse(body)
                    File.AppendAllText(Path.Combine(dir, "zalo.txt"), "to " & j("recipient")("message_id").ToString() & vbLf & j("message")("text").ToString() & vbLf & vbLf)
                    gui(c, 200, "{""error"":0,""message"":""Success""}")
                Case Else
                    gui(c, 404, "")
            End Select
        ElseIf p = "/ohotel7/gettime.php" Then
            gui(c, 200, New JObject(New JProperty("result", True), New JProperty("thoigian", Now.ToString("dd/MM/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture))).ToString())
        ElseIf p = "/ohotel7/ipclient.php" Then
            gui(c, 200, rq.RemoteEndPoint.Address.ToString())
        Else
            Dim f = Path.GetFullPath(Path.Combine(dir, "www", Uri.UnescapeDataString(p).TrimStart("/"c)))
            If f.StartsWith(Path.Combine(dir, "www") & Path.DirectorySeparatorChar) AndAlso File.Exists(f) Then
                gui(c, 200, File.ReadAllBytes(f))
            Else
                gui(c, 404, "")
            End If
        End If
    End Sub

    ' remote.php: the answer for run (0, 2, 3); "false" when the statement fails or is refused.
    Function online(f As Dictionary(Of String, String)) As String
        ' The program posts the SQL as it is, not form-encoded, with & and = in it written char(38), char(61).
        Dim sql = If(f.ContainsKey("sql"), f("sql"), "").Replace("char(38)", "&").Replace("char(61)", "=")
        If Regex.IsMatch(sql, "(\b(from|into|update|join|table|exists|truncate)\s+|,\s*)`?active\b", RegexOptions.IgnoreCase) Then Return "false"
        Try
            Select Case f("run")
                Case "0"
                    chay(sql)
                    Return "true"
                Case "2"
                    Dim dt As New DataTable
                    Using cn As New MySqlConnection(conn)
                        Dim da As New MySqlDataAdapter(sql, cn)
                        da.Fill(dt)
                    End Using
                    Dim rows As New JArray
                    For Each r As DataRow In dt.Rows
                        rows.Add(New JObject(dt.Columns.Cast(Of DataColumn).Select(Function(k) New JProperty(k.ColumnName,
                            If(IsDBNull(r(k)), Nothing, If(TypeOf r(k) Is DateTime, CDate(r(k)).ToString("yyyy-MM-dd HH:mm:ss"), Convert.ToString(r(k), Globalization.CultureInfo.InvariantCulture)))))))
                    Next
                    Return New JObject(New JProperty("true", rows)).ToString(Newtonsoft.Json.Formatting.None)
                Case "3"
                    Dim id = CInt(f("id")).ToString()
                    For Each m As Match In Regex.Matches(schema, "CREATE TABLE IF NOT EXISTS `(\w+)`")
                        If m.Groups(1).Value <> "active" And m.Groups(1).Value <> "khach_san" Then bang(m.Groups(1).Value, id & "_" & m.Groups(1).Value)
                    Next
                    chay("update khach_san set phienban = '" & CInt(f("phienban")) & "' where online = " & id)
                    Return "true"
            End Select
        Catch ex As Exception
            Console.WriteLine("remote.php: " & ex.Message)
        End Try
        Return "false"
    End Function

    ' Makes table ten from the program's definition of table goc, when it is absent.
    Sub bang(goc As String, ten As String)
        Dim m = Regex.Match(schema, "CREATE TABLE IF NOT EXISTS `" & goc & "`(.*?);", RegexOptions.Singleline)
        Try
            chay("CREATE TABLE IF NOT EXISTS `" & ten & "`" & m.Groups(1).Value)
        Catch ex As MySqlException
            Console.WriteLine(ten & ": " & ex.Message)
        End Try
    End Sub

    Sub chay(sql As String)
        Using cn As New MySqlConnection(conn)
            cn.Open()
            Dim cmd As New MySqlCommand(sql, cn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Function token() As String
        Dim t = Guid.NewGuid().ToString("N")
        File.AppendAllText(tokens, t & vbLf)
        Return t
    End Function

    Function cotoken(t As String) As Boolean
        Return t <> "" AndAlso File.Exists(tokens) AndAlso File.ReadAllLines(tokens).Contains(t)
    End Function

    Sub gui(c As HttpListenerContext, status As Integer, s As String)
        gui(c, status, Encoding.UTF8.GetBytes(s))
    End Sub

    Sub gui(c As HttpListenerContext, status As Integer, b As Byte())
        c.Response.StatusCode = status
        c.Response.ContentLength64 = b.Length
        c.Response.OutputStream.Write(b, 0, b.Length)
        c.Response.Close()
    End Sub
End Module
