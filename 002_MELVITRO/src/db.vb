' Wraps database access behind overloaded helpers that run a SQL string against either an OLE DB
' Jet (Access) connection or a MySQL connection, chosen by DBtype. filltb fills and returns a
' DataTable, queryinsertreturnID runs an insert and then reads @@Identity on the same command and
' connection, and runquery executes a statement without reading rows. The helpers share the run
' flag as a busy marker and retry a failed attempt up to six times with short pauses while pumping
' Windows messages. On the last failure they log through ghilog and show a message box. For MySQL,
' conn_str_mysql must run first, because it is what sets DBtype to 1 and creates cnn1, and Fixsql
' rewrites Access-style SQL before each MySQL call. Option Compare Text makes = and <> string
' comparisons in this module case-insensitive, but the String.Replace calls in Fixsql are not
' affected and still match exactly.
Option Compare Text
Module db
    ''' <summary>
    ''' Selects the backend for every helper: 0 uses cnn (Jet/Access) and 1 uses cnn1 (MySQL). It
    ''' starts at 0, and only conn_str_mysql sets it to 1, which it does when conn.txt exists. It is
    ''' declared without As, so it is typed Object.
    ''' </summary>
    Public DBtype = 0
    ''' <summary>
    ''' Built when the module is first used and conn.txt is absent (Access), so link.txt is read once per run. A changed path takes
    ''' effect only after a restart.
    ''' </summary>
    Public cnn As System.Data.OleDb.OleDbConnection = If(IO.File.Exists(Application.StartupPath & "\conn.txt"), Nothing, New System.Data.OleDb.OleDbConnection("Provider= Microsoft.Jet.OLEDB.4.0;Data Source = " + conn_str_file_access() + "; Jet OLEDB:Database Password ='<database-password>'"))
    ''' <summary>
    ''' MySQL connection, assigned only by conn_str_mysql from the value mh.GiaiMa returns for the
    ''' first line of conn.txt. It stays Nothing until that call succeeds, so a helper run with
    ''' DBtype 1 before then throws, and the failure goes through the retry path.
    ''' </summary>
    Public cnn1 As MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Holds the first line of conn.txt exactly as read, before it is passed to GiaiMa. It is set
    ''' by conn_str_mysql and is not read anywhere in this module.
    ''' </summary>
    Public connstr_mysql As String = ""
    ''' <summary>
    ''' Busy flag shared by all helpers here. A call takes it by setting it False, and hands it back
    ''' by setting it True on success, in each Catch, and before each give-up return. A call that
    ''' finds it False sleeps 100 ms, pumps messages and checks again.
    ''' </summary>
    Private run As Boolean = True
    ''' <summary>
    ''' Runs a query and returns its rows. With DBtype 0 it fills through an OleDbDataAdapter on
    ''' cnn; otherwise it first lets Fixsql rewrite the text, then fills through a MySqlDataAdapter
    ''' on cnn1. When the adapter finds the connection closed, it opens it for the Fill and closes
    ''' it again. After the sixth failed attempt it logs the exception and the SQL, shows a message
    ''' and returns tbl instead of throwing.
    ''' </summary>
    Public Function filltb(ByVal sql As String) As DataTable
        Dim tbl As New DataTable
        Dim dem = 0
' Retry entry point. Control returns here after each bottom wait, whether the flag was busy or the
' previous attempt failed.
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Fixacess(sql)
                    ' The adapter is built on the module connection and disposed after Fill, while
                    ' the connection itself is kept for later calls.
                    Dim tab As New System.Data.OleDb.OleDbDataAdapter(sql, cnn)
                    tab.Fill(tbl)
                    tab.Dispose()
                Else
                    Fixsql(sql)
                    Dim tab As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, cnn1)
                    tab.Fill(tbl)
                    tab.Dispose()
                End If
                run = True
            Catch ex As Exception
                ' Each failure counts once. With this 100 ms sleep and the one at the bottom,
                ' failed attempts are about 200 ms apart. Failures one to five leave dem at 1 to 5
                ' and loop back. The sixth sets dem to 6, so the exception and then the SQL are
                ' logged and the call gives up, after about 1.1 s of sleeping in all.
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                ' The flag must be handed back before jumping out; otherwise the retry at
                ' ThuLanNua would find it False and keep waiting.
                run = True
                Application.DoEvents()
                ' Skips the Return so the limit check runs. While dem is 5 or less, control falls
                ' out of the If to the wait at the bottom and retries.
                GoTo LoiFuncNay
            End Try
            Return tbl
