Option Compare Text
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Reload service between the copies of the program on a LAN. The copy that runs on the machine
''' at setting.ipsever:setting.port (setting row 93, default 127.0.0.1:1234) listens there; the other copies send it
''' "reload" when they change a room, and its main window then refreshes its tiles.
''' </summary>
Module server
    Private listener As TcpListener
    Private frm As frmMAIN

    ''' <summary>
    ''' True when this copy listens, that is when ipsever is an address of this machine.
    ''' </summary>
    Public ReadOnly Property dangnghe As Boolean
        Get
            Return listener IsNot Nothing
        End Get
    End Property

    Private Function diachi() As IPAddress
        Dim ip As IPAddress = Nothing
        If IPAddress.TryParse(setting.ipsever.Trim, ip) Then Return ip
        Try
            For Each a As IPAddress In Dns.GetHostAddresses(setting.ipsever.Trim)
                If a.AddressFamily = AddressFamily.InterNetwork Then Return a
            Next
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Called each time the settings are read. Starts listening once; when the address belongs to
    ''' another machine (or the port is taken) this copy only sends.
    ''' </summary>
    Public Sub StartServer()
        If listener IsNot Nothing Then Exit Sub
        frm = My.Forms.frmMAIN
        Dim ip As IPAddress = diachi()
        If ip Is Nothing Then Exit Sub
        Try
            Dim l As New TcpListener(ip, CInt(setting.port))
            l.Start()
            listener = l
        Catch ex As Exception
            listener = Nothing
            Exit Sub
        End Try
        Dim th As New Threading.Thread(AddressOf nghe)
        th.IsBackground = True
        th.Start()
    End Sub

    Private Sub nghe()
        While listener IsNot Nothing
            Try
                Using client As TcpClient = listener.AcceptTcpClient()
                    client.ReceiveTimeout = 2000
                    Dim buffer(1023) As Byte
                    Dim n As Integer = client.GetStream().Read(buffer, 0, buffer.Length)
                    Dim lenh As String = Encoding.UTF8.GetString(buffer, 0, n).Trim
                    If lenh = "reload" And frm IsNot Nothing Then
                        If frm.IsHandleCreated And Not frm.IsDisposed Then frm.BeginInvoke(New MethodInvoker(AddressOf frm.server_reload))
                    End If
                End Using
            Catch ex As Exception
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Sends a command to the listening copy, on a background thread so the caller never waits.
    ''' The listening copy does not send to itself: its own tiles are already up to date.
    ''' </summary>
    Public Sub seversend(ByVal lenh As String)
        If dangnghe Then Exit Sub
        Dim ip As IPAddress = diachi()
        If ip Is Nothing Then Exit Sub
        Dim cong As Integer = CInt(setting.port)
        Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                   Try
                                                       Using client As New TcpClient()
                                                           Dim kn As IAsyncResult = client.BeginConnect(ip, cong, Nothing, Nothing)
                                                           If kn.AsyncWaitHandle.WaitOne(1000) And client.Connected Then
                                                               client.EndConnect(kn)
                                                               Dim data As Byte() = Encoding.UTF8.GetBytes(lenh)
                                                               client.GetStream().Write(data, 0, data.Length)
                                                           End If
                                                       End Using
                                                   Catch ex As Exception
                                                   End Try
                                               End Sub)
    End Sub
End Module
