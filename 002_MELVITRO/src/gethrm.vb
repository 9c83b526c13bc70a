Option Compare Text
Module gethrm
    ''' <summary>
    ''' Runs a command line through the system shell (so "&gt;" redirection works, as for the
    ''' mysqldump backup) and waits until it ends.
    ''' </summary>
    Sub excuteCmd(ByVal lenh As String)
        Dim p As New Process()
        If Environment.OSVersion.Platform = PlatformID.Unix Or Environment.OSVersion.Platform = PlatformID.MacOSX Then
            ' The shell reads the line from its input, so the line needs no quoting.
            p.StartInfo.FileName = "/bin/sh"
            p.StartInfo.RedirectStandardInput = True
        Else
            p.StartInfo.FileName = "cmd.exe"
            p.StartInfo.Arguments = "/c """ & lenh & """"
        End If
        p.StartInfo.UseShellExecute = False
        p.StartInfo.CreateNoWindow = True
        p.Start()
        If p.StartInfo.RedirectStandardInput Then
            p.StandardInput.WriteLine(lenh)
            p.StandardInput.Close()
        End If
        p.WaitForExit()
    End Sub
End Module
