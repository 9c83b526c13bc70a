Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

''' <summary>
''' Every table and column that the SQL in the .vb sources of 002 and 001 names must exist in the
''' schema (002_MELVITRO/src/sql/schema.sql, loaded by start.sh). The schema is read from the database
''' in MELVITRO_TEST_CONN (default: the melvitro_test database and user that start.sh --db-only makes);
''' when that database can't be reached, from schema.sql itself.
''' </summary>
Public Class SchemaTests
    Private Const ID As String = "[A-Za-z_][A-Za-z0-9_]*"
    Private Shared ReadOnly TuKhoa As New HashSet(Of String)(("select from where and or not null is in like as on inner left right join group by order asc desc having set values into update delete insert if iif mod count sum max min avg distinct between case when then else end limit date now format top union all exists cast int val cdbl cint year month day hour minute second time datediff dateadd abs round ifnull isnull concat cstr interval").Split(" "c), StringComparer.OrdinalIgnoreCase)

    Private Shared Function ThuMucGoc() As String
        Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While d IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(d.FullName, "002_MELVITRO"))
            d = d.Parent
        End While
        Return d.FullName
    End Function

    ''' <summary>Query texts: the string literals of one logical line, dynamic parts as " ? ".</summary>
    Private Shared Function CauTruyVan() As List(Of String)
        Dim goc = ThuMucGoc()
        Dim kq As New List(Of String)
        Dim tep = Directory.GetFiles(Path.Combine(goc, "002_MELVITRO", "src"), "*.*", SearchOption.AllDirectories).
            Concat(Directory.GetFiles(Path.Combine(goc, "001_update", "src"), "*.*", SearchOption.AllDirectories)).
            Where(Function(f) f.EndsWith(".vb", StringComparison.OrdinalIgnoreCase) AndAlso Not f.Contains(Path.DirectorySeparatorChar & "obj" & Path.DirectorySeparatorChar) AndAlso Not f.Contains(Path.DirectorySeparatorChar & "bin" & Path.DirectorySeparatorChar))
        Dim chuoi As New Regex("""((?:[^""]|"""")*)""")
        For Each f In tep
            Dim dong = ""
            For Each l In File.ReadAllLines(f)
                Dim s = l.TrimEnd()
                If s.TrimStart().StartsWith("'") Then Continue For
                dong &= s & vbLf
                If s.EndsWith(" _") Then Continue For
                Dim q = String.Join(" ? ", chuoi.Matches(dong).Cast(Of Match).Select(Function(m) m.Groups(1).Value.Replace("""""", """")))
                dong = ""
                If Regex.IsMatch(q, "\b(select|insert\s+into|update|delete\s+from)\b", RegexOptions.IgnoreCase) AndAlso Regex.IsMatch(q, "\b(from|into|set|values|where)\b", RegexOptions.IgnoreCase) Then
                    ' Online copies are named <id>_<table>; brackets and backticks only quote.
                    q = q.Replace("`", "").Replace("[", "").Replace("]", "")
                    q = Regex.Replace(q, "\b\d+_(?=" & ID & ")", "")
                    q = Regex.Replace(q, "\?\s*_", "")
                    kq.Add(q)
                End If
            Next
        Next
        Return kq
    End Function

    ''' <summary>table -> columns named by the queries (conservative: skips what it can't attribute).</summary>
    Private Shared Function TenTrongMa() As Dictionary(Of String, HashSet(Of String))
        Dim bang As New Dictionary(Of String, HashSet(Of String))(StringComparer.OrdinalIgnoreCase)
        Dim them = Sub(t As String, c As String)
                       If Not bang.ContainsKey(t) Then bang(t) = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                       If c IsNot Nothing Then bang(t).Add(c)
                   End Sub
        For Each q In CauTruyVan()
            Dim ts = Regex.Matches(q, "\b(?:from|join|into|update)\s+\(*\s*(" & ID & ")", RegexOptions.IgnoreCase).Cast(Of Match).
                Select(Function(m) m.Groups(1).Value.ToLower()).Where(Function(t) t <> "select").Distinct().ToList()
            For Each t In ts : them(t, Nothing) : Next
            For Each m As Match In Regex.Matches(q, "insert\s+into\s+(" & ID & ")\s*\(([^)]*)\)[\s?]*values", RegexOptions.IgnoreCase)
                For Each c In m.Groups(2).Value.Split(","c) : them(m.Groups(1).Value, c.Trim()) : Next
            Next
            For Each m As Match In Regex.Matches(q, "update\s+(" & ID & ")\s+set\s+(.*?)(?:\bwhere\b|$)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                For Each c As Match In Regex.Matches(m.Groups(2).Value, "(?:^|,)\s*(" & ID & ")\s*=")
                    them(m.Groups(1).Value, c.Groups(1).Value)
                Next
            Next
            For Each m As Match In Regex.Matches(q, "\b(" & ID & ")\.(" & ID & ")\b")
                If ts.Contains(m.Groups(1).Value.ToLower()) Then them(m.Groups(1).Value, m.Groups(2).Value)
            Next
            ' One table and no subquery: the where columns and a plain select list are that table's.
            If ts.Count = 1 AndAlso Not Regex.IsMatch(q, "\(\s*select", RegexOptions.IgnoreCase) Then
                For Each w As Match In Regex.Matches(q, "\bwhere\b(.*)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    For Each c As Match In Regex.Matches(w.Groups(1).Value, "(" & ID & ")\s*(?:=|<>|<=|>=|<|>|\s+like\b|\s+is\b|\s+in\b|\s+between\b)", RegexOptions.IgnoreCase)
                        If Not TuKhoa.Contains(c.Groups(1).Value) Then them(ts(0), c.Groups(1).Value)
                    Next
                Next
                Dim sl = Regex.Match(q, "^\s*select\s+(.*?)\s+from\s", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If sl.Success AndAlso Not sl.Groups(1).Value.Contains("(") Then
                    For Each muc In sl.Groups(1).Value.Split(","c)
                        Dim c = Regex.Replace(muc.Trim(), "\s+as\s+.*$", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Trim()
                        If Regex.IsMatch(c, "^" & ID & "$") AndAlso Not TuKhoa.Contains(c) Then them(ts(0), c)
                    Next
                End If
            End If
        Next
        Return bang
    End Function

    ''' <summary>table -> columns of the schema.</summary>
    Private Shared Function LuocDo() As Dictionary(Of String, HashSet(Of String))
        Dim kq As New Dictionary(Of String, HashSet(Of String))(StringComparer.OrdinalIgnoreCase)
        Dim conn = If(Environment.GetEnvironmentVariable("MELVITRO_TEST_CONN"), "Server=127.0.0.1;Port=3306;Uid=melvitro;Pwd=melvitro;Database=melvitro_test")
        Try
            Using cnn As New MySqlConnection(conn)
                cnn.Open()
                Using cm As New MySqlCommand("select table_name, column_name from information_schema.columns where table_schema = database()", cnn)
                    Using r = cm.ExecuteReader()
                        While r.Read()
                            Dim t = r.GetString(0)
                            If Not kq.ContainsKey(t) Then kq(t) = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                            kq(t).Add(r.GetString(1))
                        End While
                    End Using
                End Using
            End Using
            If kq.Count > 0 Then Return kq
        Catch ex As MySqlException
        End Try
        Dim sql = File.ReadAllText(Path.Combine(ThuMucGoc(), "002_MELVITRO", "src", "sql", "schema.sql"))
        For Each m As Match In Regex.Matches(sql, "CREATE TABLE IF NOT EXISTS `(\w+)` \((.*?)\n\)", RegexOptions.Singleline)
            kq(m.Groups(1).Value) = New HashSet(Of String)(Regex.Matches(m.Groups(2).Value, "^\s*`(\w+)`", RegexOptions.Multiline).Cast(Of Match).Select(Function(c) c.Groups(1).Value), StringComparer.OrdinalIgnoreCase)
        Next
        Return kq
    End Function

    <Fact>
    Public Sub Moi_bang_va_cot_trong_SQL_deu_co_trong_luoc_do()
        Dim ma = TenTrongMa()
        Dim ld = LuocDo()
        Assert.True(ma.Count > 50, "too few tables read from the sources: " & ma.Count)
        Dim thieu As New List(Of String)
        For Each t In ma
            If Not ld.ContainsKey(t.Key) Then
                thieu.Add("table " & t.Key)
                Continue For
            End If
            For Each c In t.Value
                If Not ld(t.Key).Contains(c) Then thieu.Add(t.Key & "." & c)
            Next
        Next
        Assert.True(thieu.Count = 0, "missing in the schema: " & String.Join(", ", thieu))
    End Sub
End Class