' Reached only by the GoTo in the Catch.
LoiFuncNay:
            If dem > 5 Then
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Return tbl
            End If
        End If
        ' Reached when the flag was busy or after a failure below the limit. DoEvents lets the
        ' form keep handling its messages while the call waits.
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    ''' <summary>
    ''' Same retry loop as the one-argument filltb, but it also reports through kq. kq is set False
    ''' on entry and True only after Fill completes. A caller can therefore tell a real empty result
    ''' (kq True, no rows) from the give-up case (kq False).
    ''' </summary>
    Public Function filltb(ByVal sql As String, ByRef kq As Boolean) As DataTable
        Dim tbl As New DataTable
        kq = False
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Fixacess(sql)
                    Dim tab As New System.Data.OleDb.OleDbDataAdapter(sql, cnn)
                    tab.Fill(tbl)
                    tab.Dispose()
                Else
                    Fixsql(sql)
                    Dim tab As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, cnn1)
                    tab.Fill(tbl)
                    tab.Dispose()
                End If
                kq = True
                run = True
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return tbl
LoiFuncNay:
            If dem > 5 Then
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Return tbl
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Function filltb(ByVal sql As String, ByVal datetime As DateTime) As DataTable
        Dim tbl As New DataTable
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Fixacess(sql)
                    Dim tab As New System.Data.OleDb.OleDbDataAdapter(sql, cnn)
                    ' On Access the value is passed as the DateTime's default string form under
                    ' the current culture, and the provider converts it to a timestamp. The MySQL
                    ' branch binds the DateTime itself.
                    tab.SelectCommand.Parameters.Add("@datetime", System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime.ToString()
                    tab.Fill(tbl)
                    tab.Dispose()
                Else
                    Fixsql(sql)
                    Dim tab As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, cnn1)
                    tab.SelectCommand.Parameters.Add("@datetime", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime
                    tab.Fill(tbl)
                    tab.Dispose()
                End If
                run = True
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return tbl
LoiFuncNay:
            If dem > 5 Then
                ' The statement still holds the placeholder, so the log joins the SQL and the date
                ' with " | " to show both.
                ghilog(sql + " | " + datetime.ToString)
                msgbox("Lỗi")
                run = True
                Return tbl
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Function filltb(ByVal sql As String, ByVal str As String) As DataTable
        Dim tbl As New DataTable
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Fixacess(sql)
                    ' In the Access branch this overload writes the SQL to the log on every call,
                    ' not only on failure.
                    ghilog(sql)
                    Dim tab As New System.Data.OleDb.OleDbDataAdapter(sql, cnn)
                    tab.SelectCommand.Parameters.Add("@str", System.Data.OleDb.OleDbType.VarChar).Value = str
                    tab.Fill(tbl)
                    tab.Dispose()
                Else
                    Fixsql(sql)
                    Dim tab As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, cnn1)
                    tab.SelectCommand.Parameters.Add("@str", MySql.Data.MySqlClient.MySqlDbType.String).Value = str
                    tab.Fill(tbl)
                    tab.Dispose()
                End If
                run = True
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return tbl
LoiFuncNay:
            If dem > 5 Then
                ghilog(sql + "|" + str)
                msgbox("Lỗi")
                run = True
                Return tbl
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Function filltb(ByVal sql As String, ByVal datetime As Date()) As DataTable
        Dim tbl As New DataTable
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Fixacess(sql)
                    Dim tab As New System.Data.OleDb.OleDbDataAdapter(sql, cnn)
                    If datetime.Length > 0 Then
                        For i = 0 To datetime.Length - 1
                            ' & binds more loosely than +, so i + 1 is added before concatenation:
                            ' i = 0 gives "@datetime1". On Access the collection order decides the
                            ' binding, so the array order must match the order of the placeholders
                            ' in the text.
                            tab.SelectCommand.Parameters.Add("@datetime" & i + 1, System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime(i).ToString()
                        Next i
                    End If
                    tab.Fill(tbl)
                    tab.Dispose()
                Else
                    Fixsql(sql)
                    Dim tab As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, cnn1)
                    If datetime.Length > 0 Then
                        For i = 0 To datetime.Length - 1
                            tab.SelectCommand.Parameters.Add("@datetime" & i + 1, MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime(i)
                        Next i
                    End If
                    tab.Fill(tbl)
                    tab.Dispose()
                End If
                run = True
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return tbl
LoiFuncNay:
            If dem > 5 Then
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Return tbl
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function

    ''' <summary>
    ''' Runs a query with two dates. datetime1 is added before datetime2, and on Access they bind in
    ''' that order, so the placeholder for datetime1 must come first in the SQL.
    ''' </summary>
    Public Function filltb(ByVal sql As String, ByVal datetime1 As DateTime, ByVal datetime2 As DateTime) As DataTable
        Dim tbl As New DataTable
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Fixacess(sql)
                    Dim tab As New System.Data.OleDb.OleDbDataAdapter(sql, cnn)
                    tab.SelectCommand.Parameters.Add("@datetime1", System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime1.ToString()
                    tab.SelectCommand.Parameters.Add("@datetime2", System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime2.ToString()
                    tab.Fill(tbl)
                    tab.Dispose()
                Else
                    Fixsql(sql)
                    Dim tab As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, cnn1)
                    tab.SelectCommand.Parameters.Add("@datetime1", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime1
                    tab.SelectCommand.Parameters.Add("@datetime2", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime2
                    tab.Fill(tbl)
                    tab.Dispose()
                End If
                run = True
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return tbl
LoiFuncNay:
            If dem > 5 Then
                ghilog(sql + "|" + datetime1.ToString + "|" + datetime2.ToString)
                msgbox("Lỗi")
                run = True
                Return tbl
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Function queryinsertreturnID(ByVal sql As String) As String
        Dim ID As String = ""
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    Try
                        ' An Open failure is swallowed here. The ExecuteNonQuery that follows then
                        ' throws on the closed connection, and the outer Catch counts that as a
                        ' failed attempt.
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception

                    End Try
                    Cm.ExecuteNonQuery()
                    ' @@Identity is kept per connection by both Jet and MySQL. Reusing Cm keeps
                    ' the insert and this read on one connection; a read on another connection
                    ' would not return this insert's key.
                    Cm.CommandText = "Select @@Identity"
                    ' The scalar is turned into a string with ToString, so callers that need a
                    ' number must parse it.
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception

                    End Try
                    Cm.ExecuteNonQuery()
                    Cm.CommandText = "Select @@Identity"
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return ID
LoiFuncNay:
            If dem > 5 Then
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Return ID
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Function queryinsertreturnID(ByVal sql As String, ByVal datetime As DateTime) As String
        Dim ID As String = ""
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception

                    End Try
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    Cm.Parameters.Add("@datetime", System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime.ToString()
                    Cm.ExecuteNonQuery()
                    Cm.CommandText = "Select @@Identity"
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception

                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    Cm.Parameters.Add("@datetime", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime
                    Cm.ExecuteNonQuery()

                    ' CommandText is replaced while the @datetime parameter stays attached; the
                    ' identity select has no placeholder for it.
                    Cm.CommandText = "Select @@Identity"
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return ID
LoiFuncNay:
            If dem > 5 Then
                ' For the log, the placeholder is replaced by the date as a quoted 'yyyy-MM-dd
                ' HH:mm:ss' literal, so the logged line reads as the statement that was attempted.
                ghilog(sql.Replace("@datetime", "'" & datetime.ToString("yyyy-MM-dd HH:mm:ss") & "'"))
                msgbox("Lỗi")
                run = True
                Return ID
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Function queryinsertreturnID(ByVal sql As String, ByVal str As String(), ByVal datetime As DateTime()) As String
        Dim ID As String = ""
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception

                    End Try
                    If str.Length > 0 Then
                        ' Runs from the last index down so longer names are replaced first. With
                        ' ten strings, @str10 is handled before @str1; otherwise replacing @str1
                        ' would also hit the start of @str10 and leave the value of str(0)
                        ' followed by a 0.
                        For i = str.Length - 1 To 0 Step -1
                            ' Each value goes through sqlreplace, and then every single quote is
                            ' doubled, so the literal stays one string: it's becomes 'it''s'.
                            sql = sql.Replace("@str" & (i + 1).ToString(), "'" & Replace(sqlreplace(str(i)), "'", "''") & "'")
                        Next i
                    End If

                    If datetime.Length > 0 Then
                        For i = datetime.Length - 1 To 0 Step -1
                            ' Dates become quoted 'yyyy-MM-dd HH:mm:ss' literals. This branch has
                            ' no NULL handling for early years. The high-to-low order keeps
                            ' @datetime1 from matching inside @datetime10.
                            sql = sql.Replace("@datetime" & (i + 1).ToString(), "'" & datetime(i).ToString("yyyy-MM-dd HH:mm:ss") & "'")
                        Next i
                    End If

                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    Cm.ExecuteNonQuery()
                    Cm.CommandText = "Select @@Identity"
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                Else
                    ' Fixsql runs before the command is built, so the NULL rewrite below works on
                    ' the MySQL form of the text.
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception

                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    If str.Length > 0 Then
                        For i = 0 To str.Length - 1
                            Cm.Parameters.Add("@str" & (i + 1).ToString(), MySql.Data.MySqlClient.MySqlDbType.String).Value = str(i)
                        Next i
                    End If
                    If datetime.Length > 0 Then
                        For i = 0 To datetime.Length - 1
                            ' A date with Year below 1900, such as a DateTime left at its default
                            ' year 1, is not bound; its placeholder in the command text is
                            ' replaced by the keyword NULL. The lookahead (?!\d) stops the match
                            ' where a digit follows. With i = 0, the pattern @datetime1(?!\d)
                            ' rewrites @datetime1 but leaves @datetime10 alone.
                            If datetime(i).Year < 1900 Then
                                Cm.CommandText = System.Text.RegularExpressions.Regex.Replace(Cm.CommandText, "@datetime" & (i + 1) & "(?!\d)", "NULL")
                            Else
                                Cm.Parameters.Add("@datetime" & (i + 1).ToString(), MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime(i)
                            End If
                        Next i
                    End If
                    Cm.ExecuteNonQuery()
                    Cm.CommandText = "Select @@Identity"
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return ID
LoiFuncNay:
            If dem > 5 Then
                ' Builds a readable copy of the statement for the log only, using the same
                ' high-to-low substitution. The statement is not run again. On MySQL the text is
                ' already in its Fixsql form.
                If str.Length > 0 Then
                    For i = str.Length - 1 To 0 Step -1
                        sql = sql.Replace("@str" & (i + 1).ToString(), "'" & sqlreplace(str(i)) & "'")
                    Next i
                End If

                If datetime.Length > 0 Then
                    For i = datetime.Length - 1 To 0 Step -1
                        sql = sql.Replace("@datetime" & (i + 1).ToString(), "'" & datetime(i).ToString("yyyy-MM-dd HH:mm:ss") & "'")
                    Next i
                End If
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Return ID
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Function queryinsertreturnID(ByVal sql As String, ByVal datetime As DateTime()) As String
        Dim ID As String = ""
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    If datetime.Length > 0 Then
                        For i = 0 To datetime.Length - 1
                            ' i + 1 is added before concatenation, giving @datetime1 for i = 0. On
                            ' Access the order of addition is what binds each value to a
                            ' placeholder.
                            Cm.Parameters.Add("@datetime" & i + 1, System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime(i).ToString()
                        Next i
                    End If
                    Cm.ExecuteNonQuery()
                    Cm.CommandText = "Select @@Identity"
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    If datetime.Length > 0 Then
                        For i = 0 To datetime.Length - 1
                            Cm.Parameters.Add("@datetime" & i + 1, MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime(i)
                        Next i
                    End If
                    Cm.ExecuteNonQuery()
                    Cm.CommandText = "Select @@Identity"
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return ID
LoiFuncNay:
            If dem > 5 Then
                ' The log copy replaces placeholders from the highest index down, so @datetime10
                ' is filled before @datetime1 can match inside it.
                If datetime.Length > 0 Then
                    For i = datetime.Length - 1 To 0 Step -1
                        sql = sql.Replace("@datetime" & (i + 1).ToString(), "'" & datetime(i).ToString("yyyy-MM-dd HH:mm:ss") & "'")
                    Next i
                End If
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Return ID
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Function queryinsertreturnID(ByVal sql As String, ByVal str As String()) As String
        Dim ID As String = ""
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    If str.Length > 0 Then
                        For i = 0 To str.Length - 1
                            Cm.Parameters.Add("@str" & i + 1, System.Data.OleDb.OleDbType.VarChar).Value = str(i)
                        Next i
                    End If
                    Cm.ExecuteNonQuery()

                    Cm.CommandText = "Select @@Identity"
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    If str.Length > 0 Then
                        For i = 0 To str.Length - 1
                            Cm.Parameters.Add("@str" & i + 1, MySql.Data.MySqlClient.MySqlDbType.String).Value = str(i)
                        Next i
                    End If

                    Cm.ExecuteNonQuery()
                    Cm.CommandText = "Select @@Identity"
                    ID = Cm.ExecuteScalar.ToString
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return ID
LoiFuncNay:
            If dem > 5 Then
                If str.Length > 0 Then
                    For i = str.Length - 1 To 0 Step -1
                        ' For the log, values are wrapped in quotes and substituted from the
                        ' highest index down, for the same prefix reason as the other overloads.
                        sql = sql.Replace("@str" & (i + 1).ToString(), "'" & sqlreplace(str(i)) & "'")
                    Next i
                End If
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Return ID
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    ''' <summary>
    ''' Executes a statement with a string array and a date array, both bound as parameters on
    ''' either backend. A date with Year below 1900 becomes NULL on both backends. It returns True
    ''' only once ExecuteNonQuery has completed, and False after the sixth failed attempt.
    ''' </summary>
    Public Function runquery(ByVal sql As String, ByVal str As String(), ByVal datetime As DateTime()) As Boolean
        Dim kq As Boolean = False
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    ' All strings are added before any date. On Access, binding follows collection
                    ' order, so every @str placeholder must appear in the SQL before the first
                    ' @datetime placeholder.
                    If str.Length > 0 Then
                        For i = 0 To str.Length - 1
                            Cm.Parameters.Add("@str" & i + 1, System.Data.OleDb.OleDbType.VarChar).Value = str(i)
                        Next i
                    End If
                    If datetime.Length > 0 Then
                        For i = 0 To datetime.Length - 1
                            ' Names do not pick the slot on Access, so skipping a parameter works
                            ' because its placeholder leaves the text: the regex turns it into
                            ' NULL, and the parameters that remain still line up in order with the
                            ' placeholders that remain.
                            If datetime(i).Year < 1900 Then
                                Cm.CommandText = System.Text.RegularExpressions.Regex.Replace(Cm.CommandText, "@datetime" & (i + 1) & "(?!\d)", "NULL")
                            Else
                                Cm.Parameters.Add("@datetime" & (i + 1).ToString(), System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime(i).ToString()
                            End If
                        Next i
                    End If
                    Cm.ExecuteNonQuery()
                    kq = True
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    If str.Length > 0 Then
                        For i = 0 To str.Length - 1
                            ' This branch binds strings as VarChar, while the other string
                            ' overloads use String on MySQL.
                            Cm.Parameters.Add("@str" & i + 1, MySql.Data.MySqlClient.MySqlDbType.VarChar).Value = str(i)
                        Next i
                    End If
                    If datetime.Length > 0 Then
                        For i = 0 To datetime.Length - 1
                            If datetime(i).Year < 1900 Then
                                Cm.CommandText = System.Text.RegularExpressions.Regex.Replace(Cm.CommandText, "@datetime" & (i + 1) & "(?!\d)", "NULL")
                            Else
                                Cm.Parameters.Add("@datetime" & (i + 1).ToString(), MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime(i)
                            End If

                        Next i
                    End If
                    Cm.ExecuteNonQuery()
                    kq = True
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return kq
LoiFuncNay:
            If dem > 5 Then
                If str.Length > 0 Then
                    For i = str.Length - 1 To 0 Step -1
                        sql = sql.Replace("@str" & (i + 1).ToString(), "'" & sqlreplace(str(i)) & "'")
                    Next i
                End If

                If datetime.Length > 0 Then
                    For i = datetime.Length - 1 To 0 Step -1
                        sql = sql.Replace("@datetime" & (i + 1).ToString(), "'" & datetime(i).ToString("yyyy-MM-dd HH:mm:ss") & "'")
                    Next i
                End If

                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Return kq
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Sub runquery(ByVal sql As String, ByVal datetime As DateTime())
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    If datetime.Length > 0 Then
                        For i = 0 To datetime.Length - 1
                            Cm.Parameters.Add("@datetime" & (i + 1).ToString(), System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime(i).ToString()
                        Next i
                    End If
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception

                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    If datetime.Length > 0 Then
                        For i = 0 To datetime.Length - 1
                            Cm.Parameters.Add("@datetime" & (i + 1).ToString(), MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime(i)
                        Next i
                    End If
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            ' Exit Sub is the success path. The label below is reached only through the GoTo in
            ' the Catch.
            Exit Sub
LoiFuncNay:
            If dem > 5 Then
                If datetime.Length > 0 Then
                    For i = datetime.Length - 1 To 0 Step -1
                        ' Substitutes quoted date literals from the highest index down, only to
                        ' build the logged text.
                        sql = sql.Replace("@datetime" & (i + 1).ToString(), "'" & datetime(i).ToString("yyyy-MM-dd HH:mm:ss") & "'")
                    Next i
                End If

                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Exit Sub
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Sub
    Public Sub runquery(ByVal sql As String, ByVal str As String())
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    If str.Length > 0 Then
                        For i = 0 To str.Length - 1
                            Cm.Parameters.Add("@str" & i + 1, System.Data.OleDb.OleDbType.VarChar).Value = str(i)
                        Next i
                    End If
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    If str.Length > 0 Then
                        For i = 0 To str.Length - 1
                            Cm.Parameters.Add("@str" & i + 1, MySql.Data.MySqlClient.MySqlDbType.String).Value = str(i)
                        Next i
                    End If

                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Exit Sub
LoiFuncNay:
            If dem > 5 Then
                If str.Length > 0 Then
                    For i = str.Length - 1 To 0 Step -1
                        sql = sql.Replace("@str" & (i + 1).ToString(), "'" & sqlreplace(str(i)) & "'")
                    Next i
                End If
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Exit Sub
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Sub
    ''' <summary>
    ''' Runs a statement with no parameters, so any values must already be in the SQL text. Failure
    ''' after six attempts is reported only through the log and the message box.
    ''' </summary>
    Public Sub runquery(ByVal sql As String)
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then

                    Dim Cm As System.Data.OleDb.OleDbCommand
                    ' The command only uses cnn when it executes, so creating it before the
                    ' connection is opened has no effect on the result.
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception
                    End Try
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception
                    End Try
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Exit Sub
LoiFuncNay:
            If dem > 5 Then
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Exit Sub
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Sub
    Public Function runquery(ByVal sql As String, ByVal datetime As DateTime) As Boolean
        Dim kq As Boolean = False
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    Cm.Parameters.Add("@datetime", System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime.ToString()
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    kq = True
                    run = True
                Else
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    Cm.Parameters.Add("@datetime", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()

                    kq = True
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Return kq
LoiFuncNay:
            If dem > 5 Then
                ' For the log, every occurrence of @datetime is replaced by the quoted 'yyyy-MM-dd
                ' HH:mm:ss' form of the value.
                ghilog(sql.Replace("@datetime", "'" & datetime.ToString("yyyy-MM-dd HH:mm:ss") & "'"))
                msgbox("Lỗi")
                run = True
                Return kq
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Function
    Public Sub runquery(ByVal sql As String, ByVal str As String)
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    Cm.Parameters.Add("@str", System.Data.OleDb.OleDbType.VarChar).Value = str
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    Cm.Parameters.Add("@str", MySql.Data.MySqlClient.MySqlDbType.String).Value = str
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Exit Sub
LoiFuncNay:
            If dem > 5 Then
                ' The log puts the string in place of @str without adding quotes.
                ghilog(sql.Replace("@str", str))
                msgbox("Lỗi")
                run = True
                Exit Sub
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Sub
    Public Sub runquery(ByVal sql As String, ByVal datetime1 As DateTime, ByVal datetime2 As DateTime)
        Dim dem = 0
ThuLanNua:
        If run = True Then
            run = False
            Try
                If DBtype = 0 Then
                    Try
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Catch ex As Exception
                    End Try
                    Dim Cm As System.Data.OleDb.OleDbCommand
                    Cm = New System.Data.OleDb.OleDbCommand(sql, cnn)
                    Cm.Parameters.Add("@datetime1", System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime1.ToString()
                    Cm.Parameters.Add("@datetime2", System.Data.OleDb.OleDbType.DBTimeStamp).Value = datetime2.ToString()
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                Else
                    Fixsql(sql)
                    Try
                        If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                    Catch ex As Exception

                    End Try
                    Dim Cm As MySql.Data.MySqlClient.MySqlCommand
                    Cm = New MySql.Data.MySqlClient.MySqlCommand(sql, cnn1)
                    Cm.Parameters.Add("@datetime1", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime1
                    Cm.Parameters.Add("@datetime2", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime2
                    Cm.ExecuteNonQuery()
                    Cm.Dispose()
                    run = True
                End If
            Catch ex As Exception
                dem = dem + 1
                Threading.Thread.Sleep(100)
                If dem > 5 Then ghilog(ex.ToString)
                run = True
                Application.DoEvents()
                GoTo LoiFuncNay
            End Try
            Exit Sub
LoiFuncNay:
            If dem > 5 Then
                ' Neither name is a prefix of the other, so the order of these two log
                ' substitutions does not matter.
                sql = sql.Replace("@datetime1", "'" & datetime1.ToString("yyyy-MM-dd HH:mm:ss") & "'")
                sql = sql.Replace("@datetime2", "'" & datetime2.ToString("yyyy-MM-dd HH:mm:ss") & "'")
                ghilog(sql)
                msgbox("Lỗi")
                run = True
                Exit Sub
            End If
        End If
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        GoTo ThuLanNua
    End Sub
    Private Sub Fixacess(ByRef sql As String)
        If DBtype = 0 Then

        End If
    End Sub
    ''' <summary>
    ''' Rewrites Access-dialect SQL into MySQL syntax in place through ByRef, so the caller's sql
    ''' variable, and any later log of it, holds the rewritten text. It changes only these
    ''' substrings: iif( to if(, [ and ] to backticks, datevalue( to date(, and the two
    ''' Format(...,'Short Time') expressions on nhanphong and traphong to time(). String.Replace
    ''' matches case-sensitively, so other spellings pass through unchanged. It does nothing unless
    ''' DBtype is 1.
    ''' </summary>
    Private Sub Fixsql(ByRef sqlaccess As String)
        If DBtype = 1 Then
            sqlaccess = sqlaccess.Replace("iif(", "if(")
            ' The replacement is purely textual, so a [ or ] inside a quoted value also becomes a
            ' backtick.
            sqlaccess = sqlaccess.Replace("[", "`")
            sqlaccess = sqlaccess.Replace("]", "`")
            sqlaccess = sqlaccess.Replace("datevalue(", "date(")
            ' Only this exact text, with no spaces and this quoting, is rewritten. Any other
            ' Format call reaches MySQL as written.
            sqlaccess = sqlaccess.Replace("Format(nhanphong,'Short Time')", "time(nhanphong)")
            sqlaccess = sqlaccess.Replace("Format(traphong,'Short Time')", "time(traphong)")
        End If
    End Sub
    ''' <summary>
    ''' Switches the module to MySQL when conn.txt exists in the startup folder. It sets DBtype to
    ''' 1, reads the file's first line and keeps it in connstr_mysql. It passes that line to
    ''' mh.GiaiMa with 4055 and 5989 and builds cnn1 from the result, then tries to open it. It must
    ''' run before any helper is used with MySQL. It returns the string it built, or the initial
    ''' empty value when conn.txt is absent or reading failed before the assignment.
    ''' </summary>
    Public Function conn_str_mysql() As String
        Dim connstr As String = ""
        If IO.File.Exists(Application.StartupPath & "\conn.txt") Then
            Try
                ' DBtype is set before the read, so later helpers take the MySQL path even if
                ' reading the file or building cnn1 fails below.
                DBtype = 1
                Dim s As New System.IO.StreamReader(Application.StartupPath & "\conn.txt")
                Dim ts = s.ReadLine
                connstr_mysql = ts
                ' The reader is disposed only after the line is copied. If the read throws, the
                ' empty Catch skips the rest of this block, and cnn1 keeps its previous value.
                s.Dispose()
                Dim mh As New Raltavik.mahoa
                connstr = mh.GiaiMa(ts, 4055, 5989)
                cnn1 = New MySql.Data.MySqlClient.MySqlConnection(connstr)
            Catch ex As Exception

            End Try

            Try
                ' If cnn1 was never created, it is Nothing and reading its State throws. That
                ' exception, like a failed Open, is caught below.
                If cnn1.State = ConnectionState.Closed Then cnn1.Open()

            Catch ex As Exception
                Dim fm As New frmmysql
                ' trangthailoi is set True before showing frmmysql. ShowDialog blocks until the
                ' form closes, and this function does not retry the connection afterwards.
                fm.trangthailoi = True
                fm.ShowDialog()
                fm.Dispose()
            End Try

        End If
        Return connstr
    End Function
    ''' <summary>
    ''' Returns the path of the Access database file. The default is o-hotel.dll in the startup
    ''' folder; when link.txt exists, its first line replaces it. The initializer of cnn calls this
    ''' when the module is first used.
    ''' </summary>
    Public Function conn_str_file_access() As String
        Dim str_file As String = Application.StartupPath & "\o-hotel.dll"
        If IO.File.Exists(Application.StartupPath & "\link.txt") Then
            Dim r As New System.IO.StreamReader(Application.StartupPath & "\link.txt")
            str_file = r.ReadLine
            r.Dispose()
        End If
        Return str_file
    End Function
    Public Function sqlreplace(ByVal sql As String) As String
        Return sql
    End Function

End Module
