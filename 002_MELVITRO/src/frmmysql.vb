Option Compare Text
''' <summary>
''' MySQL connection settings. The connection string goes into the first line of conn.txt beside the
''' exe, encrypted with mahoa.MaHoa(.., 935, 5989); db.conn_str_mysql reads it back with
''' GiaiMa(.., 4055, 5989). Keys are those backup.vb looks for: Server, Port, Uid, Pwd, Database.
''' </summary>
Public Class frmmysql
    ''' <summary>
    ''' Set by db.conn_str_mysql when the stored connection did not open.
    ''' </summary>
    Public trangthailoi As Boolean = False

    Private Sub frmmysql_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the boxes from the connection string conn_str_mysql has already decoded, if any.
        Try
            Dim mh As New Raltavik.mahoa
            For Each phan As String In mh.GiaiMa(db.connstr_mysql, 4055, 5989).Split(";")
                Dim x() As String = phan.Split("=")
                If x.Length = 2 Then
                    Select Case x(0).Trim
                        Case "Server"
                            txtserver.Text = x(1)
                        Case "Port"
                            txtport.Text = x(1)
                        Case "Uid"
                            txtuser.Text = x(1)
                        Case "Pwd"
                            txtpass.Text = x(1)
                        Case "Database"
                            txtdatabase.Text = x(1)
                    End Select
                End If
            Next
        Catch ex As Exception
        End Try
        If trangthailoi Then lbthongbao.Text = "Không kết nối được cơ sở dữ liệu. Kiểm tra lại thông tin kết nối."
    End Sub

    Private Sub btnketnoi_Click(sender As Object, e As EventArgs) Handles btnketnoi.Click
        Dim connstr As String = "Server=" & txtserver.Text.Trim & ";Port=" & strtoint(txtport.Text, 3306) & ";Uid=" & txtuser.Text.Trim & ";Pwd=" & txtpass.Text & ";Database=" & txtdatabase.Text.Trim & ";CharSet=utf8mb4"
        Dim cnn As New MySql.Data.MySqlClient.MySqlConnection
        Dim dong As String
        Try
            cnn.ConnectionString = connstr
            cnn.Open()
            ' MaHoa refuses a character its modulus can't carry, so such a connection is not saved.
            dong = New Raltavik.mahoa().MaHoa(connstr, 935, 5989)
        Catch ex As Exception
            lbthongbao.Text = "Kết nối thất bại: " & ex.Message
            cnn.Dispose()
            Return
        End Try
        IO.File.WriteAllText(Application.StartupPath & "\conn.txt", dong & vbCrLf)
        ' The open connection replaces the one that failed, so this run goes on with it.
        db.connstr_mysql = dong
        db.cnn1 = cnn
        db.DBtype = 1
        trangthailoi = False
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub
End Class
