Option Compare Text
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.IO.Compression

Module updateonline
    Sub checkupdate()
        Dim appversion As String
        If IO.File.Exists(Application.StartupPath & "\update.exe") Then
            appversion = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\update.exe").FileVersion
        Else
            appversion = ""
        End If
        Dim ck As Boolean = IsConnectedToInternet()
        If ck Then
            Try
                Dim url = New Uri(quamaychu("http://files.updates.example/app7/updateversion.txt"))
                Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(url)

                Dim response As System.Net.WebResponse = request.GetResponse()

                Dim sdata As Stream = response.GetResponseStream()
                Dim sreader As StreamReader = New StreamReader(sdata)

                Dim onlinebuild As String = sreader.ReadToEnd()
                sreader.Close()


                If appversion <> onlinebuild Then
                    Dim client As New System.Net.WebClient()
                    AddHandler client.DownloadFileCompleted, AddressOf client_DownloadCompleted
                    client.DownloadFileAsync(New Uri(quamaychu("http://files.updates.example/app7/update.exe")), Application.StartupPath & "\update.exe")
                Else
                    dowloadfileohotel()
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub client_DownloadCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        dowloadfileohotel()
    End Sub
    Private Sub dowloadfileohotel()
        Dim localfile As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)
        Dim ck As Boolean = IsConnectedToInternet()
        If ck Then
            Try
                Dim url = New Uri(quamaychu("http://files.updates.example/app7/version.txt"))
                Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(url)

                Dim response As System.Net.WebResponse = request.GetResponse()

                Dim sdata As Stream = response.GetResponseStream()
                Dim sreader As StreamReader = New StreamReader(sdata)

                Dim onlinebuild As String = sreader.ReadToEnd()
                sreader.Close()

                If localfile.FileVersion <> onlinebuild Then
                    If MsgBox(dich("Chương trình có phiên bản mới. Bạn có muốn cập nhật không ?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, dich("Cập nhật")) = MsgBoxResult.Yes Then
                        Process.Start(Application.StartupPath & "\update.exe")
                        End
                    End If
                Else
                    thongbao("Phiên bản bạn đang dùng đã là mới nhất. Xin cảm ơn")
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
End Module

Module winzip
    Sub Compress(directoryPath As String, ByRef save As String)

        Dim directorySelected As DirectoryInfo = New DirectoryInfo(directoryPath)
        Using compressedFileStream As FileStream = File.Create(save)
            Using compressionStream As GZipStream = New GZipStream(compressedFileStream, CompressionMode.Compress)
                For Each fileToCompress As FileInfo In directorySelected.GetFiles()
                    Using originalFileStream As FileStream = fileToCompress.OpenRead()
                        If ((File.GetAttributes(fileToCompress.FullName) And FileAttributes.Hidden) <> FileAttributes.Hidden) And fileToCompress.Extension <> ".gz" Then
                            originalFileStream.CopyTo(compressionStream)
                            Dim info As FileInfo = New FileInfo(directoryPath & Path.DirectorySeparatorChar & fileToCompress.Name & ".gz")
                            Console.WriteLine("Compressed {fileToCompress.Name} from {fileToCompress.Length.ToString()} to {info.Length.ToString()} bytes.")
                        End If
                    End Using
                Next
            End Using
        End Using

    End Sub
End Module

Module zalo
    Dim token = ""
    Function sentzalo(text As String) As String
        Dim ck As Boolean = IsConnectedToInternet()
        If ck = False Then
            Return ""
        End If
        Dim res As String = ""
        If setting.zalo_user_id.length > 10 Then
            If token = "" Then
                token = SendRequest(New Uri(quamaychu("https://m.hotelapp.example/zalo/gettoken.php")), System.Text.Encoding.UTF8.GetBytes("data=TOKEN_REQUEST_KEY"), "application/x-www-form-urlencoded", "POST")
            End If

            Dim arr As String() = Regex.Split(setting.zalo_user_id, ";")
            For i = 0 To arr.Length - 1
                Try
                    Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(New Uri(quamaychu("https://erp.vendor.example/zalo/" & arr(i) & ".txt")))
                    Dim response As System.Net.WebResponse = request.GetResponse()
                    Dim sdata As Stream = response.GetResponseStream()
                    Dim sreader As StreamReader = New StreamReader(sdata)
                    Dim user_id As String = sreader.ReadToEnd()
                    sreader.Close()

                    Dim byteData As Byte() = System.Text.Encoding.UTF8.GetBytes("{""recipient"": {""message_id"": """ & user_id & """ },""message"": {""text"": """ & text & """}}")

                    Dim uri As New System.Uri(quamaychu("https://openapi.zalo.me/v2.0/oa/message?access_token=" & token))
                    res = SendRequest(uri, byteData, "application/json", "POST")
                Catch ex As Exception
                End Try
            Next
        End If
        Return res
    End Function
    Sub tbnhanphong(tenphong As String, tenkhach As String, datcoc As Integer, mathuephong As String)
        Dim msg As String = "⇨ Lúc " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy")
        If setting.tenksrutgon <> "" Then msg = msg & " [" & setting.tenksrutgon & "]"

        msg = msg & ":\n" & tenkhach & " nhận " & tenphong
        If datcoc > 0 Then msg = msg & "\nĐặt cọc " & Doc_so.themdau(datcoc)

        msg = msg & "\nMã TP: " & mathuephong

        sentzalo(msg)
    End Sub

    Sub tbdonphong(tenphong As String)
        Dim msg As String = "⇨ Lúc " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy")
        If setting.tenksrutgon <> "" Then msg = msg & " [" & setting.tenksrutgon & "]"

        msg = msg & ":\n Bắt đầu dọn " & tenphong

        sentzalo(msg)
    End Sub
    Sub tbktdonphong(tenphong As String)
        Dim msg As String = "⇨ Lúc " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy")
        If setting.tenksrutgon <> "" Then msg = msg & " [" & setting.tenksrutgon & "]"

        msg = msg & ":\n Kết thúc dọn " & tenphong

        sentzalo(msg)
    End Sub
    Sub tbdatcoc(tenphong As String, datcoc As Integer, mathuephong As String)
        Dim msg As String = "$ Lúc " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy")
        If setting.tenksrutgon <> "" Then msg = msg & " [" & setting.tenksrutgon & "]"

        msg = msg & ":"
        If datcoc > 0 Then
            msg = msg & "\n" & tenphong & " đặt " & Doc_so.themdau(datcoc)
        End If

        msg = msg & "\nMã TP: " & mathuephong

        sentzalo(msg)
    End Sub

    Sub tbtraphong(tenphong As String, tenkhach As String, thanhtoan As Integer, mathuephong As String, conno As Integer)
        Dim msg As String = "⇦ Lúc " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy")
        If setting.tenksrutgon <> "" Then msg = msg & " [" & setting.tenksrutgon & "]"

        msg = msg & ":\n" & tenkhach & " trả " & tenphong
        msg = msg & "\nSố tiền: " & Doc_so.themdau(thanhtoan)
        If conno > 0 Then msg = msg & "\nCòn nợ: " & Doc_so.themdau(conno)

        msg = msg & "\nMã TP: " & mathuephong

        sentzalo(msg)
    End Sub

    Sub tbgiaoca(nvgiao As String, nvnhan As String, tongtien As Integer, sotiengiao As Integer)
        Dim msg As String = "⇅ Lúc " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy")
        If setting.tenksrutgon <> "" Then msg = msg & " [" & setting.tenksrutgon & "]"

        msg = msg & ":\n" & nvgiao & " giao " & nvnhan

        msg = msg & "\nSố tiền: " & Doc_so.themdau(sotiengiao)

        If tongtien - sotiengiao <> 0 Then
            msg = msg & "\nTrong tổng tiền: " & Doc_so.themdau(tongtien)
            msg = msg & "\nChênh lệch: " & Doc_so.themdau(tongtien - sotiengiao)
        End If

        sentzalo(msg)
    End Sub

    Sub tbsuathoigiannhanphong(tenphong As String, gionhancu As Date, gionhanmoi As Date, mathuephong As String)
        Dim msg As String = "✎ Lúc " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy")
        If setting.tenksrutgon <> "" Then msg = msg & " [" & setting.tenksrutgon & "]"

        msg = msg & ":\nTài khoản " & asset.taikhoan.taikhoan
        msg = msg & "\nSửa giờ nhận : " & tenphong
        msg = msg & "\nTừ " & gionhancu.ToString("HH:mm dd/MM/yy") & " thành " & gionhanmoi.ToString("HH:mm dd/MM/yy")

        msg = msg & "\nMã TP: " & mathuephong

        sentzalo(msg)
    End Sub

    Sub tbchuyenphong(tenphongcu As String, tenphongmoi As String, hinhthuc As String, nhanphong As Date, mathuephong As String)
        Dim msg As String = "✎ Lúc " & frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy")
        If setting.tenksrutgon <> "" Then msg = msg & " [" & setting.tenksrutgon & "]"

        msg = msg & ":\nTài khoản " & asset.taikhoan.taikhoan
        msg = msg & "\nChuyển từ " & tenphongcu & " ( " & nhanphong.ToString("HH:mm dd/MM/yy") & " )  sang " & tenphongmoi

        msg = msg & "\nHình thức " & hinhthuc

        msg = msg & "\nMã TP: " & mathuephong

        sentzalo(msg)
    End Sub
    Private Function SendRequest(uri As Uri, jsonDataBytes As Byte(), contentType As String, method As String) As String
        Dim response As String
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(uri)

        request.ContentType = contentType
        request.Method = method
        request.ContentLength = jsonDataBytes.Length

        Dim requestStream = request.GetRequestStream()
        requestStream.Write(jsonDataBytes, 0, jsonDataBytes.Length)
        requestStream.Close()

        Dim responseStream As System.IO.Stream = request.GetResponse().GetResponseStream()
        Dim responseReader As StreamReader = New StreamReader(responseStream)
        response = responseReader.ReadToEnd()

        responseReader.Close()
        responseStream.Close()
        Return response
    End Function
End Module
