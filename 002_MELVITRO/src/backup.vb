' Makes a timestamped backup archive of the application's database and, when licensed for it,
' uploads that archive through gdriver. backup copies the Access file (DBtype 0) or a mysqldump
' output into a temp folder under the startup path. It then compresses that folder into BACKUP and
' returns the archive path, or an empty string on any error. backupandupload calls backup, uploads
' the result, and trims old local .bak files. xoaphantu compacts a string array.
Option Compare Text
Imports System
Imports System.Data
Imports System.Runtime
Imports System.IO
Module backup
    Public gdriver As New gdriver
    Public Function backup() As String
        Dim st As String = ""
        Try
            ' temp is recreated empty on every run, so the archive holds only this run's staged
            ' file.
            If (Not System.IO.Directory.Exists(Application.StartupPath + "\temp")) Then
                System.IO.Directory.CreateDirectory(Application.StartupPath + "\temp")
            Else
                System.IO.Directory.Delete(Application.StartupPath + "\temp", True)
                System.IO.Directory.CreateDirectory(Application.StartupPath + "\temp")
            End If
            If DBtype = 0 Then
                Dim str As String = conn_str_file_access()
                ' The name comes from the current time, so a copy made at 14:05:09 ends in
                ' "_140509.ace".
                System.IO.File.Copy(str, Application.StartupPath + "\temp\" + DateTime.Now.ToString("yyMMdd_HHmmss") + ".ace")
            Else
                If IO.File.Exists(Application.StartupPath & "\mysqldump.exe") Then
                    Try
                        Dim mh As New Raltavik.mahoa
                        ' Parsing below expects the result to be semicolon-separated Key=Value
                        ' pairs.
                        Dim conns = mh.GiaiMa(connstr_mysql, 4055, 5989)
                        Dim mys() As String = conns.Split(";")
                        If mys.Length > 0 Then
                            Dim u As String = ""
                            Dim p As String = ""
                            ' 3306 stays the port when the string has no Port key; Option Compare
                            ' Text makes the key matches below case-insensitive.
                            Dim port As String = "3306"
                            Dim database As String = ""
                            Dim server As String = ""
                            For h = 0 To mys.Length - 1
                                Dim x() As String = mys(h).Split("=")
                                Select Case x(0)
                                    Case "Server"
                                        server = x(1)
                                    Case "Port"
                                        port = x(1)
                                    Case "Uid"
                                        u = x(1)
                                    Case "Pwd"
                                        p = x(1)
                                    Case "Database"
                                        database = x(1)
                                End Select
                            Next
                            ' An empty Server leaves out the -h option. If mysqldump.exe is
                            ' missing, nothing is staged in temp.
                            gethrm.excuteCmd(Application.StartupPath & "/mysqldump" & If(server = "", "", " -h " & server) & " -P " & port & " -u " & u & " -p" & p & " " & database & " > " & Application.StartupPath & "/temp/" & DateTime.Now.ToString("yyMMdd_HHmmss") & ".mys")
                        End If
                    Catch ex As Exception
                        ' The rethrow reaches the outer Catch, which swallows it, so backup
                        ' returns "".
                        Throw
                    End Try
                End If

            End If
            If Not Directory.Exists(Application.StartupPath + "\BACKUP") Then
                Directory.CreateDirectory(Application.StartupPath + "\BACKUP")
            End If
            ' The timestamp is read again here, so the .bak name can be a second later than the
            ' staged file's name.
            Dim path As String = Application.StartupPath + "\BACKUP\" + DateTime.Now.ToString("yyMMdd_HHmmss") + ".bak"
            winzip.Compress(Application.StartupPath & "\temp", path)
            System.IO.Directory.Delete(Application.StartupPath + "\temp", True)
            st = path
        Catch ex As Exception
        End Try
        ' st is set only after compression and cleanup succeed.
        Return st
    End Function
    Function backupandupload() As String
        Dim s As String
        Dim zz As String = ""
        ' Without either flag, nothing runs and "" is returned.
        If license.dangdungthu = True Or license.service = True Then
            s = backup()
            zz = s
            ' In trial mode, or with idonline 0, the local path is returned without uploading or
            ' pruning.
            If license.dangdungthu = True Or license.lic.idonline = 0 Then
                Return zz
            End If
            If Not s = "" Then
                Try
                    If IsConnectedToInternet() = True Then
                        ' A failed log update or DeleteFiles call is ignored on its own.
                        ' DeleteFiles runs only when the upload returned a non-empty id.
                        Dim id_file As String = gdriver.uploadfile(s)
                        Try
                            If IO.File.Exists(Application.StartupPath & "\log.txt") Then
                                gdriver.Updatefile(Application.StartupPath & "\log.txt")
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If Not id_file = "" Then
                                gdriver.DeleteFiles(license.lic.idonline, 50)
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                Catch ex As Exception
                End Try

            End If
            Dim di As DirectoryInfo
            Dim file As FileInfo()
            di = New DirectoryInfo(Application.StartupPath & "\BACKUP")
            file = di.GetFiles("*.bak")
            ' Pruning happens only while more than 100 .bak files remain, deleting those older
            ' than seven days in GetFiles order. With 103 files, at most three old ones are
            ' removed before the loop exits.
            Dim n As Integer = file.Length
            For Each i As FileInfo In file
                If n > 100 Then
                    If DateTime.Compare(i.LastWriteTime, DateTime.Now - New TimeSpan(7, 0, 0, 0)) < 0 Then
                        IO.File.Delete(i.FullName)
                        n = n - 1
                    End If
                Else
                    Exit For
                End If
            Next
        End If

        Return zz
    End Function
    ''' <summary>
    ''' Moves non-empty entries forward in their original order, overwriting the caller's array,
    ''' then shrinks it to the kept count. If every entry is empty, j is 0 and ReDim yields a
    ''' zero-length array.
    ''' </summary>
    Function xoaphantu(ByVal a As String()) As String()
        Dim j = 0
        Dim i As Integer
        For i = 0 To a.Length - 1
            If Not a(i) = "" Then
                a(j) = a(i)
                j = j + 1
            End If
        Next
        ReDim Preserve a(j - 1)
        Return a
    End Function
End Module
