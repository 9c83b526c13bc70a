' Stands in for the relay controller on a serial port (the boards that switch each room's power
' and auxiliary devices, and keep a clock). No serial I/O: it keeps the relay states and the
' board's clock itself and writes the states to relay.txt beside the program.
Public Module HW
    Private congCOM As String = ""
    Private solanquet As Integer
    ' Key "bomach.cong.kenh" (kenh 0 = the room's power): True = on.
    Private trangthai As New SortedDictionary(Of String, Boolean)
    ' Relays switched off later by the board: key -> time on the board's clock.
    Private tatluc As New Dictionary(Of String, DateTime)
    ' The board's clock runs at the computer's rate, offset by what SETDateTime set.
    Private lechgio As TimeSpan = TimeSpan.Zero
    Private khoa As New Object

    Public Sub Init(ByVal com As String, ByVal solan As Integer)
        SyncLock khoa
            congCOM = com
            solanquet = solan
            luu()
        End SyncLock
    End Sub

    Public Sub Close_Com()
        SyncLock khoa
            congCOM = ""
            luu()
        End SyncLock
    End Sub

    Public Function SetRelay(ByVal bomach As Byte, ByVal cong As Byte) As Boolean
        Return datrelay(bomach, cong, 0, True)
    End Function

    Public Function SetRelay(ByVal bomach As Byte, ByVal cong As Byte, ByVal kenh As Byte) As Boolean
        Return datrelay(bomach, cong, kenh, True)
    End Function

    Public Function ResetRelay(ByVal bomach As Byte, ByVal cong As Byte) As Boolean
        Return datrelay(bomach, cong, 0, False)
    End Function

    Public Function ResetRelay(ByVal bomach As Byte, ByVal cong As Byte, ByVal kenh As Byte) As Boolean
        Return datrelay(bomach, cong, kenh, False)
    End Function

    ''' <summary>
    ''' The board switches the room's power off itself after sophut minutes; the power stays as it
    ''' is until then. Zero minutes switches it off at once.
    ''' </summary>
    Public Function ResetDelayRelay(ByVal bomach As Byte, ByVal cong As Byte, ByVal sophut As Integer) As Boolean
        If sophut <= 0 Then Return datrelay(bomach, cong, 0, False)
        SyncLock khoa
            capnhat()
            tatluc(bomach & "." & cong & ".0") = dongho() + New TimeSpan(0, sophut, 0)
            luu()
        End SyncLock
        Return True
    End Function

    Public Function GetDateTime(ByRef thoigian As DateTime) As Boolean
        SyncLock khoa
            thoigian = dongho()
        End SyncLock
        Return True
    End Function

    Public Function SETDateTime(ByVal thoigian As DateTime) As Boolean
        SyncLock khoa
            capnhat()
            lechgio = thoigian - DateTime.Now
            luu()
        End SyncLock
        Return True
    End Function

    Private Function dongho() As DateTime
        Return DateTime.Now + lechgio
    End Function

    Private Function datrelay(ByVal bomach As Byte, ByVal cong As Byte, ByVal kenh As Byte, ByVal bat As Boolean) As Boolean
        SyncLock khoa
            capnhat()
            Dim ma As String = bomach & "." & cong & "." & kenh
            trangthai(ma) = bat
            tatluc.Remove(ma)
            luu()
        End SyncLock
        Return True
    End Function

    ' Applies the delayed switch-offs whose time has come on the board's clock.
    Private Sub capnhat()
        Dim bayGio As DateTime = dongho()
        For Each ma As String In New List(Of String)(tatluc.Keys)
            If tatluc(ma) <= bayGio Then
                trangthai(ma) = False
                tatluc.Remove(ma)
            End If
        Next
    End Sub

    Private Sub luu()
        capnhat()
        Dim noidung As New System.Text.StringBuilder
        noidung.AppendLine("com=" & congCOM)
        noidung.AppendLine("clock=" & dongho().ToString("yyyy-MM-dd HH:mm:ss"))
        For Each ma As String In trangthai.Keys
            noidung.Append(ma & "=" & If(trangthai(ma), "1", "0"))
            If tatluc.ContainsKey(ma) Then noidung.Append(" off " & tatluc(ma).ToString("yyyy-MM-dd HH:mm:ss"))
            noidung.AppendLine()
        Next
        For Each ma As String In tatluc.Keys
            If Not trangthai.ContainsKey(ma) Then noidung.AppendLine(ma & "= off " & tatluc(ma).ToString("yyyy-MM-dd HH:mm:ss"))
        Next
        Try
            IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "relay.txt"), noidung.ToString)
        Catch ex As Exception
        End Try
    End Sub
End Module
