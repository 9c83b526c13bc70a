Module DataAccess
    ''' <summary>
    ''' Backend switch read by the methods: 0 takes the Access branch and any other value takes the
    ''' MySQL branch. It must stay declared above MySqlConnection. That field's initializer calls
    ''' conn_str_mysql, which sets this to 1 when conn.txt exists, and module field initializers run
    ''' in textual order, so a DBtype = 0 placed later would undo the switch.
    ''' </summary>
    Public DBtype = 0 '0: access , 1:mysql
    ''' <summary>
    ''' This connection is built only when conn.txt is absent (Access). Its data source path comes from
    ''' conn_str_file_access.
    ''' </summary>
    Public AccessConnection As OleDb.OleDbConnection = If(IO.File.Exists(Application.StartupPath & "\conn.txt"), Nothing, New OleDb.OleDbConnection("Provider= Microsoft.Jet.OLEDB.4.0;Data Source = " & conn_str_file_access() & "; Jet OLEDB:Database Password ='YOUR_DB_PASSWORD'"))
    ''' <summary>
    ''' Without conn.txt, conn_str_mysql returns an empty string, so this object exists with no
    ''' server details. It is not opened by this module while DBtype stays 0, because every method
    ''' then takes the Access branch.
    ''' </summary>
    Public MySqlConnection As New MySql.Data.MySqlClient.MySqlConnection(conn_str_mysql())
    ''' <summary>
    ''' When True, the methods that test it return at once without touching the database, and the
    ''' insert methods return the string "0". checktb, the filltb overloads, filltb2, the runquery
    ''' taking str1/soluong/str2, and runquery2 do not test it.
    ''' </summary>
    Private xembaocao = False
    ''' <summary>
    ''' Reports how far a query got instead of returning its rows. It returns 1 if opening the
    ''' connection threw, 2 if the connection was open but the query threw, and 3 if Fill succeeded;
    ''' the filled table is then dropped. For example, a misspelled table name on a reachable server
    ''' gives 2. The MySQL branch sends sql as given, without passing it through Fixsql.
    ''' </summary>
    Function checktb(ByVal sql As String) As Integer
        Dim xtb As Integer = 1
        Try
            Dim tb As DataTable = New DataTable
            Dim cm As OleDb.OleDbDataAdapter
            Dim cm1 As MySql.Data.MySqlClient.MySqlDataAdapter
            If DBtype = 0 Then
                Try
                    ' xtb becomes 2 only when this line completes, whether the connection was
                    ' already open or has just been opened.
                    If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
                    xtb = 2
                Catch ex As Exception
                End Try
                cm = New OleDb.OleDbDataAdapter(sql, AccessConnection)
                cm.Fill(tb)
                cm.Dispose()
            Else
                Try
                    If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
                    xtb = 2
                Catch ex As Exception

                End Try
                cm1 = New MySql.Data.MySqlClient.MySqlDataAdapter(sql, MySqlConnection)
                cm1.Fill(tb)
                cm1.Dispose()
            End If
            ' Reached only when Fill did not throw, so 3 means the SQL ran; a query returning no
            ' rows still counts as 3.
            xtb = 3
        Catch ex As Exception

        End Try
        Return xtb
    End Function
    ''' <summary>
    ''' Runs a SELECT and returns its rows in a new DataTable. A failure to open is swallowed here,
    ''' so the error surfaces from Fill instead and reaches the caller. A query with no rows returns
    ''' a table that has its columns but no rows.
    ''' </summary>
    Public Function filltb(ByVal sql As String) As DataTable
        Dim tb As DataTable = New DataTable
        If DBtype = 0 Then
            Try
                ' The connection is opened once and left open for the next caller; nothing in this
                ' module closes it, so all methods share one open connection per backend.
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbDataAdapter(sql, AccessConnection)
            cm.Fill(tb)
            cm.Dispose()
        Else
            ' Fixsql takes sql ByRef, so the adapter created below receives the rewritten text,
            ' not the caller's original.
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, MySqlConnection)
            cm.Fill(tb)
            cm.Dispose()
        End If
        Return tb
    End Function
    ''' <summary>
    ''' Follows the same steps as the one-argument filltb.
    ''' </summary>
    Public Function filltb2(ByVal sql As String) As DataTable
        Dim tb As DataTable = New DataTable
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbDataAdapter(sql, AccessConnection)
            cm.Fill(tb)
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, MySqlConnection)
            cm.Fill(tb)
            cm.Dispose()
        End If
        Return tb
    End Function
    Public Function filltb(ByVal sql As String, ByVal datetime As Date) As DataTable
        Dim tb As DataTable = New DataTable
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbDataAdapter(sql, AccessConnection)
            cm.SelectCommand.Parameters.Add("@datetime", OleDb.OleDbType.Date).Value = datetime
            cm.Fill(tb)
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, MySqlConnection)
            ' MySqlDbType.DateTime sends the time of day along with the date.
            cm.SelectCommand.Parameters.Add("@datetime", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime
            cm.Fill(tb)
            cm.Dispose()
        End If
        Return tb
    End Function


    Public Function filltb(ByVal sql As String, ByVal str As String) As DataTable
        Dim tb As DataTable = New DataTable
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New OleDb.OleDbDataAdapter(sql, AccessConnection)
            cm.SelectCommand.Parameters.Add("@str", OleDb.OleDbType.VarChar).Value = str
            cm.Fill(tb)
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try

            Dim cm As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, MySqlConnection)
            cm.SelectCommand.Parameters.Add("@str", MySql.Data.MySqlClient.MySqlDbType.String).Value = str
            cm.Fill(tb)
            cm.Dispose()
        End If
        Return tb
    End Function

    Public Function filltb(ByVal sql As String, ByVal datetime1 As Date, ByVal datetime2 As Date) As DataTable
        'SELECT MyName FROM MyTable WHERE MyDate BETWEEN @datetime1 AND @datetime2"
        Dim tb As DataTable = New DataTable
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New OleDb.OleDbDataAdapter(sql, AccessConnection)
            cm.SelectCommand.Parameters.Add("@datetime1", OleDb.OleDbType.Date).Value = datetime1
            cm.SelectCommand.Parameters.Add("@datetime2", OleDb.OleDbType.Date).Value = datetime2
            cm.Fill(tb)
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, MySqlConnection)
            cm.SelectCommand.Parameters.Add("@datetime1", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime1
            cm.SelectCommand.Parameters.Add("@datetime2", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime2
            cm.Fill(tb)
            cm.Dispose()
        End If
        Return tb
    End Function
    Public Sub runquery(ByVal sql As String, ByVal str1 As String, ByVal soluong As Double, ByVal str2 As String)
        Try
            If DBtype = 0 Then
                Try
                    If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
                Catch ex As Exception

                End Try
                Dim xcm As New OleDb.OleDbCommand(sql, AccessConnection)
                xcm.Parameters.Add("@str1", OleDb.OleDbType.VarChar).Value = str1
                xcm.Parameters.Add("@sl", OleDb.OleDbType.Double).Value = Math.Round(soluong, 2)
                xcm.Parameters.Add("@str2", OleDb.OleDbType.VarChar).Value = str2
                xcm.ExecuteNonQuery()
                xcm.Dispose()
            Else
                Fixsql(sql)
                Try
                    If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
                Catch ex As Exception

                End Try
                Dim xcm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
                xcm.Parameters.Add("@str1", MySql.Data.MySqlClient.MySqlDbType.VarChar).Value = str1
                xcm.Parameters.Add("@sl", MySql.Data.MySqlClient.MySqlDbType.Double).Value = Math.Round(soluong, 2)
                xcm.Parameters.Add("@str2", MySql.Data.MySqlClient.MySqlDbType.VarChar).Value = str2
                xcm.ExecuteNonQuery()
                xcm.Dispose()
            End If
        Catch ex As Exception
            ' A bare Throw passes the original exception to the caller with its stack trace
            ' intact.
            Throw
        End Try
    End Sub
    Public Sub runquery2(ByVal sql As String, ByVal soluong As Double)
        Try
            If DBtype = 0 Then
                Try
                    If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
                Catch ex As Exception

                End Try
                Dim xcm As New OleDb.OleDbCommand(sql, AccessConnection)
                xcm.Parameters.Add("@sl", OleDb.OleDbType.Double).Value = Math.Round(soluong, 2)
                xcm.ExecuteNonQuery()
                xcm.Dispose()
            Else
                Fixsql(sql)
                Try
                    If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
                Catch ex As Exception

                End Try
                Dim xcm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
                xcm.Parameters.Add("@sl", MySql.Data.MySqlClient.MySqlDbType.Double).Value = Math.Round(soluong, 2)
                xcm.ExecuteNonQuery()
                xcm.Dispose()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Function queryinsertreturnID(ByVal sql As String) As String
        If xembaocao = True Then Return 0
        Dim result As String = ""
        If DBtype = 0 Then
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString()
            cm.Dispose()
        Else
            Fixsql(sql)
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString
            cm.Dispose()
        End If
        Return result
    End Function
    Public Function queryinsertreturnID(ByVal sql As String, ByVal datetime As Date) As String
        If xembaocao = True Then Return 0
        Dim result As String = ""
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            cm.Parameters.Add("@datetime", OleDb.OleDbType.Date).Value = datetime
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            cm.Parameters.Add("@datetime", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString()
            cm.Dispose()
        End If
        Return result
    End Function
    Public Function queryinsertreturnID(ByVal sql As String, ByVal str() As String, ByVal datetime() As Date) As String
        If xembaocao = True Then Return 0
        Dim result As String = ""
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            If str.Length > 0 Then
                For i = 0 To str.Length - 1
                    cm.Parameters.Add("@str" & i + 1, OleDb.OleDbType.VarChar).Value = str(i)
                Next
            End If
            If datetime.Length > 0 Then
                For i = 0 To datetime.Length - 1
                    ' A date with a year before 1900, such as the default Date value 0001-01-01,
                    ' counts as no value. Its placeholder is replaced by the literal NULL and no
                    ' parameter is added, so on Access the remaining date parameters still line up
                    ' with the remaining placeholders.
                    If datetime(i).Year < 1900 Then
                        ' The (?!\d) lookahead keeps @datetime1 from matching the start of
                        ' @datetime10 or @datetime12. With i = 0 the pattern is @datetime1(?!\d).
                        cm.CommandText = System.Text.RegularExpressions.Regex.Replace(cm.CommandText, "@datetime" & (i + 1) & "(?!\d)", "NULL")
                    Else
                        cm.Parameters.Add("@datetime" & i + 1, OleDb.OleDbType.Date).Value = datetime(i)
                    End If
                Next
            End If
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            If str.Length > 0 Then
                For i = 0 To str.Length - 1
                    cm.Parameters.Add("@str" & i + 1, MySql.Data.MySqlClient.MySqlDbType.String).Value = str(i)
                Next
            End If
            If datetime.Length > 0 Then
                For i = 0 To datetime.Length - 1
                    If datetime(i).Year < 1900 Then
                        cm.CommandText = System.Text.RegularExpressions.Regex.Replace(cm.CommandText, "@datetime" & (i + 1) & "(?!\d)", "NULL")
                    Else
                        cm.Parameters.Add("@datetime" & i + 1, MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime(i)
                    End If

                Next
            End If
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString()
            cm.Dispose()
        End If
        Return result
    End Function
    Public Function queryinsertreturnID(ByVal sql As String, ByVal datetime() As Date) As String
        If xembaocao = True Then Return 0
        Dim result As String = ""
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            If datetime.Length > 0 Then
                For i = 0 To datetime.Length - 1
                    cm.Parameters.Add("@datetime" & i + 1, OleDb.OleDbType.Date).Value = datetime(i)
                Next
            End If
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            If datetime.Length > 0 Then
                For i = 0 To datetime.Length - 1
                    cm.Parameters.Add("@datetime" & i + 1, MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime(i)
                Next
            End If
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString()
            cm.Dispose()
        End If
        Return result
    End Function
    Public Function queryinsertreturnID(ByVal sql As String, ByVal str() As String) As String
        If xembaocao = True Then Return 0
        Dim result As String = ""
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            If str.Length > 0 Then
                For i = 0 To str.Length - 1
                    cm.Parameters.Add("@str" & i + 1, OleDb.OleDbType.VarChar).Value = str(i)
                Next
            End If
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            If str.Length > 0 Then
                For i = 0 To str.Length - 1
                    cm.Parameters.Add("@str" & i + 1, MySql.Data.MySqlClient.MySqlDbType.String).Value = str(i)
                Next
            End If
            cm.ExecuteNonQuery()
            cm.CommandText = "Select @@Identity"
            result = cm.ExecuteScalar.ToString()
            cm.Dispose()
        End If
        Return result
    End Function
    Public Sub runquery(ByVal sql As String, ByVal str() As String, ByVal datetime() As Date)
        If xembaocao = True Then Return
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            If str.Length > 0 Then
                ' Counts down so that higher numbers are replaced first. With ten strings,
                ' replacing @str1 first would also hit the first five characters of @str10 and
                ' leave a stray 0 after the quoted value. Going from @str10 down avoids this.
                For i = str.Length - 1 To 0 Step -1
                    cm.CommandText = cm.CommandText.Replace("@str" & i + 1, "'" & Replace(str(i), "'", "''") & "'")
                Next
            End If
            If datetime.Length > 0 Then
                For i = 0 To datetime.Length - 1
                    ' Same NULL rule as in queryinsertreturnID: a year below 1900 writes NULL into
                    ' the text and adds no parameter.
                    If datetime(i).Year < 1900 Then
                        cm.CommandText = System.Text.RegularExpressions.Regex.Replace(cm.CommandText, "@datetime" & (i + 1) & "(?!\d)", "NULL")
                    Else
                        cm.Parameters.Add("@datetime" & i + 1, OleDb.OleDbType.Date).Value = datetime(i)
                    End If
                Next
            End If
            cm.ExecuteNonQuery()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            If str.Length > 0 Then
                For i = 0 To str.Length - 1
                    cm.Parameters.Add("@str" & i + 1, MySql.Data.MySqlClient.MySqlDbType.String).Value = str(i)
                Next
            End If
            If datetime.Length > 0 Then
                For i = 0 To datetime.Length - 1
                    If datetime(i).Year < 1900 Then
                        cm.CommandText = System.Text.RegularExpressions.Regex.Replace(cm.CommandText, "@datetime" & (i + 1) & "(?!\d)", "NULL")
                    Else
                        cm.Parameters.Add("@datetime" & i + 1, MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime(i)
                    End If
                Next
            End If
            cm.ExecuteNonQuery()
            cm.Dispose()
        End If
    End Sub
    Public Sub runquery(ByVal sql As String, ByVal datetime() As Date)
        If xembaocao = True Then Return
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            If datetime.Length > 0 Then
                For i = 0 To datetime.Length - 1
                    cm.Parameters.Add("@datetime" & i + 1, OleDb.OleDbType.Date).Value = datetime(i)
                Next
            End If
            cm.ExecuteNonQuery()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            If datetime.Length > 0 Then
                For i = 0 To datetime.Length - 1
                    cm.Parameters.Add("@datetime" & i + 1, MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime(i)
                Next
            End If
            cm.ExecuteNonQuery()
            cm.Dispose()
        End If
    End Sub
    Public Sub runquery(ByVal sql As String, ByVal str() As String)
        If xembaocao = True Then Return
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            If str.Length > 0 Then
                For i = 0 To str.Length - 1
                    cm.Parameters.Add("@str" & i + 1, OleDb.OleDbType.VarChar).Value = str(i)
                Next
            End If
            cm.ExecuteNonQuery()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            If str.Length > 0 Then
                For i = 0 To str.Length - 1
                    cm.Parameters.Add("@str" & i + 1, MySql.Data.MySqlClient.MySqlDbType.String).Value = str(i)
                Next
            End If
            cm.ExecuteNonQuery()
            cm.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Errors from executing reach the caller, and a failed open shows up as that error.
    ''' </summary>
    Public Sub runquery(ByVal sql As String)
        If xembaocao = True Then Return
        Try
            If DBtype = 0 Then
                ' The command is built before the open attempt; it needs only the connection
                ' object, not an open connection, until ExecuteNonQuery runs.
                Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
                Try
                    If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
                Catch ex As Exception
                End Try
                cm.ExecuteNonQuery()
                cm.Dispose()
            Else
                Fixsql(sql)
                Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
                Try
                    If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
                Catch ex As Exception
                End Try
                cm.ExecuteNonQuery()
                cm.Dispose()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub runquery(ByVal sql As String, ByVal datetime As Date)
        If xembaocao = True Then Return
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            cm.Parameters.Add("@datetime", OleDb.OleDbType.Date).Value = datetime
            cm.ExecuteNonQuery()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            cm.Parameters.Add("@datetime", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime
            cm.ExecuteNonQuery()
            cm.Dispose()
        End If
    End Sub
    Public Sub runquery(ByVal sql As String, ByVal str As String)
        If xembaocao = True Then Return
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            cm.Parameters.Add("@str", OleDb.OleDbType.VarChar).Value = str
            cm.ExecuteNonQuery()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            cm.Parameters.Add("@str", MySql.Data.MySqlClient.MySqlDbType.String).Value = str
            cm.ExecuteNonQuery()
            cm.Dispose()
        End If
    End Sub
    Public Sub runquery(ByVal sql As String, ByVal datetime1 As Date, ByVal datetime2 As Date)
        If xembaocao = True Then Return
        If DBtype = 0 Then
            Try
                If AccessConnection.State <> ConnectionState.Open Then AccessConnection.Open()
            Catch ex As Exception
            End Try
            Dim cm As New OleDb.OleDbCommand(sql, AccessConnection)
            cm.Parameters.Add("@datetime1", OleDb.OleDbType.Date).Value = datetime1
            cm.Parameters.Add("@datetime2", OleDb.OleDbType.Date).Value = datetime2
            cm.ExecuteNonQuery()
            cm.Dispose()
        Else
            Fixsql(sql)
            Try
                If MySqlConnection.State <> ConnectionState.Open Then MySqlConnection.Open()
            Catch ex As Exception

            End Try
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, MySqlConnection)
            cm.Parameters.Add("@datetime1", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime1
            cm.Parameters.Add("@datetime2", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = datetime2
            cm.ExecuteNonQuery()
            cm.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' Adapts Access-style SQL for MySQL and leaves the text unchanged unless DBtype is 1. Square
    ''' brackets around names become backticks, so [so phong] becomes `so phong`. Two exact
    ''' Format(…,'Short Time') expressions become time(…). The replacements are plain text
    ''' substitutions: a bracket inside a string literal is changed too, and other spellings of
    ''' Format, such as one with a space after the comma, are left as written.
    ''' </summary>
    Private Sub Fixsql(ByRef sqlaccess As String)
        If DBtype = 1 Then
            sqlaccess = sqlaccess.Replace("[", "`")
            sqlaccess = sqlaccess.Replace("]", "`")
            sqlaccess = sqlaccess.Replace("Format(nhanphong,'Short Time')", "time(nhanphong)")
            sqlaccess = sqlaccess.Replace("Format(traphong,'Short Time')", "time(traphong)")
        End If
    End Sub
    ''' <summary>
    ''' The presence of conn.txt alone switches the whole module to MySQL. Only its first line is
    ''' read and passed through Raltavik.mahoa.GiaiMa to produce the connection string. Without the file
    ''' the result is an empty string.
    ''' </summary>
    Public Function conn_str_mysql() As String
        Dim result As String = ""
        ' Runs during module initialization through the MySqlConnection field, so setting DBtype
        ' here is what sends every later call down the MySQL branch.
        If IO.File.Exists(Application.StartupPath & "\conn.txt") Then 'Mysql
            DBtype = 1
            Dim iread As New IO.StreamReader(Application.StartupPath & "\conn.txt")
            Dim s As String = iread.ReadLine
            ' The reader is disposed right after the single ReadLine, so the file is not held open
            ' while the program runs.
            iread.Dispose()
            Dim mh As New Raltavik.mahoa
            result = mh.GiaiMa(s, 4055, 5989)
        End If
        Return result
    End Function
    ''' <summary>
    ''' Returns the Access database path used as AccessConnection's Data Source. The default is a
    ''' fixed file in the startup folder; when link.txt exists, its first line is used instead, as
    ''' written, and it may point anywhere. AccessConnection calls this only when conn.txt is
    ''' absent.
    ''' </summary>
    Public Function conn_str_file_access() As String
        Dim result As String = Application.StartupPath & "\O-Hotel.dll"
        If IO.File.Exists(Application.StartupPath & "\link.txt") Then
            Dim iread As New IO.StreamReader(Application.StartupPath & "\link.txt")
            ' ReadLine returns Nothing for an empty link.txt, and that Nothing replaces the
            ' default path.
            result = iread.ReadLine
            iread.Dispose()
        End If
        Return result
    End Function

End Module
