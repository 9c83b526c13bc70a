Option Compare Text
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Ports
Imports DevComponents.DotNetBar
Imports System.Globalization
Imports System.Threading
Imports System.Text
Imports System.Text.RegularExpressions
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors

''' <summary>
''' Module members are shared and can be called without qualification. Option Compare Text makes
''' every string "=", "&lt;&gt;" and Select Case in this file ignore letter case. Checks such as
''' kyhieungonngu = "vi", the "ktvoxu" permission value or the "Tất cả" tab title therefore also
''' match other casings.
''' </summary>
Module Cac_ham_dung_chung
    ''' <summary>Address of the online hosts' stand-in: appSettings "hosts" (empty: the real hosts).</summary>
    Public maychu As String = Configuration.ConfigurationManager.AppSettings("hosts")
    ''' <summary>url as written, or with its scheme and host replaced by maychu when that is set.</summary>
    Public Function quamaychu(ByVal url As String) As String
        ' A missing "hosts" key leaves maychu as Nothing, which VB's string "=" treats as equal to
        ' "". The url then passes through unchanged in that case too.
        If maychu = "" Then Return url
        ' Only the scheme, host and port of url are swapped; its path and query are kept. The
        ' trailing slash is trimmed because PathAndQuery always begins with "/", so a maychu
        ' ending in "/" would give a doubled slash. New Uri throws for a relative url.
        Return maychu.TrimEnd("/"c) & New Uri(url).PathAndQuery
    End Function
    ''' <summary>
    ''' Both arguments arrive as strings but are compared with 0 and converted by CByte. They must
    ''' therefore hold whole numbers from 0 to 255, or the comparison or conversion throws.
    ''' </summary>
    Public Function hw_on(ByVal bomach As String, ByVal cong As String) As Boolean
        ' When the software is flagged as locked, the license dialog is shown modally first. The
        ' logic below still runs after the dialog closes, whatever its outcome.
        If license.khoaphanmem Then
            frmgetlicense.ShowDialog()
        End If
        ' A hardware type of 0, or a board or port number of 0, reports success without calling
        ' HW. Callers such as traphong and Autodetecslave then carry on as if the relay had
        ' switched.
        If license.lic.phancung = 0 Or cong = 0 Or bomach = 0 Then
            Return True
        End If
        ' There is one retry after a one-second pause, and the second result is returned as is.
        ' False therefore means both attempts failed.
        Dim kq As Boolean = HW.SetRelay(CByte(bomach), CByte(cong))
        If kq = False Then
            Threading.Thread.Sleep(1000)
            kq = HW.SetRelay(CByte(bomach), CByte(cong))
        End If
        Return kq
    End Function

    ''' <summary>
    ''' This mirrors hw_on for switching off. It has no license dialog and waits only 10 ms before
    ''' its single retry.
    ''' </summary>
    Public Function hw_off(ByVal bomach As String, ByVal cong As String) As Boolean
        If license.lic.phancung = 0 Or cong = 0 Or bomach = 0 Then
            Return True
        End If
        Dim kq As Boolean = HW.ResetRelay(CByte(bomach), CByte(cong))
        If kq = False Then
            Threading.Thread.Sleep(10)
            kq = HW.ResetRelay(CByte(bomach), CByte(cong))
        End If
        Return kq
    End Function

    ''' <summary>
    ''' Tries each serial port name in turn and keeps the first one on which MELVITRO_GetDateTime
    ''' succeeds. It returns 0 when a port was found. When none was, including when the machine has
    ''' no serial ports, it returns the 1 assigned through the function name.
    ''' </summary>
    Public Function Autodetec() As Integer
        Autodetec = 1
        Dim scompor As String() = System.IO.Ports.SerialPort.GetPortNames()
        If scompor.Length > 0 Then
            For i As Integer = 0 To scompor.Length - 1
                HW.Init(scompor(i), setting.solanquet)
                If license.lic.phancung = 4 Then
                    Dim dtphong As DataTable = db.filltb("select trang_thai, bo_mach from phong where bo_mach <> 0")
                End If
                ' frmMAIN.ngaygio receives the time read, so a successful probe also refreshes the
                ' application clock. When license.lic.time is not 1, MELVITRO_GetDateTime does not
                ' use HW at all. It then succeeds unless the online clock is more than 20 minutes
                ' off, so the first listed port is taken.
                If MELVITRO_GetDateTime(frmMAIN.ngaygio) Then
                    setting.congCOM = scompor(i)
                    ' The chosen port is stored in one of two places. If com.txt already exists in
                    ' the program folder, its contents are overwritten; otherwise the port goes to
                    ' setting.Update_value1 with key 25. The file is never created here.
                    If File.Exists(Application.StartupPath & "\com.txt") Then
                        Dim sw As IO.StreamWriter = New StreamWriter(Application.StartupPath & "\com.txt")
                        sw.Write(setting.congCOM)
                        sw.Dispose()
                    Else
                        setting.Update_value1(25, setting.congCOM)
                    End If
                    Return 0
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Tries the serial ports by switching the relay of the first room that has both a board and a
    ''' port number, and keeps the first port where that works. It returns 0 on success, and also
    ''' when no room has a relay configured; otherwise it returns 1.
    ''' </summary>
    Public Function Autodetecslave() As Integer
        Dim kq As Integer = 1
        Dim scompor As String() = System.IO.Ports.SerialPort.GetPortNames()
        ' The room table is read once, before the loop, and only its first row is used for the
        ' test.
        Dim dtphong As DataTable = db.filltb("select trang_thai, bo_mach, cong from phong where cong <> 0 and bo_mach <> 0")
        If scompor.Length > 0 Then
            For i As Integer = 0 To scompor.Length - 1
                HW.Init(scompor(i), setting.solanquet)
                ' With no rooms configured, the method returns 0 right after initialising the
                ' first port, without recording that port.
                If dtphong.Rows.Count > 0 Then
                    ' The relay is set to match the room's current status. Last digit 1, 3 or 5
                    ' switches it on; any other digit switches it off. Example: trang_thai 61
                    ' gives 61 Mod 10 = 1, so hw_on is called.
                    If dtphong.Rows(0).Item(0) Mod 10 = 1 Or dtphong.Rows(0).Item(0) Mod 10 = 3 Or dtphong.Rows(0).Item(0) Mod 10 = 5 Then
                        If hw_on(dtphong.Rows(0).Item(1), dtphong.Rows(0).Item(2)) Then
                            setting.congCOM = scompor(i)
                            ' Same storage rule as in Autodetec: com.txt when it exists, otherwise
                            ' setting key 25.
                            If File.Exists(Application.StartupPath & "\com.txt") Then
                                Dim sw As IO.StreamWriter = New StreamWriter(Application.StartupPath & "\com.txt")
                                sw.Write(setting.congCOM)
                                sw.Dispose()
                            Else
                                setting.Update_value1(25, setting.congCOM)
                            End If
                            Return 0
                        End If
                    Else
                        If hw_off(dtphong.Rows(0).Item(1), dtphong.Rows(0).Item(2)) Then
                            setting.congCOM = scompor(i)
                            If File.Exists(Application.StartupPath & "\com.txt") Then
                                Dim sw As IO.StreamWriter = New StreamWriter(Application.StartupPath & "\com.txt")
                                sw.Write(setting.congCOM)
                                sw.Dispose()
                            Else
                                setting.Update_value1(25, setting.congCOM)
                            End If
                            Return 0
                        End If
                    End If
                Else
                    Return 0
                End If
            Next
        End If
        ' kq is still 1 here. The message therefore appears whenever no port worked and at least
        ' one room has a relay, including when there are no serial ports at all.
        If kq <> 0 And dtphong.Rows.Count > 0 Then
            MsgBox("Vui lòng kiểm tra lại kết nối USB đến thiết bị")
        End If
        Return kq
    End Function

    ''' <summary>
    ''' Reads the current time into thoigian and reports whether it is usable. With license.lic.time
    ''' = 1 the time comes from HW and is reconciled with the online clock from GetNISTDate.
    ''' Otherwise the PC clock is used and only checked against the online clock. Any exception is
    ''' swallowed, and kq is returned as it stood.
    ''' </summary>
    Public Function MELVITRO_GetDateTime(ByRef thoigian As DateTime) As Boolean
        Dim kq As Boolean = False

        Try


            If license.lic.time = 1 Then
                Dim t1 As DateTime
                ' kq is only the result of this HW read. The reconciliation below may change
                ' thoigian and rewrite the device clock, but it never changes kq.
                kq = HW.GetDateTime(t1)
                thoigian = t1
                Dim tt As DateTime
                Dim chenh As TimeSpan
                ' Reconciliation runs only when both the online time and the HW read succeeded.
                ' Otherwise thoigian keeps the device time t1.
                If GetNISTDate(tt) And kq Then
                    chenh = tt - t1
                    ' A drift strictly between 3 and 10 minutes resets the device to the online
                    ' time and uses that time. Example: t1 10:00 and tt 10:05 give a 5-minute
                    ' drift, so HW.SETDateTime(tt) is called and thoigian = tt.
                    If Math.Abs(chenh.TotalMinutes) < 10 And Math.Abs(chenh.TotalMinutes) > 3 Then
                        HW.SETDateTime(tt)
                        thoigian = tt
                    Else
                        chenh = tt - t1
                        ' A drift of 3 minutes or less keeps the device time.
                        If Math.Abs(chenh.TotalMinutes) <= 3 Then
                            thoigian = t1
                        Else
                            chenh = tt - t1
                            ' For a drift of 10 minutes or more, the PC clock decides. If the
                            ' online time is within 10 minutes of it, the online time is used and
                            ' written to the device. Example: t1 off by 2 hours, with tt and
                            ' DateTime.Now 1 minute apart, resets the device to tt.
                            If Math.Abs(chenh.TotalMinutes) >= 10 Then
                                Dim cht As TimeSpan = tt - DateTime.Now
                                If Math.Abs(cht.TotalMinutes) < 10 Then
                                    thoigian = tt
                                    HW.SETDateTime(tt)
                                Else
                                    chenh = t1 - DateTime.Now
                                    If Math.Abs(chenh.TotalMinutes) < 10 Then
                                        thoigian = t1
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                ' Without device time, the PC clock is always returned. kq becomes False only when
                ' the online time is obtained and differs by more than 20 minutes, so a machine
                ' without online time always passes.
                Dim tt As DateTime
                thoigian = DateTime.Now
                kq = True
                If GetNISTDate(tt) Then
                    Dim chenh As TimeSpan = thoigian - tt
                    If Math.Abs(chenh.TotalMinutes) > 20 Then
                        kq = False
                    End If
                End If

            End If
        Catch ex As Exception

        End Try
        Return kq
    End Function

    ''' <summary>
    ''' Fetches the current time from an online service as JSON. It returns True only when a time
    ''' later than a fixed cutoff was parsed. It returns False without any request when
    ''' nottimeonline.txt exists in the program folder or setting.gettimeonine is False, and also on
    ''' any network, parse or format error.
    ''' </summary>
    Public Function GetNISTDate(ByRef thoigian As DateTime) As Boolean
        Dim kq As Boolean = False
        If File.Exists(Application.StartupPath & "\nottimeonline.txt") Then
            Return False
        End If
        If setting.gettimeonine = False Then
            Return False
        End If
        Try
            ' IsConnectedToInternet only says that a network is available. An unreachable service
            ' still ends in the Catch below, giving False.
            If IsConnectedToInternet() Then
                ' The url goes through quamaychu, so an appSettings "hosts" value redirects the
                ' request while keeping its path.
                Dim url As New Uri(quamaychu("http://time.example/ohotel7/gettime.php"))
                Dim request As System.Net.WebRequest = Net.WebRequest.Create(url)
                Dim response As System.Net.WebResponse = request.GetResponse()
                Dim stream As System.IO.Stream = response.GetResponseStream()
                Dim reader As New System.IO.StreamReader(stream)

                Dim str As String = reader.ReadToEnd()
                reader.Close()
                Dim json As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(str)
                ' "result" is read as a nullable Boolean. A missing or null value gives Nothing,
                ' which If treats as False.
                Dim tontai As Boolean? = json("result")
                If tontai Then
                    ' "thoigian" must be exactly "dd/MM/yyyy HH:mm:ss" in invariant culture; any
                    ' other layout throws into the Catch. thoigian is assigned before the cutoff
                    ' check, so the caller can see the parsed value even when False is returned.
                    thoigian = DateTime.ParseExact(CStr(json("thoigian")), "dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture)
                    ' Times not after this fixed cutoff are rejected, so a reply carrying a
                    ' default or zero time yields False.
                    If thoigian > DateTime.ParseExact("14/06/2021 00:00:00", "dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture) Then
                        Return True
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        Return kq
    End Function

    ''' <summary>
    ''' Returns True when any network interface is available. Whether a remote host actually answers
    ''' is not checked, and an exception gives False.
    ''' </summary>
    Public Function IsConnectedToInternet() As Boolean
        Dim returnValue As Boolean = False
        Try
            If My.Computer.Network.IsAvailable Then
                returnValue = True
            End If
        Catch ex As Exception
        End Try
        Return returnValue
    End Function

    ''' <summary>
    ''' Builds the next code for a column as xau_ky_tu_dau plus a five-digit number, reusing the
    ''' first gap in the existing numbers. Each code's number is Val of its text from character
    ''' vitri_bat_dau on, counted from 1 as Mid does. Rows are ordered by code text, so that order
    ''' is numeric only for zero-padded numbers.
    ''' </summary>
    Function sinh_ma(ByVal xau_ky_tu_dau As String, ByVal ten_bang As String, ByVal ten_cot_hoa_don As String, ByVal vitri_bat_dau As Integer) As String
        Dim ma As String
        Dim dtmahoadon As DataTable = db.filltb("select " & ten_cot_hoa_don & " from " & ten_bang & " order by " & ten_cot_hoa_don)
        Dim str As String = ""
        Dim val1 As Integer
        Dim val2 As Integer
        Dim kq As Boolean
        If dtmahoadon.Rows.Count > 0 Then

            ' Walks adjacent pairs and stops at the first pair more than 1 apart. Example:
            ' HD00001, HD00002, HD00004 with vitri_bat_dau 3 give pairs (1,2) and (2,4); the gap
            ' gives val1 + 1 = 3, so HD00003. Without any gap (1, 2, 3), the last val2 + 1 = 4 is
            ' used.
            For i As Integer = 0 To dtmahoadon.Rows.Count - 2
                val1 = Val(Mid(dtmahoadon.Rows(i)(ten_cot_hoa_don), vitri_bat_dau))
                val2 = Val(Mid(dtmahoadon.Rows(i + 1)(ten_cot_hoa_don), vitri_bat_dau))
                kq = True
                If val2 - val1 > 1 Then
                    kq = False
                    Exit For
                End If
            Next
            ' With a single row the loop never runs, so kq stays False and val1 stays 0. The
            ' result is then number 1, whatever that row holds.
            If kq Then
                str = val2 + 1
            Else
                str = val1 + 1
            End If
            ' Pads to at least five digits. A longer number such as 123456 is used without
            ' padding.
            Do While Len(str) < 5
                str = "0" & str
            Loop
            ma = xau_ky_tu_dau & str
        Else
            ' An empty table starts the numbering at 00000.
            ma = xau_ky_tu_dau & "00000"
        End If
        Return ma
    End Function

    ''' <summary>
    ''' Reads permission i from phanquyen, a string of digit flags indexed from 0; the value
    ''' "ktvoxu" grants everything. Past the end of the string, indexes 53, 55, 59, 62 and 63
    ''' default to True, and every other index to False. Example: "1010" gives True for i = 2, and i
    ''' = 5 falls to the defaults, giving False.
    ''' </summary>
    Public Function getphanquyen(ByVal phanquyen As String, ByVal i As Integer) As Boolean
        Select Case phanquyen
            Case "ktvoxu"
                Return True
        End Select
        If phanquyen.Length > i Then
            ' Convert.ToInt64 throws for a non-digit character, so the string must hold only
            ' digits up to index i.
            If Convert.ToInt64(phanquyen.Substring(i, 1)) = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            With phanquyen
                Select Case i
                    Case 53
                        Return True
                    Case 55
                        Return True
                    Case 56
                        Return False
                    Case 57
                        Return False
                    Case 58
                        Return False
                    Case 59
                        Return True
                    Case 60
                        Return False
                    Case 62
                        Return True
                    Case 63
                        Return True
                End Select
            End With
        End If

        Return False
    End Function

    ''' <summary>
    ''' Uses the account's own permission string, falling back to its group's string only when the
    ''' account's string is empty.
    ''' </summary>
    Public Function phanquyen2(ByVal i As Integer) As Boolean
        Dim pq As String = asset.taikhoan.phanquyen
        If pq = "" Then
            pq = asset.nhomtaikhoan.phanquyen
        End If
        Return getphanquyen(pq, i)
    End Function

    ''' <summary>
    ''' Returns 1 when character i of the license's loaiquanly string is "1", otherwise 0. An index
    ''' out of range, a non-digit or a missing string also give 0, through the Catch.
    ''' </summary>
    Public Function checkloaiquanly(ByVal i As Integer) As Integer
        Try
            If Convert.ToInt64(license.lic.loaiquanly.Substring(i, 1)) = 1 Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Shortens "HH:mm dd/MM/yyyy" text to its time and day/month parts: characters 0 to 4 and 6 to
    ''' 10, joined by " - ". Input shorter than 11 characters throws in Substring and gives "".
    ''' </summary>
    Function rutgondatetime(ByVal datein As String) As String
        Dim re As String = ""
        Try
            re &= datein.Substring(0, 5) & " - " & datein.Substring(6, 5)
        Catch ex As Exception

        End Try
        Return re
    End Function

    ''' <summary>
    ''' Returns the first value of column cot in descending order, plus 1, as text; an empty table
    ''' gives "0". A text column orders by text, and its value must convert to a number for the
    ''' addition.
    ''' </summary>
    Function tao_ma(ByVal cot As String, ByVal bang As String) As String
        Dim dtmahoadon As DataTable = db.filltb("select " & cot & " from " & bang & " order by " & cot & " DESC")
        Dim ma As String = "0"
        If dtmahoadon.Rows.Count > 0 Then
            ma = dtmahoadon.Rows(0)(0) + 1
        End If
        Return ma
    End Function

    ''' <summary>
    ''' When setting.tudongnhan1000 is on, a value typed in thousands is scaled up, so 25 becomes
    ''' 25000. Multiples of 1000, including 0, stay as they are. The ±2147483 bound keeps the
    ''' product within Integer range: 2147483 × 1000 = 2147483000.
    ''' </summary>
    Public Sub intergerinput_Leave(ByVal txt As DevComponents.Editors.IntegerInput)
        If setting.tudongnhan1000 Then
            If txt.Value Mod 1000 <> 0 And txt.Value < 2147483 And txt.Value > -2147483 Then
                txt.Value = txt.Value * 1000
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule for a DoubleInput. Mod works on the Double, so 2.5 becomes 2500 while 3000 stays.
    ''' </summary>
    Public Sub intergerinput_Leave(ByVal txt As DevComponents.Editors.DoubleInput)
        If setting.tudongnhan1000 Then
            If txt.Value Mod 1000 <> 0 And txt.Value < 2147483 And txt.Value > -2147483 Then
                txt.Value = txt.Value * 1000
            End If
        End If
    End Sub

    ''' <summary>
    ''' The text goes through dich before display, so str must be the Vietnamese key text. The
    ''' dialog is modal.
    ''' </summary>
    Public Sub thongbao(ByVal str As String)
        frmthongbao.tb.Text = dich(str)
        frmthongbao.ShowDialog()
    End Sub

    ''' <summary>
    ''' Picks the price string for a stay in room type lp. Two optional steps each depend on a
    ''' setting.chucnang flag. First, a guest-count rule may substitute another room type and its
    ''' price. Then a period rule for that possibly substituted type may override the string. With
    ''' no match, lp.chuoigia is returned.
    ''' </summary>
    Function chuoigia(ByVal lp As loaiphong, ByVal nhanphong As DateTime, ByVal traphong As DateTime, ByVal songuoi As Integer) As String
        Dim maloaiphong As Integer = lp.maloaiphong
        Dim chuoigiareturn As String = lp.chuoigia

        ' Only a giatheokhach row for this type and exactly songuoi guests applies, and only the
        ' first returned row is used. songuoi 0 skips this step.
        If (Not songuoi = 0) And setting.chucnang(setting.type_chucnang.giatheosonguoi) Then
            Dim dtgiakhachdacbiet As DataTable = db.filltb("select maloaiphong2, chuoi_gia from giatheokhach inner join loai_phong on giatheokhach.maloaiphong2 = loai_phong.ma_loai_phong where maloaiphong1 = " & maloaiphong & " and magiakhach = " & songuoi)
            If dtgiakhachdacbiet.Rows.Count > 0 Then
                maloaiphong = dtgiakhachdacbiet.Rows(0)(0).ToString
                chuoigiareturn = dtgiakhachdacbiet.Rows(0)(1).ToString
            End If
        End If
        ' Builds an OR of conditions over giathoidiem. kieu picks the kind of period: 0 fixed date
        ' range, 1 daily time window, 2 weekly window. hinhthuc picks what must fall in it: 0 the
        ' check-in, 1 the check-out, 2 any overlap with the stay.
        If setting.chucnang(setting.type_chucnang.giaothoidiem) Then
            Dim wnp As DayOfWeek
            Dim wtp As DayOfWeek

            wnp = nhanphong.DayOfWeek
            wtp = traphong.DayOfWeek


            Dim sql As String = ""
            ' Fixed ranges compare full date-times through @datetime1 and @datetime2, which are
            ' given nhanphong and traphong at the filltb call below. Overlap means the period
            ' starts no later than check-out and ends no earlier than check-in.
            sql &= "(kieu = 0 and hinhthuc = 0 and nhanphong <= @datetime1  and traphong >= @datetime1)"
            sql &= " or (kieu = 0 and hinhthuc = 1 and nhanphong <= @datetime2  and traphong >= @datetime2)"
            sql &= " or (kieu = 0 and hinhthuc = 2 and nhanphong <= @datetime2  and traphong >= @datetime1)"
            ' The DBtype 0 block and the other block differ only in how the stored time of day is
            ' read: Format(...,'HH:mm') versus TIME(...). Both blocks must be kept in step. Times
            ' are compared as zero-padded 24-hour "HH:mm" text, which sorts in time order.
            If db.DBtype = 0 Then
                ' traphong2 = 1 marks a daily window that wraps past midnight, so either bound may
                ' match (OR). traphong2 = 0 is a same-day window and needs both bounds (AND).
                ' Example: a wrapping window 22:00–06:00 with check-in 23:30 matches because
                ' '22:00' <= '23:30'. A check-in at 12:00 satisfies neither side.
                sql &= " or (kieu = 1 and hinhthuc = 0 and traphong2 = 1 and ( Format(nhanphong,'HH:mm') <= '" & nhanphong.ToString("HH:mm") & "'   or  Format(traphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "') )"
                sql &= " or (kieu = 1 and hinhthuc = 0 and traphong2 = 0 and ( Format(nhanphong,'HH:mm') <= '" & nhanphong.ToString("HH:mm") & "'   and  Format(traphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "') )"
                sql &= " or (kieu = 1 and hinhthuc = 1 and traphong2 = 1 and ( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "'   or  Format(traphong,'HH:mm') >= '" & traphong.ToString("HH:mm") & "') )"
                sql &= " or (kieu = 1 and hinhthuc = 1 and traphong2 = 0 and ( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "'   and  Format(traphong,'HH:mm') >= '" & traphong.ToString("HH:mm") & "') )"
                sql &= " or (kieu = 1 and hinhthuc = 2 and traphong2 = 1 and ( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "'   or  Format(traphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "') )"
                ' For an overlap with a same-day window, a stay within one date needs both bounds.
                ' A stay spanning dates matches when either bound holds.
                If nhanphong.Date = traphong.Date Then
                    sql &= " or (kieu = 1 and hinhthuc = 2 and traphong2 = 0 and ( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "'   and  Format(traphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "') )"
                Else
                    sql &= " or (kieu = 1 and hinhthuc = 2 and traphong2 = 0 and ( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "'   or  Format(traphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "') )"
                End If


                ' Weekly windows keep their start and end weekdays in nhanphong2 and traphong2 as
                ' DayOfWeek numbers, Sunday 0 to Saturday 6. Each hinhthuc has two clauses. A
                ' window running forward within the week needs both bounds; a window wrapping past
                ' Saturday needs only one.
                sql &= " or (kieu = 2 and hinhthuc = 0 and ( nhanphong2 < traphong2 or (nhanphong2 = traphong2 and Format(nhanphong,'HH:mm') <=  Format(traphong,'HH:mm')) ) and (( Format(nhanphong,'HH:mm') <= '" & nhanphong.ToString("HH:mm") & "' and nhanphong2 = " & wnp & ") or nhanphong2 < " & wnp & ")   and  (( Format(traphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 > " & wnp & " ) )"

                sql &= " or (kieu = 2 and hinhthuc = 0 and ( nhanphong2 > traphong2 or (nhanphong2 = traphong2 and Format(nhanphong,'HH:mm') >  Format(traphong,'HH:mm')) ) and ((( Format(nhanphong,'HH:mm') <= '" & nhanphong.ToString("HH:mm") & "' and nhanphong2 = " & wnp & ") or nhanphong2 < " & wnp & ")   or  (( Format(traphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 > " & wnp & " )) )"

                sql &= " or (kieu = 2 and hinhthuc = 1 and ( nhanphong2 < traphong2 or (nhanphong2 = traphong2 and Format(nhanphong,'HH:mm') <=  Format(traphong,'HH:mm')) ) and (( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 = " & wtp & ") or nhanphong2 < " & wtp & ")   and  (( Format(traphong,'HH:mm') >= '" & traphong.ToString("HH:mm") & "' and traphong2 = " & wtp & ") or traphong2 > " & wtp & " ) )"

                sql &= " or (kieu = 2 and hinhthuc = 1 and ( nhanphong2 > traphong2 or (nhanphong2 = traphong2 and Format(nhanphong,'HH:mm') >  Format(traphong,'HH:mm')) ) and ((( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 = " & wtp & ") or nhanphong2 < " & wtp & ")   or  (( Format(traphong,'HH:mm') >= '" & traphong.ToString("HH:mm") & "' and traphong2 = " & wtp & ") or traphong2 > " & wtp & " )) )"

                ' A stay of 7 days or more covers every weekday, so it overlaps any weekly window.
                Dim khg As TimeSpan = traphong - nhanphong
                If khg.TotalDays >= 7 Then
                    sql &= " or (kieu = 2 and hinhthuc = 2)"
                Else
                    ' traphong22 places the check-out weekday on a 0–13 scale by adding 7 when it
                    ' is earlier than the check-in weekday. Example: check-in Friday (5) and
                    ' check-out Monday (1) give traphong22 = 8. The "+ 7" clauses compare windows
                    ' on the same extended scale.
                    Dim traphong22 As DayOfWeek = wtp
                    If wtp < wnp Then
                        traphong22 += 7
                    End If
                    sql &= " or (kieu = 2 and hinhthuc = 2 and ( nhanphong2 < traphong2 or (nhanphong2 = traphong2 and Format(nhanphong,'HH:mm') <=  Format(traphong,'HH:mm')) ) and (( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 = " & traphong22 & ") or nhanphong2 < " & traphong22 & ")   and  (( Format(traphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 > " & wnp & " ) )"
                    sql &= " or (kieu = 2 and hinhthuc = 2 and ( nhanphong2 < traphong2 or (nhanphong2 = traphong2 and Format(nhanphong,'HH:mm') <=  Format(traphong,'HH:mm')) ) and (( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 + 7 = " & traphong22 & ") or nhanphong2 + 7 < " & traphong22 & ")   and  (( Format(traphong,'HH:mm') <= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 < " & wnp & " ) )"
                    sql &= " or (kieu = 2 and hinhthuc = 2 and ( nhanphong2 > traphong2 or (nhanphong2 = traphong2 and Format(nhanphong,'HH:mm') >  Format(traphong,'HH:mm')) ) and ((( Format(nhanphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 = " & wtp & ") or nhanphong2 < " & wtp & ")   or  (( Format(traphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 > " & wnp & " ) or (( Format(nhanphong,'HH:mm') <= '" & nhanphong.ToString("HH:mm") & "' and nhanphong2 = " & wnp & ") or nhanphong2 < " & wnp & ")   or  (( Format(traphong,'HH:mm') >= '" & traphong.ToString("HH:mm") & "' and traphong2 = " & wtp & ") or traphong2 > " & wtp & " )) )"
                    sql &= " or (kieu = 2 and hinhthuc = 2 and ( nhanphong2 > traphong2 or (nhanphong2 = traphong2 and Format(nhanphong,'HH:mm') >  Format(traphong,'HH:mm')) ) and ((( Format(nhanphong,'HH:mm') >= '" & nhanphong.ToString("HH:mm") & "' and nhanphong2 = " & wnp & ") or nhanphong2 > " & wnp & ")   and  (( Format(traphong,'HH:mm') <= '" & traphong.ToString("HH:mm") & "' and traphong2 + 7 = " & traphong22 & ") or traphong2 + 7 < " & traphong22 & " )) )"

                End If

            Else
                sql &= " or (kieu = 1 and hinhthuc = 0 and traphong2 = 1 and ( TIME(nhanphong) <= '" & nhanphong.ToString("HH:mm") & "'   or  TIME(traphong) >= '" & nhanphong.ToString("HH:mm") & "') )"
                sql &= " or (kieu = 1 and hinhthuc = 0 and traphong2 = 0 and ( TIME(nhanphong) <= '" & nhanphong.ToString("HH:mm") & "'   and  TIME(traphong) >= '" & nhanphong.ToString("HH:mm") & "') )"
                sql &= " or (kieu = 1 and hinhthuc = 1 and traphong2 = 1 and ( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "'   or  TIME(traphong) >= '" & traphong.ToString("HH:mm") & "') )"
                sql &= " or (kieu = 1 and hinhthuc = 1 and traphong2 = 0 and ( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "'   and  TIME(traphong) >= '" & traphong.ToString("HH:mm") & "') )"
                sql &= " or (kieu = 1 and hinhthuc = 2 and traphong2 = 1 and ( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "'   or  TIME(traphong) >= '" & nhanphong.ToString("HH:mm") & "') )"
                If nhanphong.Date = traphong.Date Then
                    sql &= " or (kieu = 1 and hinhthuc = 2 and traphong2 = 0 and ( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "'   and  TIME(traphong) >= '" & nhanphong.ToString("HH:mm") & "') )"
                Else
                    sql &= " or (kieu = 1 and hinhthuc = 2 and traphong2 = 0 and ( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "'   or  TIME(traphong) >= '" & nhanphong.ToString("HH:mm") & "') )"
                End If
                sql &= " or (kieu = 2 and hinhthuc = 0 and ( nhanphong2 < traphong2 or (nhanphong2 = traphong2 and TIME(nhanphong) <=  TIME(traphong)) ) and (( TIME(nhanphong) <= '" & nhanphong.ToString("HH:mm") & "' and nhanphong2 = " & wnp & ") or nhanphong2 < " & wnp & ")   and  (( TIME(traphong) >= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 > " & wnp & " ) )"
                sql &= " or (kieu = 2 and hinhthuc = 0 and ( nhanphong2 > traphong2 or (nhanphong2 = traphong2 and TIME(nhanphong) >  TIME(traphong)) ) and ((( TIME(nhanphong) <= '" & nhanphong.ToString("HH:mm") & "' and nhanphong2 = " & wnp & ") or nhanphong2 < " & wnp & ")   or  (( TIME(traphong) >= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 > " & wnp & " )) )"
                sql &= " or (kieu = 2 and hinhthuc = 1 and ( nhanphong2 < traphong2 or (nhanphong2 = traphong2 and TIME(nhanphong) <=  TIME(traphong)) ) and (( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 = " & wtp & ") or nhanphong2 < " & wtp & ")   and  (( TIME(traphong) >= '" & traphong.ToString("HH:mm") & "' and traphong2 = " & wtp & ") or traphong2 > " & wtp & " ) )"
                sql &= " or (kieu = 2 and hinhthuc = 1 and ( nhanphong2 > traphong2 or (nhanphong2 = traphong2 and TIME(nhanphong) >  TIME(traphong)) ) and ((( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 = " & wtp & ") or nhanphong2 < " & wtp & ")   or  (( TIME(traphong) >= '" & traphong.ToString("HH:mm") & "' and traphong2 = " & wtp & ") or traphong2 > " & wtp & " )) )"
                Dim khg As TimeSpan = traphong - nhanphong
                If khg.TotalDays >= 7 Then
                    sql &= " or (kieu = 2 and hinhthuc = 2)"
                Else
                    Dim traphong22 As DayOfWeek = wtp
                    If wtp < wnp Then
                        traphong22 += 7
                    End If
                    sql &= " or (kieu = 2 and hinhthuc = 2 and ( nhanphong2 < traphong2 or (nhanphong2 = traphong2 and TIME(nhanphong) <=  TIME(traphong)) ) and (( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 = " & traphong22 & ") or nhanphong2 < " & traphong22 & ")   and  (( TIME(traphong) >= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 > " & wnp & " ) )"
                    sql &= " or (kieu = 2 and hinhthuc = 2 and ( nhanphong2 < traphong2 or (nhanphong2 = traphong2 and TIME(nhanphong) <=  TIME(traphong)) ) and (( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 + 7 = " & traphong22 & ") or nhanphong2 + 7 < " & traphong22 & ")   and  (( TIME(traphong) <= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 < " & wnp & " ) )"
                    sql &= " or (kieu = 2 and hinhthuc = 2 and ( nhanphong2 > traphong2 or (nhanphong2 = traphong2 and TIME(nhanphong) >  TIME(traphong)) ) and ((( TIME(nhanphong) <= '" & traphong.ToString("HH:mm") & "' and nhanphong2 = " & wtp & ") or nhanphong2 < " & wtp & ")   or  (( TIME(traphong) >= '" & nhanphong.ToString("HH:mm") & "' and traphong2 = " & wnp & ") or traphong2 > " & wnp & " ) or (( TIME(nhanphong) <= '" & nhanphong.ToString("HH:mm") & "' and nhanphong2 = " & wnp & ") or nhanphong2 < " & wnp & ")   or  (( TIME(traphong) >= '" & traphong.ToString("HH:mm") & "' and traphong2 = " & wtp & ") or traphong2 > " & wtp & " )) )"
                    sql &= " or (kieu = 2 and hinhthuc = 2 and ( nhanphong2 > traphong2 or (nhanphong2 = traphong2 and TIME(nhanphong) >  TIME(traphong)) ) and ((( TIME(nhanphong) >= '" & nhanphong.ToString("HH:mm") & "' and nhanphong2 = " & wnp & ") or nhanphong2 > " & wnp & ")   and  (( TIME(traphong) <= '" & traphong.ToString("HH:mm") & "' and traphong2 + 7 = " & traphong22 & ") or traphong2 + 7 < " & traphong22 & " )) )"


                End If
            End If
            ' Only the first row in descending uutien order is used, so the highest-priority
            ' matching period wins and replaces the string chosen earlier.
            Dim dtgiacaodiem As DataTable = db.filltb("select chuoi_gia from giathoidiem inner join loai_phong on giathoidiem.maloaiphong2 = loai_phong.ma_loai_phong where maloaiphong1 = " & maloaiphong & " and ( " & sql & " ) order by uutien desc", nhanphong, traphong)
            If dtgiacaodiem.Rows.Count > 0 Then
                chuoigiareturn = dtgiacaodiem.Rows(0)(0).ToString
            End If
        End If

        Return chuoigiareturn
    End Function

    ''' <summary>
    ''' Scales an image from the img folder to exactly size, without keeping the aspect ratio.
    ''' Because the bytes are read into memory first, the Image does not hold the file open.
    ''' </summary>
    Public Function ResizeImage(ByVal fromfile As String, ByVal size As Size) As Image
        ' Read through File, whose paths MONO_IOMAP maps: GDI+ under Mono opens a path as given.
        Dim anh As Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Application.StartupPath & "\img\" & fromfile)), True)
        ' A new Bitmap is drawn and returned, so the caller's image does not depend on the source
        ' stream.
        Dim newImage As New Bitmap(size.Width, size.Height)
        Using g As Graphics = Graphics.FromImage(newImage)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(anh, 0, 0, size.Width, size.Height)
        End Using
        Return newImage
    End Function

    ''' <summary>
    ''' Returns 0 for anything Integer.TryParse rejects, such as Nothing, "", "1.5" or values
    ''' outside Integer range.
    ''' </summary>
    Public Function strtoint(ByVal str As String) As Integer
        Dim kq As Integer = 0
        If Integer.TryParse(str, kq) Then
            Return kq
        End If
        Return 0
    End Function

    ''' <summary>
    ''' TryParse sets its output to 0 on failure. That is why the fallback returns kq and not kq1.
    ''' </summary>
    Public Function strtoint(ByVal str As String, ByVal kq As Integer) As Integer
        Dim kq1 As Integer = kq
        If Integer.TryParse(str, kq1) Then
            Return kq1
        End If
        Return kq
    End Function

    ''' <summary>
    ''' Parses with the current culture, so the decimal separator follows the machine's regional
    ''' settings. Unparseable text gives 0.
    ''' </summary>
    Public Function strtodouble(ByVal str As String) As Double
        Dim kq As Double = 0
        Try
            Double.TryParse(str, kq)
        Catch ex As Exception

        End Try
        Return kq
    End Function

    ''' <summary>
    ''' Formats with the current culture and then turns any comma into a dot, so 1.5 gives "1.5"
    ''' even where the decimal separator is a comma.
    ''' </summary>
    Public Function doubletostring(ByVal value As Double) As String
        Return value.ToString.Replace(",", ".")
    End Function

    ''' <summary>
    ''' Accepts only the exact layout "HH:mm dd/MM/yyyy" in invariant culture, the same layout
    ''' kiemtoan writes under setting key 85. Anything else returns traveloi.
    ''' </summary>
    Public Function strtodatetime(ByVal str As String, ByVal traveloi As DateTime) As DateTime
        Dim kq As DateTime
        If DateTime.TryParseExact(str, "HH:mm dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, kq) Then
            Return kq
        End If
        Return traveloi
    End Function

    ''' <summary>
    ''' FormD splits each accented letter into a base letter and combining marks, and the
    ''' NonSpacingMark characters are dropped. Example: "Trần" becomes "Tran". "đ" has no
    ''' decomposition and stays as it is. The result is normalized to FormD again, not recomposed.
    ''' </summary>
    Public Function chuyensangkhongdau(ByVal s As String) As String
        Dim temp As String = s.Normalize(NormalizationForm.FormD)
        Dim sb As New StringBuilder()
        For i As Integer = 0 To temp.Length - 1
            Dim loai As UnicodeCategory = CharUnicodeInfo.GetUnicodeCategory(temp(i))
            If Not loai = UnicodeCategory.NonSpacingMark Then
                sb.Append(temp(i))
            End If
        Next
        Return sb.ToString().Normalize(NormalizationForm.FormD)
    End Function

    ''' <summary>
    ''' Rental price of service madichvu from date1 to date2, taken from its ";"-separated chothue
    ''' string. The fields are used as: 0 unit price, 1 rounding step, 2 rounding mode, 3 minimum
    ''' minutes or extra hours, 4 minimum charge, 5 day price or cap, 6 unit name. A missing service
    ''' row throws at Rows(0).
    ''' </summary>
    Function giachothue(ByVal madichvu As Integer, ByVal date1 As DateTime, ByVal date2 As DateTime) As Integer
        giachothue = 0
        Dim chuoigia As Object = db.filltb("select chothue from dich_vu where ma_dich_vu = " & madichvu).Rows(0)(0)
        Dim giachothue_ As String() = Regex.Split(chuoigia, ";")
        ' Per use ("Lần"), the unit price is charged whatever the duration.
        If giachothue_(6) = "Lần" Then
            giachothue = giachothue_(0)
        ElseIf giachothue_(6) = "Ngày" Then
            ' Per day, whole days come from the hour count by integer division, plus one more day
            ' when date2 passes the last whole day by more than field 3 hours. Example: with field
            ' 3 = 2, a 26-hour rental is 1 day, since date1 + 1 day 2 h equals date2. A 27-hour
            ' rental is 2 days, each priced at field 5.
            Dim s As TimeSpan = date2 - date1
            Dim ngay As Integer = s.TotalHours \ 24
            If date2 > date1.Add(New TimeSpan(ngay, giachothue_(3), 0, 0)) Then
                ngay += 1
            End If
            giachothue = ngay * giachothue_(5)
        Else
            Dim s As TimeSpan = date2 - date1
            ' In the hourly case, a rental shorter than field 3 minutes costs 0.
            If s.TotalMinutes >= giachothue_(3) Then
                Dim gioin As Double
                Dim tongphut As TimeSpan = date2 - date1
                ' Beyond 24 hours with a non-zero field 5, each whole day is charged at field 5.
                ' date1 then moves forward by those days, so only the remainder is charged by the
                ' hour.
                If tongphut.TotalHours > 24 And giachothue_(5) <> 0 Then
                    Dim sogiam As TimeSpan = date2 - date1
                    Dim ngaygiam As Integer = sogiam.TotalHours \ 24
                    giachothue += (ngaygiam * giachothue_(5))
                    date1 = date1.Add(New TimeSpan(ngaygiam, 0, 0, 0))
                End If
                Dim tong As TimeSpan = date2 - date1
                If tong.TotalHours > 0 Then
                    Dim giam As TimeSpan = date2 - date1
                    ' The remaining hours are charged at field 0, capped at field 5 when it is
                    ' non-zero. Example: 2.5 hours at 10000 gives 25000.
                    gioin = giam.TotalHours * giachothue_(0)
                    If gioin > giachothue_(5) And giachothue_(5) <> 0 Then
                        gioin = giachothue_(5)
                    End If
                    giachothue += gioin
                End If
                ' Rounds to a multiple of field 1 when it is non-zero. With field 2 = 0 it always
                ' rounds up; otherwise a half or more rounds up. Example: 25000 with step 10000
                ' and field 2 = 1 gives gia 2; 10000 × 2.5 ≤ 25000, so the result is 30000. 24000
                ' gives 20000.
                If giachothue_(1) <> 0 Then
                    If giachothue Mod giachothue_(1) <> 0 Then
                        Dim gia As Integer = giachothue \ giachothue_(1)
                        If giachothue_(2) = 0 Then
                            gia += 1
                        Else
                            If giachothue_(1) * (0.5 + gia) <= giachothue Then
                                gia += 1
                            End If
                        End If
                        giachothue = gia * giachothue_(1)
                    End If
                End If
                ' The field 4 minimum applies last, after rounding.
                If giachothue < giachothue_(4) Then
                    giachothue = giachothue_(4)
                End If
            Else
                giachothue = 0
            End If

        End If
        Return giachothue
    End Function

    ''' <summary>
    ''' Reads "RRGGBB" hex text, with or without "#", one pair at a time through Val("&amp;H"...). A
    ''' missing pair yields 0, and Val stops at the first non-hex character. Example: "#FF8000"
    ''' gives 255, 128, 0. The result is fully opaque.
    ''' </summary>
    Public Function setcolor(ByVal HexColor As String) As System.Drawing.Color
        HexColor = Replace(HexColor, "#", "")
        Dim R As String = Val("&H" & Mid(HexColor, 1, 2))
        Dim G As String = Val("&H" & Mid(HexColor, 3, 2))
        Dim B As String = Val("&H" & Mid(HexColor, 5, 2))
        Return System.Drawing.Color.FromArgb(R, G, B)
    End Function

    ''' <summary>
    ''' Uses the status's last digit, so 61 and 1 give the same colour. Digits 2, 7, 8 and 9 match
    ''' no Case, and the default Color value is returned.
    ''' </summary>
    Public Function setcolor1(ByVal tinhtrangphong As Integer) As System.Drawing.Color
        Select Case tinhtrangphong Mod 10
            Case 0
                Return setcolor(setting.cl01)
            Case 1
                Return setcolor(setting.cl11)
            Case 3
                Return setcolor(setting.cl31)
            Case 4
                Return setcolor(setting.cl41)
            Case 5
                Return setcolor(setting.cl51)
            Case 6
                Return setcolor(setting.cl61)
        End Select
    End Function

    ''' <summary>
    ''' Text form of the same lookup. Every digit other than 0, 1, 3, 4 and 5 falls back to cl61.
    ''' </summary>
    Public Function settextcolor1(ByVal tinhtrangphong As Integer) As String
        Select Case tinhtrangphong Mod 10
            Case 0
                Return setting.cl01
            Case 1
                Return setting.cl11
            Case 3
                Return setting.cl31
            Case 4
                Return setting.cl41
            Case 5
                Return setting.cl51
            Case Else
                Return setting.cl61
        End Select
    End Function

    ''' <summary>
    ''' Second colour for each status, with the same digit rule and the same default Color for
    ''' unmatched digits.
    ''' </summary>
    Public Function setcolor2(ByVal tinhtrangphong As Integer) As System.Drawing.Color
        Select Case tinhtrangphong Mod 10
            Case 0
                Return setcolor(setting.cl02)
            Case 1
                Return setcolor(setting.cl12)
            Case 3
                Return setcolor(setting.cl32)
            Case 4
                Return setcolor(setting.cl42)
            Case 5
                Return setcolor(setting.cl52)
            Case 6
                Return setcolor(setting.cl62)
        End Select
    End Function


    ''' <summary>
    ''' Text form of setcolor2, with cl62 as the fallback.
    ''' </summary>
    Public Function settextcolor2(ByVal tinhtrangphong As Integer) As String
        Select Case tinhtrangphong Mod 10
            Case 0
                Return setting.cl02
            Case 1
                Return setting.cl12
            Case 3
                Return setting.cl32
            Case 4
                Return setting.cl42
            Case 5
                Return setting.cl52
            Case Else
                Return setting.cl62
        End Select
    End Function

    ''' <summary>
    ''' This overload is keyed on hinhthucnghi alone; tinhtrangphong is not read. Values 1 to 5 and
    ''' 7 have their own colours; any other value uses the status-1 colour cl11.
    ''' </summary>
    Public Function setcolor1(ByVal tinhtrangphong As Integer, ByVal hinhthucnghi As Integer) As System.Drawing.Color
        Select Case hinhthucnghi
            Case 1
                Return setcolor(setting.ht11)
            Case 2
                Return setcolor(setting.ht21)
            Case 3
                Return setcolor(setting.ht31)
            Case 4
                Return setcolor(setting.ht41)
            Case 5
                Return setcolor(setting.ht51)
            Case 7
                Return setcolor(setting.ht71)
            Case Else
                Return setcolor(setting.cl11)
        End Select
    End Function

    ''' <summary>
    ''' Text form of the hinhthucnghi lookup, falling back to cl11.
    ''' </summary>
    Public Function settextcolor1(ByVal tinhtrangphong As Integer, ByVal hinhthucnghi As Integer) As String
        Select Case hinhthucnghi
            Case 1
                Return setting.ht11
            Case 2
                Return setting.ht21
            Case 3
                Return setting.ht31
            Case 4
                Return setting.ht41
            Case 5
                Return setting.ht51
            Case 7
                Return setting.ht71
            Case Else
                Return setting.cl11
        End Select
    End Function

    ''' <summary>
    ''' Second colour by hinhthucnghi, falling back to cl12.
    ''' </summary>
    Public Function setcolor2(ByVal tinhtrangphong As Integer, ByVal hinhthucnghi As Integer) As System.Drawing.Color
        Select Case hinhthucnghi
            Case 1
                Return setcolor(setting.ht12)
            Case 2
                Return setcolor(setting.ht22)
            Case 3
                Return setcolor(setting.ht32)
            Case 4
                Return setcolor(setting.ht42)
            Case 5
                Return setcolor(setting.ht52)
            Case 7
                Return setcolor(setting.ht72)
            Case Else
                Return setcolor(setting.cl12)
        End Select
    End Function

    ''' <summary>
    ''' Text form of the second hinhthucnghi colour, falling back to cl12.
    ''' </summary>
    Public Function settextcolor2(ByVal tinhtrangphong As Integer, ByVal hinhthucnghi As Integer) As String
        Select Case hinhthucnghi
            Case 1
                Return setting.ht12
            Case 2
                Return setting.ht22
            Case 3
                Return setting.ht32
            Case 4
                Return setting.ht42
            Case 5
                Return setting.ht52
            Case 7
                Return setting.ht72
            Case Else
                Return setting.cl12
        End Select
    End Function


    ''' <summary>
    ''' The part before the first "@" is split on commas, and field 9 becomes gia1ngay divided by
    ''' setting.nhantien; the parts after "@" are kept. Example: nhantien 1000 and gia1ngay 350000
    ''' store "350". A first part with fewer than 10 fields throws.
    ''' </summary>
    Public Function returnchuoigia(ByVal chuoigia As String, ByVal gia1ngay As Integer) As String
        Dim chuoigiareturn As String = ""
        Dim chuoigia_() As String
        Dim chuoi1() As String
        chuoigia_ = Regex.Split(chuoigia, "@")
        chuoi1 = Regex.Split(chuoigia_(0).ToString, ",")
        chuoi1(9) = gia1ngay / setting.nhantien
        For i As Integer = 0 To chuoi1.Length - 1
            chuoigiareturn &= chuoi1(i).ToString
            If i < chuoi1.Length - 1 Then
                chuoigiareturn &= ","
            End If
        Next
        For i As Integer = 1 To chuoigia_.Length - 1
            chuoigiareturn &= "@" & chuoigia_(i)
        Next
        Return chuoigiareturn
    End Function

    ''' <summary>
    ''' Reverse of returnchuoigia: field 9 times setting.nhantien, returned as a String. An empty
    ''' string, too few fields, or a non-integer field such as "350.5" gives 0.
    ''' </summary>
    Public Function returngiangay(ByVal chuoigia As String) As String
        If chuoigia = "" Then
            Return 0
        End If
        Try
            Dim chuoigia_() As String
            Dim chuoi1() As String
            chuoigia_ = Regex.Split(chuoigia, "@")
            chuoi1 = Regex.Split(chuoigia_(0).ToString, ",")
            Return strtoint(chuoi1(9)) * setting.nhantien
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The hourly price is the first ";" field. Empty or unparseable input gives 0.
    ''' </summary>
    Public Function return1giokara(ByVal chuoigia As String) As String
        If chuoigia = "" Then
            Return 0
        End If
        Try
            Dim chuoigia_() As String
            chuoigia_ = Regex.Split(chuoigia, ";")
            Return strtoint(chuoigia_(0))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the string with the first field replaced by gia1gio and the other fields kept in
    ''' order.
    ''' </summary>
    Public Function returnchuoigiakara(ByVal chuoigia As String, ByVal gia1gio As Integer) As String
        Dim chuoigiareturn As String = gia1gio.ToString
        Dim chuoigia_() As String
        chuoigia_ = Regex.Split(chuoigia, ";")
        For i As Integer = 1 To chuoigia_.Length - 1
            chuoigiareturn &= ";" & chuoigia_(i).ToString
        Next
        Return chuoigiareturn
    End Function

    ''' <summary>
    ''' Only acts when a file named "debug" exists in the program folder; otherwise the call does
    ''' nothing. The text is also copied to the clipboard, and a clipboard failure does not stop the
    ''' message.
    ''' </summary>
    Public Sub thongbaoloi(ByVal str As String)
        If File.Exists(Application.StartupPath + "\debug") Then
            Try
                Clipboard.SetText(str)
            Catch ex As Exception

            End Try

            MsgBox("Lỗi : " & str)
        End If
    End Sub

    Function kiemtraphienban() As Boolean
        Dim kq As Boolean = False
        If FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion.Replace(".", "") = setting.dbvesion Then
            kq = True
        End If
        Return kq
    End Function

    Public Function itemtext(ByVal theloai As Integer, ByVal trangthai As Integer) As String
        trangthai = trangthai Mod 10
        theloai = theloai Mod 10
        Dim str As String = ""
        If setting.giaodien = 2 Then
            Return ""
        ElseIf setting.giaodien = 1 Then
            ' Style 1 has templates only for statuses 0, 1, 3, 4, 5 and 6; any other status falls
            ' through to str, which is "". Labels go through dich, and the currency comes from
            ' setting.loaitien.
            Select Case trangthai
                Case 0
                    Return "<div align=""center""><font size =""+3"">" & dich("Sẵn sàng đón khách") & "</font><br/><font size =""+8""><b>@thoigianhhmm</b><font size = ""-4""> @thoigianddmmyy</font> </font></div>"
                Case 1
                    ' Category 0 gets the layout with the @hinhthuc line; other categories get a
                    ' shorter layout without it.
                    If theloai Mod 10 = 0 Then
                        Return "<div padding-left=""200""><br/><br/><font size =""+3"">" & dich("Nhận phòng") & " : <font size = ""+5""><b>@nhanphonghhmm</b></font><font color =""RedOrange"">x</font>@nhanphongddmmyy<br/>@ten : <font size = ""+2""><b>@noidung</b></font><br/>" & dich("Hình thức") & " : <font size =""+1""><b>@hinhthuc</b></font><br/>" & dich("Tổng tiền") & " : <font size =""+2""><b>@tongtien</b></font> " & setting.loaitien & "<br/>" & dich("Đặt trước") & " : <font size =""+2""><b>@dattruoc</b></font> " & setting.loaitien & "<br/>" & dich("Còn thu") & "   : <font size =""+2""><b>@conthu</b></font> " & setting.loaitien & "<br/></font></div>"
                    Else
                        Return "<div padding-left=""200""><br/><br/><font size =""+3"">" & dich("Nhận phòng") & " : <font size = ""+5""><b>@nhanphonghhmm</b></font><font color =""RedOrange"">x</font>@nhanphongddmmyy<br/>@hoten : <font size = ""+2""><b>@thoiluong</b></font><br/>" & dich("Tổng tiền") & " : <font size =""+2""><b>@tongtien</b></font> " & setting.loaitien & "<br/>" & dich("Đặt trước") & " : <font size =""+2""><b>@dattruoc</b></font> " & setting.loaitien & "<br/>" & dich("Còn thu") & "   : <font size =""+2""><b>@conthu</b></font> " & setting.loaitien & "<br/></font></div>"
                    End If

                Case 3
                    Return "<div align=""center""><font size =""+2"">" & dich("Phòng đang dọn") & " ...</font><br/><font size =""+3""><b><font size = ""+8"">@donphongcon</font><font size = ""+2"">" & dich("phút") & "</font></b></font></div>"
                Case 4
                    If theloai Mod 10 = 0 Then
                        Return "<div padding-left=""200""><br/><br/><font size =""+3"">" & dich("Nhận phòng") & " : <font size = ""+5""><b>@nhanphonghhmm</b></font><font color =""RedOrange"">x</font>@nhanphongddmmyy<br/>@ten : <font size = ""+2""><b>@noidung</b></font><br/>" & dich("Hình thức") & " : <font size =""+1""><b>@hinhthuc</b></font><br/>" & dich("Tổng tiền") & " : <font size =""+2""><b>@tongtien</b></font> " & setting.loaitien & "<br/>" & dich("Đặt trước") & " : <font size =""+2""><b>@dattruoc</b></font> " & setting.loaitien & "<br/>" & dich("Còn thu") & "   : <font size =""+2""><b>@conthu</b></font> " & setting.loaitien & "<br/></font></div>"
                    Else
                        Return "<div padding-left=""200""><br/><br/><font size =""+3"">" & dich("Nhận phòng") & " : <font size = ""+5""><b>@nhanphonghhmm</b></font><font color =""RedOrange"">x</font>@nhanphongddmmyy<br/>@ten : <font size = ""+2""><b>@noidung</b></font><br/>" & dich("Tổng tiền") & " : <font size =""+2""><b>@tongtien</b></font> " & setting.loaitien & "<br/>" & dich("Đặt trước") & " : <font size =""+2""><b>@dattruoc</b></font> " & setting.loaitien & "<br/>" & dich("Còn thu") & "   : <font size =""+2""><b>@conthu</b></font> " & setting.loaitien & "<br/></font></div>"
                    End If

                Case 5
                    Return "<div align=""center""><b><font size =""+3""> " & dich("Phòng đang sửa chữa") & " </font></b></div>"
                Case 6
                    Return "<div align=""center""><br/><font size =""+6""><b>" & dich("Phòng bẩn") & "</b></font></div>"
            End Select
        Else
            Return setting.dtitemtext.Rows(theloai)(trangthai).ToString
        End If
        Return str
    End Function

    ''' <summary>
    ''' Reads setting.dtitemtitle at row theloai Mod 10 and column trangthai Mod 10. The table needs
    ''' a row and a column for every digit passed in.
    ''' </summary>
    Public Function itemtitle(ByVal theloai As Integer, ByVal trangthai As Integer) As String
        trangthai = trangthai Mod 10
        theloai = theloai Mod 10
        Return setting.dtitemtitle.Rows(theloai)(trangthai).ToString
    End Function

    ''' <summary>
    ''' Tile size is scaled by thuphong percent. Style 1 uses itemsizechitiet, doubling the width
    ''' and adding 4 for statuses 1 and 4. Style 2 uses itemsizethugon, and other styles use
    ''' "width,height" from dtitemsize. Example: itemsizechitiet (100, 80), thuphong 150 and status
    ''' 1 give 100 × 2 × 150 / 100 + 4 = 304 by 120.
    ''' </summary>
    Public Function itemsize(ByVal theloai As Integer, ByVal trangthai As Integer, ByVal thuphong As Integer) As Size
        trangthai = trangthai Mod 10
        theloai = theloai Mod 10
        ' The dtitemsize cell is read for every style, so it must exist even when style 1 or 2
        ' ignores it.
        Dim str As String() = Regex.Split(setting.dtitemsize.Rows(theloai)(trangthai).ToString, ",")

        Dim kq As Size
        If setting.giaodien = 1 Then
            If trangthai = 1 Or trangthai = 4 Then
                kq = New Size(setting.itemsizechitiet(0) * 2 * thuphong / 100 + 4, setting.itemsizechitiet(1) * thuphong / 100)
            Else
                kq = New Size(setting.itemsizechitiet(0) * thuphong / 100, setting.itemsizechitiet(1) * thuphong / 100)
            End If
        ElseIf setting.giaodien = 2 Then
            kq = New Size(setting.itemsizethugon(0) * thuphong / 100, setting.itemsizethugon(1) * thuphong / 100)
        Else
            kq = New Size(str(0) * thuphong / 100, str(1) * thuphong / 100)
        End If

        Return kq
    End Function

    ''' <summary>
    ''' Style 2 always centres the image. Style 1 aligns it left for statuses 1 and 4 and centres it
    ''' otherwise. Other styles convert the stored number to ContentAlignment, and an unparseable
    ''' cell gives 0, which is not a named alignment.
    ''' </summary>
    Public Function itemimagealign(ByVal theloai As Integer, ByVal trangthai As Integer) As System.Drawing.ContentAlignment
        trangthai = trangthai Mod 10
        theloai = theloai Mod 10
        If setting.giaodien = 2 Then
            Return ContentAlignment.MiddleCenter
        ElseIf setting.giaodien = 1 Then
            If trangthai = 1 Or trangthai = 4 Then
                Return ContentAlignment.MiddleLeft
            Else
                Return ContentAlignment.MiddleCenter
            End If
        Else
            Return strtoint(setting.dtitemimagealign.Rows(theloai)(trangthai).ToString)
        End If

    End Function

    ''' <summary>
    ''' Style 3 is always TopCenter; every other style reads a numeric ContentAlignment from
    ''' setting.dtitemtitlealign.
    ''' </summary>
    Public Function itemtitlealign(ByVal theloai As Integer, ByVal trangthai As Integer) As System.Drawing.ContentAlignment
        trangthai = trangthai Mod 10
        theloai = theloai Mod 10
        If setting.giaodien = 3 Then
            Return ContentAlignment.TopCenter
        Else
            Return strtoint(setting.dtitemtitlealign.Rows(theloai)(trangthai).ToString)
        End If
    End Function

    ''' <summary>
    ''' Each image is loaded once and cached in setting.img by category and status digit, so a
    ''' changed file or size shows only once that entry is cleared. The file is
    ''' img\&lt;category&gt;\&lt;status&gt;.png, or img\&lt;category&gt;\time.png for status 7. It
    ''' is scaled to the "width,height" in setting.dtitemimagesize.
    ''' </summary>
    Public Function itemimage(ByVal theloai As Integer, ByVal trangthai As Integer) As Image
        trangthai = trangthai Mod 10
        theloai = theloai Mod 10
        If setting.img(theloai, trangthai) Is Nothing Then
            Dim str As String() = Regex.Split(setting.dtitemimagesize.Rows(theloai)(trangthai).ToString, ",")
            If trangthai = 7 Then
                setting.img(theloai, trangthai) = ResizeImage(theloai & "\time.png", New Size(str(0), str(1)))
            Else
                setting.img(theloai, trangthai) = ResizeImage(theloai & "\" & trangthai & ".png", New Size(str(0), str(1)))
            End If

            Return setting.img(theloai, trangthai)
        Else
            Return setting.img(theloai, trangthai)
        End If

    End Function

    ''' <summary>
    ''' Status name read from setting.dttrangthai and passed through dich.
    ''' </summary>
    Public Function tentrangthai(ByVal theloai As Integer, ByVal trangthai As Integer) As String
        trangthai = trangthai Mod 10
        theloai = theloai Mod 10
        Return dich(setting.dttrangthai.Rows(theloai)(trangthai).ToString)
    End Function

    ''' <summary>
    ''' After trimming, keeps the first character and then each non-space character after it
    ''' followed by "%", leaving out the last character. Example: "abcd" gives "ab%c%". A single
    ''' character is returned as is, and blank input gives "".
    ''' </summary>
    Public Function smartseach(ByVal timkiem As String) As String
        timkiem = timkiem.Trim
        Dim kq As String = ""

        If timkiem <> "" Then
            If timkiem.Length > 1 Then
                kq = timkiem.Substring(0, 1)
                For i As Integer = 1 To timkiem.Length - 2
                    If timkiem.Substring(i, 1).Trim <> "" Then
                        kq &= timkiem.Substring(i, 1) & "%"
                    End If
                Next
            Else
                kq = timkiem
            End If
        End If
        Return kq
    End Function

    ''' <summary>
    ''' Looks the text up in setting.dtngonngu, where column "vi" holds the key and the column named
    ''' after setting.kyhieungonngu holds the result. With "vi" the text is returned at once,
    ''' without any lookup.
    ''' </summary>
    Public Function dich(ByVal tiengviet As String) As String

        If setting.kyhieungonngu = "vi" Then
            Return tiengviet
        End If
        Dim ngoaingu As String = tiengviet
        Try

            Dim arr() As DataRow
            ' The text sits in single quotes inside the filter, so an apostrophe in it makes
            ' Select throw. The Catch then returns the original text.
            arr = setting.dtngonngu.Select("vi = '" & tiengviet & "'")
            If arr.Length > 0 Then
                ngoaingu = arr(0).Item(setting.kyhieungonngu)
            Else
                ' When debugdich exists in the program folder, an unknown text is added to table
                ' dich and to the in-memory table with the marker "No tranlaste", which is also
                ' returned. Later calls then find that row. Without the file, the original text is
                ' returned.
                If File.Exists(Application.StartupPath & "\debugdich") Then
                    db.runquery("insert into dich values (@str1,@str2)", tiengviet, "No tranlaste")
                    setting.dtngonngu.Rows.Add(tiengviet, "No tranlaste")
                    Return "No tranlaste"
                Else
                    Return tiengviet
                End If

            End If
        Catch ex As Exception

        End Try
        Return ngoaingu
    End Function

    ''' <summary>
    ''' Works like dich, but the caller names both columns: ngonngu1 is searched and ngonngu2 is
    ''' returned. It runs whatever the current language setting is.
    ''' </summary>
    Public Function dichlogin(ByVal tiengviet As String, ByVal ngonngu1 As String, ByVal ngonngu2 As String) As String

        Dim ngoaingu As String = tiengviet
        Try

            Dim arr() As DataRow
            arr = setting.dtngonngu.Select(ngonngu1 & " = '" & tiengviet & "'")
            If arr.Length > 0 Then
                ngoaingu = arr(0).Item(ngonngu2)
            Else
                If File.Exists(Application.StartupPath & "\debugdich") Then
                    db.runquery("insert into dich values (@str1,@str2)", tiengviet, "No tranlaste")
                    setting.dtngonngu.Rows.Add(tiengviet, "No tranlaste")
                    Return "No tranlaste"
                Else
                    Return tiengviet
                End If

            End If
        Catch ex As Exception

        End Try
        Return ngoaingu
    End Function

    ''' <summary>
    ''' The control overloads translate visible texts, and container overloads recurse into their
    ''' children. Each child is passed as Object, so the overload is chosen at run time from its
    ''' actual type. A type with no matching overload throws, and the Catch reports only its type
    ''' name through thongbaoloi, visible in debug mode. The empty overloads let those types resolve
    ''' without that error.
    ''' </summary>
    Public Sub dich(ByVal ctr As LabelX)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
    End Sub

    ''' <summary>
    ''' The caption is translated first, then each child control through the run-time overload
    ''' choice.
    ''' </summary>
    Public Sub dich(ByVal ctr As Controls.GroupPanel)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If

        ctr.Text = dich(ctr.Text)
        For Each item In ctr.Controls
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Child controls of the button are walked as well.
    ''' </summary>
    Public Sub dich(ByVal ctr As ButtonX)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
        For Each item In ctr.Controls
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    Public Sub dich(ByVal ctr As IntegerInput)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ' The value is untouched; only the "đ" currency sign in the display format and the
        ' watermark is replaced by setting.formattien.
        ctr.DisplayFormat = ctr.DisplayFormat.Replace("đ", setting.formattien)
        ctr.WatermarkText = ctr.WatermarkText.Replace("đ", setting.formattien)
    End Sub

    Public Sub dich(ByVal ctr As DoubleInput)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.DisplayFormat = ctr.DisplayFormat.Replace("đ", setting.formattien)
        ctr.WatermarkText = ctr.WatermarkText.Replace("đ", setting.formattien)
    End Sub

    Public Sub dich(ByVal ctr As DevComponents.Editors.DateTimeAdv.DateTimeInput)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ' The whole custom format is replaced by setting.formatdatetime.
        ctr.CustomFormat = setting.formatdatetime
    End Sub

    Public Sub dich(ByVal ctr As DevComponents.DotNetBar.Controls.CheckBoxX)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
    End Sub

    ''' <summary>
    ''' Text box contents are never translated; this overload only gives the type a match.
    ''' </summary>
    Public Sub dich(ByVal ctr As TextBox)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
    End Sub

    Public Sub dich(ByVal ctr As CheckBox)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
    End Sub

    Public Sub dich(ByVal ctr As Label)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
    End Sub

    ''' <summary>
    ''' Only the watermark is translated for every combo. Item texts are translated just for
    ''' cbbchonthoigian and cbbkhogiay.
    ''' </summary>
    Public Sub dich(ByVal ctr As ComboBoxEx)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.WatermarkText = dich(ctr.WatermarkText)
        If ctr.Name = "cbbchonthoigian" Or ctr.Name = "cbbkhogiay" Then
            dichitem(ctr)
        End If
    End Sub

    ''' <summary>
    ''' Office2007Form, OfficeForm and Form follow the same steps: caption first, then every direct
    ''' child recursively.
    ''' </summary>
    Public Sub dich(ByVal ctr As Office2007Form)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If

        ctr.Text = dich(ctr.Text)

        For Each item In ctr.Controls
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    Public Sub dich(ByVal ctr As OfficeForm)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
        For Each item In ctr.Controls
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    Public Sub dich(ByVal ctr As Form)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
        For Each item In ctr.Controls
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    Public Sub dich(ByVal ctr As System.Windows.Forms.Button)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
    End Sub

    ''' <summary>
    ''' Tabs are enumerated as SuperTabItem, and each tab then translates its SubItems.
    ''' </summary>
    Public Sub dich(ByVal ctr As SuperTabControl)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
        For Each item As SuperTabItem In ctr.Tabs
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    Public Sub dich(ByVal ctr As SuperTabItem)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
        For Each item In ctr.SubItems
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Only the tab titled "Tất cả" is translated, matched regardless of letter case; other tab
    ''' titles stay as they are.
    ''' </summary>
    Public Sub dich(ByVal ctr As SuperTabStrip)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        For Each item As SuperTabItem In ctr.Tabs
            Try
                If item.Text = "Tất cả" Then
                    dich(item)
                End If
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Tab panels translate their text and then every child control.
    ''' </summary>
    Public Sub dich(ByVal ctr As SuperTabControlPanel)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
        For Each item In ctr.Controls
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Only column header texts change; cell contents are left alone.
    ''' </summary>
    Public Sub dich(ByVal dgv As DataGridViewX)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        If dgv.Columns.Count > 0 Then
            For i As Integer = 0 To dgv.Columns.Count - 1
                dgv.Columns(i).HeaderText = dich(dgv.Columns(i).HeaderText)
            Next
        End If
    End Sub

    Public Sub dich(ByVal dgv As DataGridView)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        If dgv.Columns.Count > 0 Then
            For i As Integer = 0 To dgv.Columns.Count - 1
                dgv.Columns(i).HeaderText = dich(dgv.Columns(i).HeaderText)
            Next
        End If
    End Sub

    Public Sub dich(ByVal dgv As DateTimePicker)

    End Sub

    Public Sub dich(ByVal dgv As ComboBox)

    End Sub

    Public Sub dich(ByVal dgv As NumericUpDown)

    End Sub

    Public Sub dich(ByVal dgv As RadioButton)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        dgv.Text = dich(dgv.Text)
    End Sub

    Public Sub dich(ByVal dgv As CircularProgress)

    End Sub

    ''' <summary>
    ''' Ribbon items are walked through Items. Tabs, panels, bars, buttons and containers each
    ''' continue the recursion through their own overloads below.
    ''' </summary>
    Public Sub dich(ByVal ctr As RibbonControl)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        For Each item In ctr.Items
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    Public Sub dich(ByVal dgv As DevComponents.DotNetBar.Metro.MetroTilePanel)

    End Sub
    Public Sub dich(ByVal dgv As DevComponents.DotNetBar.Metro.MetroStatusBar)

    End Sub
    Public Sub dich(ByVal dgv As MdiClient)

    End Sub

    Public Sub dich(ByVal ctr As RibbonTabItem)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If

        ctr.Text = dich(ctr.Text)

        For Each item In ctr.SubItems
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    Public Sub dich(ByVal ctr As RibbonPanel)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
        For Each item In ctr.Controls
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub


    Public Sub dich(ByVal ctr As RibbonBar)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
        For Each item In ctr.Items
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The tooltip is cleared, not translated.
    ''' </summary>
    Public Sub dich(ByVal ctr As ButtonItem)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
        ctr.Tooltip = ""


        For Each item In ctr.SubItems
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    Public Sub dich(ByVal ctr As ItemContainer)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        For Each item In ctr.SubItems
            Try
                dich(item)
            Catch ex As Exception
                thongbaoloi(item.GetType.Name.ToString)
            End Try
        Next
    End Sub

    Public Sub dich(ByVal ctr As SwitchButtonItem)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ' Both the on and the off captions are translated.
        ctr.OnText = dich(ctr.OnText)
        ctr.OffText = dich(ctr.OffText)
    End Sub

    ''' <summary>
    ''' This overload has no "vi" check, but the text still stays the same under "vi" because
    ''' dich(String) then returns its input.
    ''' </summary>
    Public Sub dich(ByVal ctr As ReflectionLabel)
        ctr.Text = dich(ctr.Text)
    End Sub

    ''' <summary>
    ''' Translates the watermark and every item text. Items must be ComboItem objects: the first
    ''' item of another type ends the loop through the swallowed cast error, leaving later items
    ''' untranslated.
    ''' </summary>
    Public Sub dichitem(ByVal ctr As ComboBoxEx)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.WatermarkText = dich(ctr.WatermarkText)
        If ctr.Items.Count > 0 Then
            Try
                For Each item As ComboItem In ctr.Items
                    item.Text = dich(item.Text)
                Next
            Catch ex As Exception

            End Try

        End If

    End Sub

    Public Sub dich(ByVal ctr As ProgressBarX)

    End Sub

    Public Sub dich(ByVal ctr As ReflectionImage)

    End Sub

    Public Sub dich(ByVal ctr As RichTextBoxEx)

    End Sub

    Public Sub dich(ByVal ctr As RichTextBox)

    End Sub

    Public Sub dich(ByVal ctr As LabelItem)
        If setting.kyhieungonngu = "vi" Then
            Exit Sub
        End If
        ctr.Text = dich(ctr.Text)
    End Sub

    ''' <summary>
    ''' The template is translated before "$1" to "$4" are filled in, so the lookup key is the
    ''' template and not the filled text. Unused placeholders become "". The return type is Object.
    ''' </summary>
    Public Function thongbaochuoi(ByVal str As String, ByVal replate1 As String, Optional ByVal replate2 As String = "", Optional ByVal replate3 As String = "", Optional ByVal replate4 As String = "")
        str = dich(str)
        str = str.Replace("$1", replate1)
        str = str.Replace("$2", replate2)
        str = str.Replace("$3", replate3)
        str = str.Replace("$4", replate4)
        Return str
    End Function

    ''' <summary>
    ''' Splits the stay from datetime1 to datetime2 at the hours of day listed in array, separated
    ''' by ";". The result begins with datetime1, holds each boundary strictly inside the stay in
    ''' time order, and ends with datetime2. hinhthuc 1 or an empty array gives just the two ends.
    ''' </summary>
    Function phantachgio(ByVal datetime1 As DateTime, ByVal datetime2 As DateTime, ByVal array As String, ByVal hinhthuc As Integer) As DateTime()
        If hinhthuc = 1 Then
            Dim kq1(1) As DateTime
            kq1(0) = datetime1
            kq1(1) = datetime2
            Return kq1
        End If
        Dim kq(0) As DateTime
        kq(0) = datetime1
        Dim th As DateTime
        ' datetime1 is cut to its whole hour for the offset arithmetic, while kq(0) keeps the
        ' exact start.
        datetime1 -= New TimeSpan(0, datetime1.Minute, datetime1.Second)
        If array <> "" Then
            Dim hn As Integer = datetime1.Hour
            Dim rdc As TimeSpan = datetime2 - datetime1
            ' h is the whole-hour length plus one; only offsets below h can fall inside the stay.
            Dim h As Integer = rdc.TotalHours + 1
            Dim arrayrang As String()
            arrayrang = array.Split(";"c)
            Dim intarray(arrayrang.Length - 1) As Integer
            For i As Integer = 0 To intarray.Length - 1
                ' Each listed hour becomes an offset from the start hour, wrapped into 0..23.
                ' Example: start 20:30, end 08:00 the next day, array "6;22": hn 20 gives offsets
                ' 6 − 20 + 24 = 10 and 22 − 20 = 2, and h = 13.
                intarray(i) = strtoint(arrayrang(i)) - hn
                If intarray(i) < 0 Then
                    intarray(i) += 24
                End If
            Next
            ' Two offsets are swapped into order; longer lists are sorted by the exchange sort
            ' below.
            If intarray.Length = 2 Then
                If (intarray(0) > intarray(1)) Then
                    Dim j As Integer = intarray(0)
                    intarray(0) = intarray(1)
                    intarray(1) = j
                End If
            End If
            If (intarray.Length > 2) Then
                For i As Integer = 0 To intarray.Length - 2
                    For j As Integer = i + 1 To intarray.Length - 1
                        If (intarray(i) > intarray(j)) Then
                            Dim swap As Integer = intarray(i)
                            intarray(i) = intarray(j)
                            intarray(j) = swap
                        End If
                    Next
                Next
            End If
            ' Adds the next day's repeat of each boundary that still falls below h. The loop bound
            ' is fixed when the loop starts, so the added entries are not repeated again. They
            ' stay in ascending order because each is above every original offset.
            For i As Integer = 0 To intarray.Length - 1
                If (intarray(i) + 24) < h Then
                    ReDim Preserve intarray(intarray.Length)
                    intarray(intarray.Length - 1) = intarray(i) + 24
                End If
            Next

            For i As Integer = 0 To intarray.Length - 1
                ' Offset 0 is skipped because it is the truncated start hour, not a point after
                ' the real start. In the example, offsets 2 and 10 give 22:00 and 06:00, so the
                ' result is 20:30, 22:00, 06:00, 08:00.
                If (intarray(i) > 0 And intarray(i) < h) Then
                    th = datetime1 + New TimeSpan(0, intarray(i), 0, 0, 0)
                    If (th < datetime2) Then
                        ReDim Preserve kq(kq.Length)
                        kq(kq.Length - 1) = th
                    End If
                End If
            Next
        End If
        ReDim Preserve kq(kq.Length)
        kq(kq.Length - 1) = datetime2

        Return kq
    End Function

    ''' <summary>
    ''' Sets the fourth ";" field to 0 and keeps the others. A string with fewer than four fields
    ''' throws.
    ''' </summary>
    Public Function xoatimetre_karaoke(ByVal chuoi As String) As String
        Dim kq() As String = chuoi.Split(";")
        kq(3) = 0
        Dim kqs As String = kq(0)
        For i As Integer = 1 To kq.Length - 1
            kqs &= ";" & kq(i)
        Next
        Return kqs
    End Function

    ''' <summary>
    ''' Returns True only when the license has the service flag and an online id above 0, online
    ''' mode is on, and a network is available. The result is also stored in setting.kiemtraupload,
    ''' so calling this refreshes that flag.
    ''' </summary>
    Public Function kiemtra_upload() As Boolean
        Dim kq As Boolean = False
        If license.service And license.lic.idonline > 0 Then
            If setting.chedoonline And IsConnectedToInternet() Then
                kq = True
            End If
        End If
        setting.kiemtraupload = kq
        Return kq
    End Function

    ''' <summary>
    ''' Reads the flag string saved by luuhienthidgv: "0" at index cot hides the column, while any
    ''' other character, or an index past the end, shows it.
    ''' </summary>
    Public Function visitcot(ByVal str As String, ByVal cot As Integer) As Boolean
        If str.Length > cot Then
            If str.Substring(cot, 1) = "0" Then
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' The dialog is modal, and its kq field is read before the form is disposed.
    ''' </summary>
    Public Function input_box(ByVal thongbao As String, ByVal title As String) As String
        Dim kq As String = ""
        Dim frm As New frminputbox
        frm.Text = title
        frm.Label1.Text = thongbao
        frm.ShowDialog()
        kq = frm.kq
        frm.Dispose()
        Return kq
    End Function

    ''' <summary>
    ''' Automatic checkout for room categories whose theloai ends in 5. It runs only after hw_off
    ''' succeeds, which includes the case where no relay is configured. It returns any rented items
    ''' still out, bills the stay up to frmMAIN.ngaygio, closes the rental and sets the room to
    ''' status 6.
    ''' </summary>
    Public Sub traphong(ByVal ttp As ttphong)
        If ttp.lp.theloai Mod 10 = 5 Then
            If hw_off(ttp.p.bomach, ttp.p.cong) Then
                ' Items still out (tinhtrang 0) are returned through one "Cho thuê" batch with a
                ' zero-amount line per item. thuedo.Update_traphong then closes them for this
                ' rental.
                Dim dtbotro As DataTable = db.filltb("select * from thuedo where mathuephong = '" & ttp.tp.mathuephong & "' and tinhtrang = 0")
                If dtbotro.Rows.Count > 0 Then
                    Dim lh As lohang = New lohang(0, ttp.tp.mathuephong, 0, 0, "Cho thuê", frmMAIN.ngaygio, asset.taikhoan.taikhoan, 0, 0, 5, ttp.tp.maphong)
                    lh.Insert()
                    Dim clh As chitietlohang
                    For i As Integer = 0 To dtbotro.Rows.Count - 1
                        clh = New chitietlohang(dtbotro.Rows(i).Item("madichvu"), 1, 0, lh.malohang, 0, dtbotro.Rows(i).Item("makho"), 0, dtbotro.Rows(i).Item("tendichvu"), dtbotro.Rows(i).Item("donvi"), dtbotro.Rows(i).Item("makho"), 1, 0)
                        clh.thanhtien = 0
                        clh.Insert()
                    Next
                    thuedo.Update_traphong(ttp.tp.mathuephong)
                End If
                Dim tiendv As Integer = lohang.gettiendichvu(ttp.tp.mathuephong)
                ' The price string is chosen for the booked stay ttp.tp.traphong, read here before
                ' it is overwritten below; the charge itself runs from check-in to
                ' frmMAIN.ngaygio.
                Dim giaro As String = chuoigia(ttp.lp, ttp.tp.nhanphong, ttp.tp.traphong, ttp.tp.songuoi)
                Dim ro As Raltavik.Tien_ban = New Raltavik.Tien_ban(giaro, ttp.tp.nhanphong, frmMAIN.ngaygio)
                Dim tt As Integer = hoadontraphong.gettiendattruoc(ttp.p.mathuephong)
                ' Total = room charge + phuthu − giamtru + services, and conthu subtracts the
                ' advance tt. Example: room 200000, phuthu 20000, giamtru 10000, services 50000
                ' and advance 100000 give tong 260000 and conthu 160000.
                Dim tong As Integer = ro.tienbandalamtrong + ttp.tp.phuthu - ttp.tp.giamtru + tiendv
                Dim conthu As Integer = tong - tt
                Dim htp As hoadontraphong = New hoadontraphong(hoadontraphong.sinhmahoadon, ttp.tp.mathuephong, "Trả " & ttp.p.tenphong, asset.taikhoan.taikhoan, setting.loaitien, "", conthu, ro.tienbandalamtrong, tiendv, tt, tong, 0, 0, 0, conthu, 0, 0, frmMAIN.ngaygio, False, 1)
                htp.Insert()
                ' The rental is updated only after the invoice is inserted. kq 2 marks it
                ' finished, which is what xoadulieu selects on.
                ttp.tp.traphong = frmMAIN.ngaygio
                ttp.tp.kq = 2
                ttp.tp.Update()
                ttp.p.trangthai = 6
                ttp.p.thoigian = frmMAIN.ngaygio
                ttp.p.Update()
                chitietthuephong.Insert(ro.datein, ro.dateout, 0, ro.sophut, ro.tienbandalamtrong, ttp.tp.mathuephong, 0, ttp.p.maphong, "tự động trả")
                nhatky.Insert(asset.taikhoan.taikhoan, "Khách trả phòng " & ttp.p.tenphong, frmMAIN.ngaygio, ttp.p.maphong, ttp.p.mathuephong, 6)
                MsgBox("Tự động trả phòng " & ttp.p.tenphong)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Cut-off is today at hour setting.mocchot_kiemtoandem, or yesterday at that hour when it has
    ''' not yet come. Work runs only when the cut-off is not earlier than the last audit time. The
    ''' timer interval is then set to the time left until the next cut-off.
    ''' </summary>
    Public Sub chaykiemtoandem()
        Dim thoigianchotmoi As DateTime = frmMAIN.ngaygio.Date + New TimeSpan(setting.mocchot_kiemtoandem, 0, 0)
        If thoigianchotmoi > frmMAIN.ngaygio Then
            thoigianchotmoi -= New TimeSpan(1, 0, 0, 0)
        End If
        ' A last audit later than the cut-off sets the interval to the gap between them. Example:
        ' with cut-off hour 12 and now 10:00, the cut-off is yesterday 12:00; a last audit at
        ' yesterday 13:00 gives a 1-hour interval and no run.
        If thoigianchotmoi < setting.thoigiankiemtoangannhat Then
            frmMAIN.Timerkiemtoan.Interval = (setting.thoigiankiemtoangannhat - thoigianchotmoi).TotalMilliseconds
        End If
        If setting.kiemtoandem Then
            ' With full audit on, kiemtoan runs for this cut-off and the next tick is timed for
            ' the next cut-off. Example: a run at 10:00 with cut-off yesterday 12:00 gives an
            ' interval of 2 hours, until today 12:00.
            If thoigianchotmoi >= setting.thoigiankiemtoangannhat Then
                thongbao("Đang chạy kiểm toán. Vui lòng chờ ít phút")
                kiemtoan(thoigianchotmoi)
                nhatky.Insert(asset.taikhoan.taikhoan, " Kiểm toán đêm tự động", frmMAIN.ngaygio, 0, "", -1)
                frmMAIN.Timerkiemtoan.Interval = (thoigianchotmoi + New TimeSpan(1, 0, 0, 0) - frmMAIN.ngaygio).TotalMilliseconds


            End If
        ElseIf setting.tudongbaobanphongluu Then
            ' Without full audit, only the dirty marking runs, under the same cut-off rule.
            If thoigianchotmoi >= setting.thoigiankiemtoangannhat Then
                thongbao("Đang chạy báo bẩn phòng lưu. Vui lòng chờ ít phút")
                runbaobanphongluu()
                frmMAIN.Timerkiemtoan.Interval = (thoigianchotmoi + New TimeSpan(1, 0, 0, 0) - frmMAIN.ngaygio).TotalMilliseconds


            End If
        End If
    End Sub

    ''' <summary>
    ''' Covers guests whose visa expiry falls between today's midnight and the next. It shows the
    ''' count first and then one message per guest code.
    ''' </summary>
    Public Sub kiemtrahethanvisa()
        Dim dt As DataTable = db.filltb("select * from khach where thoihanvisa >= @datetime1 and thoihanvisa <= @datetime2 ", frmMAIN.ngaygio.Date, frmMAIN.ngaygio.Date + New TimeSpan(24, 0, 0))
        MsgBox(dt.Rows.Count)
        If dt.Rows.Count > 0 Then
            For ij As Integer = 0 To dt.Rows.Count - 1
                MsgBox("mã khach  " & dt.Rows(ij)("makhach").ToString & " da het han visa ")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Audits every occupied room of category digit 0 up to the cut-off. For each stay it writes
    ''' the charge rows since the last audit, records the new audit point and may mark the room
    ''' dirty. At the end, the last audit time becomes frmMAIN.ngaygio and is saved under setting
    ''' key 85.
    ''' </summary>
    Public Sub kiemtoan(ByVal thoigianchotgannhat As DateTime)
        Dim dt As DataTable = ttphong.filltb(" where loai_phong.theloai Mod 10 = 0 and ( phong.trang_thai mod 10 = 1 or phong.trang_thai mod 10 = 4 )")
        Dim thuephong As ttphong
        For i As Integer = 0 To dt.Rows.Count - 1
            thuephong = New ttphong(i, dt)
            ' A stay is skipped when it was already audited at or after this cut-off, or when it
            ' was checked in after it. Running twice for one cut-off therefore writes nothing new.
            If (thuephong.tp.chotkiemtoan <> 0 And thuephong.tp.timekiemtoan >= thoigianchotgannhat) Or thuephong.tp.nhanphong > thoigianchotgannhat Then
                Continue For
            End If
            ' Stays with hinhthuc 7 carry their own price string; a stay without one is left
            ' unaudited.
            If thuephong.tp.hinhthuc = 7 And thuephong.tp.chuoigia = "" Then
                Continue For
            End If
            Dim ro As Raltavik.Tien_phong = New Raltavik.Tien_phong
            ' The first audit charges from check-in and calls nghingayvaosom; later audits charge
            ' from timekiemtoan and call nghingay_kophuthu. Stays other than hinhthuc 7 are priced
            ' through chuoigia for that period and switched to hinhthuc 3, which the rows and
            ' chotkiemtoan then carry.
            If thuephong.tp.chotkiemtoan = 0 Then
                If thuephong.tp.hinhthuc = 7 Then
                    ro.[set](thuephong.tp.chuoigia, thuephong.tp.nhanphong, thoigianchotgannhat, setting.thoigiantrongio, setting.thoigiantre)
                Else
                    Dim tietkiemtoan As String = chuoigia(thuephong.lp, thuephong.tp.nhanphong, thoigianchotgannhat, thuephong.tp.songuoi)
                    ro.[set](tietkiemtoan, thuephong.tp.nhanphong, thoigianchotgannhat, setting.thoigiantrongio, setting.thoigiantre)
                    thuephong.tp.hinhthuc = 3
                End If

                ro.nghingayvaosom()
            Else
                If thuephong.tp.hinhthuc = 7 Then
                    ro.[set](thuephong.tp.chuoigia, thuephong.tp.timekiemtoan, thoigianchotgannhat, setting.thoigiantrongio, setting.thoigiantre)
                Else
                    Dim tietkiemtoan As String = chuoigia(thuephong.lp, thuephong.tp.timekiemtoan, thoigianchotgannhat, thuephong.tp.songuoi)
                    ro.[set](tietkiemtoan, thuephong.tp.timekiemtoan, thoigianchotgannhat, setting.thoigiantrongio, setting.thoigiantre)
                    thuephong.tp.hinhthuc = 3
                End If
                ro.nghingay_kophuthu()
            End If

            ' ro.som gives an amount in units of setting.nhantien, a start and an end in "HH:mm:ss
            ' dd/MM/yyyy", and a count in field 3. It is written as one row of kind -1. An
            ' unparseable time leaves the default DateTime.
            If ro.som(1) <> "" Then
                Dim ng1 As New DateTime
                Dim ng2 As New DateTime
                DateTime.TryParseExact(ro.som(1), "HH:mm:ss dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, ng1)
                DateTime.TryParseExact(ro.som(2), "HH:mm:ss dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, ng2)
                chitietthuephong.Insert(ng1, ng2, -1, strtoint(ro.som(3)), strtoint(ro.som(0)) * setting.nhantien, thuephong.tp.mathuephong, thuephong.tp.hinhthuc, thuephong.tp.maphong, "")
            End If
            ' ro.tien(3) days are written one row per day, counted back from ngy2, and the first
            ' day starts at ngy1. Example: 3 days, with ngy1 day 1 14:00 and ngy2 day 4 12:00,
            ' give day 1 14:00–day 2 12:00, then day 2 12:00–day 3 12:00, then day 3 12:00–day 4
            ' 12:00.
            If ro.tien(1) <> "" Then
                Dim ngy1 As New DateTime
                Dim ngy2 As New DateTime
                DateTime.TryParseExact(ro.tien(1), "HH:mm:ss dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, ngy1)
                DateTime.TryParseExact(ro.tien(2), "HH:mm:ss dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, ngy2)
                Dim ngt1 As New DateTime
                Dim ngt2 As New DateTime

                For j As Double = ro.tien(3) - 1 To 0 Step -1
                    If j = ro.tien(3) - 1 Then
                        ngt1 = ngy1
                    Else
                        ngt1 = ngy2 - New TimeSpan(j + 1, 0, 0, 0)
                    End If
                    ngt2 = ngy2 - New TimeSpan(j, 0, 0, 0)

                    If thuephong.tp.hinhthuc = 7 Then
                        If thuephong.tp.chuoigia <> "" Then
                            chitietthuephong.Insert(ngt1, ngt2, 0, 1, returngiangay(thuephong.tp.chuoigia), thuephong.tp.mathuephong, thuephong.tp.hinhthuc, thuephong.tp.maphong, "")
                        End If
                    Else
                        ' Each day is priced separately through chuoigia, so period prices apply
                        ' per day. The amount is field 9 of that string, via returngiangay.
                        Dim giango As String = chuoigia(thuephong.lp, ngt1, ngt2, thuephong.tp.songuoi)
                        chitietthuephong.Insert(ngt1, ngt2, 0, 1, returngiangay(giango), thuephong.tp.mathuephong, thuephong.tp.hinhthuc, thuephong.tp.maphong, "")
                    End If
                Next
            End If
            ' The audit point stored here is where the next audit resumes: ro.datetinhtien.
            thuephong.tp.chotkiemtoan = thuephong.tp.hinhthuc
            thuephong.tp.timekiemtoan = ro.datetinhtien
            ' With all three dirty-marking settings on, the room keeps its last digit and gets
            ' tens digit 6, so 1 becomes 61. The Mod 10 lookups in this module still read status 1
            ' from it.
            If setting.tudongbaobanphongluu And setting.donphongluu And setting.baobanphongluu Then
                thuephong.p.trangthai = 60 + thuephong.p.trangthai Mod 10
                thuephong.p.Update()
                nhatky.Insert(asset.taikhoan.taikhoan, "Tự động báo bẩn " & thuephong.p.tenphong, frmMAIN.ngaygio, thuephong.p.maphong, thuephong.p.mathuephong, thuephong.p.trangthai)

            End If
            thuephong.tp.Update_kiemtoan()
            frmMAIN.update_item(thuephong.p.maphong)
        Next
        setting.thoigiankiemtoangannhat = frmMAIN.ngaygio
        ' Saved in "HH:mm dd/MM/yyyy", the layout strtodatetime reads.
        setting.Update_dk(85, setting.thoigiankiemtoangannhat.ToString("HH:mm dd/MM/yyyy"))
    End Sub

    ''' <summary>
    ''' Marks rooms dirty without auditing, and only when full audit is off, since kiemtoan does
    ''' this marking itself. Only stays checked in before today's midnight are affected.
    ''' </summary>
    Public Sub runbaobanphongluu()
        If setting.tudongbaobanphongluu And setting.donphongluu And setting.baobanphongluu = True And setting.kiemtoandem = False Then
            ' Status must be exactly 1 or 4 here, so rooms already at 61 or 64 are not marked
            ' again.
            Dim dt As DataTable = ttphong.filltb(" where loai_phong.theloai Mod 10 = 0 and ( phong.trang_thai = 1 or phong.trang_thai = 4 ) and thue_phong.nhan_phong < @datetime", frmMAIN.ngaygio.Date)
            Dim thuephong As ttphong
            For i As Integer = 0 To dt.Rows.Count - 1
                thuephong = New ttphong(i, dt)
                thuephong.p.trangthai = 60 + thuephong.p.trangthai Mod 10
                thuephong.p.Update()
                nhatky.Insert(asset.taikhoan.taikhoan, "Tự động báo bẩn " & thuephong.p.tenphong, frmMAIN.ngaygio, thuephong.p.maphong, thuephong.p.mathuephong, thuephong.p.trangthai)
                frmMAIN.update_item(thuephong.p.maphong)
            Next
            ' The last audit time is updated too, so chaykiemtoandem waits for the next cut-off.
            setting.thoigiankiemtoangannhat = frmMAIN.ngaygio
            setting.Update_dk(85, setting.thoigiankiemtoangannhat.ToString("HH:mm dd/MM/yyyy"))
        End If
    End Sub

    ''' <summary>
    ''' Module-level MsgBox overloads forward to Microsoft.VisualBasic.MsgBox; this one discards the
    ''' result.
    ''' </summary>
    Public Sub MsgBox(ByVal str As String)
        Microsoft.VisualBasic.MsgBox(str)
    End Sub

    Public Function MsgBox(ByVal str As String, ByVal msgboxstyle As MsgBoxStyle, ByVal title As Object) As Object
        Return Microsoft.VisualBasic.MsgBox(str, msgboxstyle, title)
    End Function

    Public Function MsgBox(ByVal str As String, ByVal msgboxstyle As MsgBoxStyle) As Object
        Return Microsoft.VisualBasic.MsgBox(str, msgboxstyle)
    End Function

    ''' <summary>
    ''' Scans every row except the final one and returns the column 1 integer of the last visible
    ''' row. It returns 0 when the grid has one row or fewer, or when the cell is not a whole
    ''' number.
    ''' </summary>
    Public Function chonkhachchinh(ByVal dgvkhach As DevComponents.DotNetBar.Controls.DataGridViewX) As Integer
        Dim mkhach As Integer = 0

        If dgvkhach.Rows.Count > 1 Then

            Dim iddem As Integer = 0
            For i As Integer = 0 To dgvkhach.Rows.Count - 2
                If dgvkhach.Rows(i).Visible Then
                    mkhach = strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)
                End If
                If dgvkhach.Rows(i).Visible And dgvkhach.Rows(i).Cells(5).Value Then
                    mkhach = strtoint(dgvkhach.Rows(i).Cells(1).Value.ToString)
                End If
            Next

        End If
        Return mkhach
    End Function

    ''' <summary>
    ''' Saves the rental's guests from the grid and returns the main guest id. Columns: 1 name or
    ''' guest id text, 2 ID number, 3 phone, 4 address, 5 main-guest check, 6 stored id, 7 edited
    ''' flag. The final row is skipped, and hidden rows are unlinked. A grid of one row or fewer
    ''' gives 0.
    ''' </summary>
    Public Function luukhach(ByVal dgvkhach As DevComponents.DotNetBar.Controls.DataGridViewX, ByVal mathuephong As String) As Integer
        If dgvkhach.Rows.Count > 1 Then
            Dim chon As Integer = 0
            Dim kq As Integer = 0
            Dim ten As String
            Dim khach1 As khach
            For i As Integer = 0 To dgvkhach.Rows.Count - 2
                If dgvkhach.Rows(i).Visible = False Then
                    nhom_khach.Delete(mathuephong, CInt(dgvkhach.Rows(i).Cells(6).Value))
                Else
                    ten = Convert.ToString(dgvkhach.Rows(i).Cells(1).Value)
                    ' A row already linked through column 6 is saved only when column 7 is 1.
                    If dgvkhach.Rows(i).Cells(6).Value > 0 Then
                        If dgvkhach.Rows(i).Cells(7).Value = 1 Then
                            ' Column 1 counts as an id only when it is exactly the integer's own
                            ' text: "123" qualifies, while "0123" or "12a" are treated as names.
                            ' The link is replaced only if khach.kiemtra accepts the id.
                            If ten = strtoint(ten).ToString Then
                                If khach.kiemtra(CInt(ten)) Then

                                    nhom_khach.Delete(mathuephong, dgvkhach.Rows(i).Cells(6).Value)
                                    nhom_khach.Insert(mathuephong, CInt(ten))
                                    dgvkhach.Rows(i).Cells(6).Value = ten
                                End If
                            Else
                                ' Otherwise the stored guest is updated from the row, and the
                                ' first checked row among these becomes the main guest.
                                khach1 = New khach(dgvkhach.Rows(i).Cells(6).Value)
                                khach1.cmnd = dgvkhach.Rows(i).Cells(2).Value.ToString
                                khach1.dienthoai = dgvkhach.Rows(i).Cells(3).Value.ToString
                                khach1.diachi = dgvkhach.Rows(i).Cells(4).Value.ToString
                                If dgvkhach.Rows(i).Cells(6).Value <> strtoint(ten) Then
                                    khach1.hoten = ten
                                End If
                                khach1.Update()
                                If chon = 0 And dgvkhach.Rows(i).Cells(5).Value Then
                                    chon = 1
                                    kq = dgvkhach.Rows(i).Cells(6).Value
                                End If
                            End If
                        End If

                    Else
                        ' In a new row, id text links that existing guest, and a name creates a
                        ' guest first. Either way the id is written to column 6, so a second save
                        ' treats the row as linked.
                        If ten = strtoint(ten).ToString Then

                            nhom_khach.Insert(mathuephong, CInt(ten))
                            dgvkhach.Rows(i).Cells(6).Value = ten
                            If chon = 0 And dgvkhach.Rows(i).Cells(5).Value Then
                                chon = 1
                                kq = CInt(ten)
                            End If

                        Else

                            khach1 = New khach(ten, Convert.ToString(dgvkhach.Rows(i).Cells(2).Value), Convert.ToString(dgvkhach.Rows(i).Cells(3).Value), Convert.ToString(dgvkhach.Rows(i).Cells(4).Value), "")
                            khach1.Insert()
                            nhom_khach.Insert(mathuephong, khach1.makhach)
                            dgvkhach.Rows(i).Cells(6).Value = khach1.makhach
                            If chon = 0 And dgvkhach.Rows(i).Cells(5).Value Then
                                chon = 1
                                kq = khach1.makhach
                            End If
                        End If

                    End If

                End If

            Next
            ' With no checked row, the first visible row's column 6 is returned; this loop
            ' includes the final row.
            If chon = 0 Then
                For i As Integer = 0 To dgvkhach.Rows.Count - 1
                    If dgvkhach.Rows(i).Visible Then
                        kq = dgvkhach.Rows(i).Cells(6).Value
                        Exit For
                    End If
                Next
            End If

            Return kq
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Appends one line stamped with frmMAIN.ngaygio to log.txt in the program folder. Any I/O
    ''' error is ignored, and the line is lost.
    ''' </summary>
    Public Sub ghilog(ByVal str As String)
        Try
            Dim fs As FileStream = New FileStream(Application.StartupPath + "\log.txt", FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite)
            Dim sw As StreamWriter = New StreamWriter(fs)
            ' OpenOrCreate does not truncate, so seeking to the end turns the write into an
            ' append.
            sw.BaseStream.Seek(0, SeekOrigin.End)
            sw.WriteLine(frmMAIN.ngaygio.ToString + ": " + str)
            sw.Flush()
            sw.Close()
            fs.Close()
            sw.Dispose()
            fs.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' FileMode.Create truncates, so tenfile ends up holding only str plus a line break. Errors are
    ''' ignored.
    ''' </summary>
    Public Sub ghifile(ByVal tenfile As String, ByVal str As String)
        Try
            Dim fs As FileStream = New FileStream(Application.StartupPath + "\" & tenfile, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
            Dim sw As StreamWriter = New StreamWriter(fs)
            sw.WriteLine(str)
            sw.Flush()
            sw.Close()
            fs.Close()
            sw.Dispose()
            fs.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the part before the first ";", or the whole text when there is none.
    ''' </summary>
    Public Function return_makhoa(ByVal makhoaphong As String) As String
        Dim arrayst As String() = makhoaphong.Split(";")

        Return arrayst(0)
    End Function

    ''' <summary>
    ''' Returns the part after the first ";" as an integer. It gives 0 when there is no ";" or the
    ''' part is not a whole number.
    ''' </summary>
    Public Function return_sttkhoa(ByVal makhoaphong As String) As Integer
        Dim arrayst As String() = makhoaphong.Split(";")

        If arrayst.Length <= 1 Then
            Return 0
        Else
            Return strtoint(arrayst(1))
        End If

    End Function

    ''' <summary>
    ''' Increments the number after ";": "K12;3" gives "K12;4", and "K12" gives "K12;1". Anything
    ''' after a second ";" is dropped.
    ''' </summary>
    Public Function returnmakhoa_and_sttkhoa(ByVal makhoaphong As String) As String
        Dim arrayst As String() = makhoaphong.Split(";")
        Dim makhoa As String = arrayst(0)
        Dim sttkhoa As Integer = 0
        If arrayst.Length <= 1 Then
            sttkhoa = 0
        Else
            sttkhoa = strtoint(arrayst(1))
        End If

        Return makhoa & ";" & (sttkhoa + 1).ToString
    End Function

    ''' <summary>
    ''' And binds tighter than Or, so a positive amount is always True, a negative one only with
    ''' khoiphucchebientudong, and zero is always False.
    ''' </summary>
    Public Function kiemtrachebien(ByVal soluong As Double) As Boolean
        If soluong > 0 Or soluong < 0 And setting.khoiphucchebientudong Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Copies only visible columns and visible rows. Header texts become the column names, and each
    ''' column keeps its value type when the table accepts it.
    ''' </summary>
    Public Function dgvtodatatable(ByVal dgv As DataGridViewX) As DataTable
        Dim dt As New DataTable
        'Chuyển header của datagrid view sang datatable  
        Dim dr As DataRow
        For i As Integer = 0 To dgv.Columns.Count - 1
            If dgv.Columns(i).Visible Then
                Try
                    ' A column whose ValueType is Nothing, or is otherwise rejected, is added as
                    ' String.
                    dt.Columns.Add(dgv.Columns(i).HeaderText, dgv.Columns(i).ValueType)
                Catch ex As Exception
                    dt.Columns.Add(dgv.Columns(i).HeaderText, System.Type.GetType("System.String"))
                End Try
            End If
        Next
        Dim st As Integer
        For i As Integer = 0 To dgv.Rows.Count - 1
            If dgv.Rows(i).Visible Then
                dr = dt.NewRow
                st = 0
                ' st counts only visible columns, keeping each value aligned with the table column
                ' made for it.
                For j As Integer = 0 To dgv.Columns.Count - 1
                    If dgv.Columns(j).Visible Then
                        dr.Item(st) = dgv.Rows(i).Cells(j).Value
                        st += 1
                    End If
                Next
                dt.Rows.Add(dr)
            End If

        Next
        Return dt

    End Function

    ''' <summary>
    ''' The list starts with "Chọn cột cần tìm" at value -1, which timkiem reads as all columns,
    ''' followed by each column header with its index, hidden columns included. It is rebuilt only
    ''' when empty or when loadlai is True. The previous index is restored if still valid, and the
    ''' search text is cleared.
    ''' </summary>
    Public Sub choncot(ByVal cbbcot As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal dgv As DevComponents.DotNetBar.Controls.DataGridViewX, ByVal txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX, ByVal loadlai As Boolean)

        Dim vtcu As Integer = 0
        If cbbcot.SelectedIndex >= 0 Then
            vtcu = cbbcot.SelectedIndex
        End If
        If Not (cbbcot.Items.Count > 0 And Not loadlai) Then
            Dim dtcot As DataTable = New DataTable
            dtcot.Columns.Add("Text", GetType(System.String))
            dtcot.Columns.Add("Value", GetType(System.Int32))
            dtcot.Rows.Add("Chọn cột cần tìm", -1)
            If dgv.ColumnCount > 0 Then
                For i As Integer = 0 To dgv.ColumnCount - 1
                    dtcot.Rows.Add(dgv.Columns(i).HeaderText, i)
                Next
            End If
            cbbcot.DataSource = dtcot
            cbbcot.DisplayMember = "Text"
            cbbcot.ValueMember = "Value"

        End If
        If cbbcot.Items.Count > vtcu Then
            cbbcot.SelectedIndex = vtcu
        End If

        txttimkiem.Text = ""

    End Sub

    Public Sub timkiem(ByVal cbbcot As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal dgv As DevComponents.DotNetBar.Controls.DataGridViewX, ByVal txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX)
        ' Mono refuses to hide the row at a bound grid's list position, whatever the current cell:
        ' the position goes to the first row that stays, and when none stays the list is filtered
        ' empty (the filter is lifted again at the next search).
        Dim ds As CurrencyManager = Nothing, dv As DataView = Nothing
        If dgv.DataSource IsNot Nothing Then
            ds = CType(dgv.BindingContext(dgv.DataSource, dgv.DataMember), CurrencyManager)
            dv = CType(ds.List, DataView)
            If dv.RowFilter <> "" Then dv.RowFilter = ""
        End If
        ' Blank search text makes every row visible again.
        If txttimkiem.Text.Trim = "" Then

            If dgv.Rows.Count > 0 Then
                For i As Integer = 0 To dgv.Rows.Count - 1
                    dgv.Rows(i).Visible = True
                Next
            End If

        Else
            If dgv.Rows.Count > 0 Then
                Dim hien(dgv.Rows.Count - 1) As Boolean
                For i As Integer = 0 To dgv.Rows.Count - 1
                    ' Value -1 matches against every cell; any other value is a column index. Both
                    ' sides go through chuyensangkhongdau and ToUpper, so "tran" finds "Trần".
                    If cbbcot.SelectedValue = -1 Then
                        For j As Integer = 0 To dgv.Columns.Count - 1

                            If chuyensangkhongdau(dgv.Rows(i).Cells(j).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper) Then
                                hien(i) = True
                                Exit For
                            End If
                        Next
                    Else
                        If (chuyensangkhongdau(dgv.Rows(i).Cells.Item(cbbcot.SelectedValue).Value.ToString).ToUpper.Contains(chuyensangkhongdau(txttimkiem.Text).ToUpper)) Then
                            hien(i) = True
                        End If
                    End If

                Next
                ' dau is the first row that stays visible, or -1 when none matches.
                Dim dau As Integer = Array.IndexOf(hien, True)
                If ds IsNot Nothing Then
                    If dau < 0 Then
                        dv.RowFilter = "1 = 0"
                        Exit Sub
                    End If
                    ds.Position = dau
                End If
                For i As Integer = 0 To dgv.Rows.Count - 1
                    ' The current cell is cleared before each change because the row holding it
                    ' cannot be hidden.
                    dgv.CurrentCell = Nothing
                    dgv.Rows(i).Visible = hien(i)
                Next

            End If
        End If
    End Sub

    ''' <summary>
    ''' Forms already in the panel are disposed and the panel is emptied. frm is then shown
    ''' borderless and maximised as a child filling it.
    ''' </summary>
    Public Sub showfrmintab(ByVal frm As Form, ByVal tab As SuperTabControlPanel)
        ' The loop runs backwards because disposing a control removes it from the collection,
        ' which would shift later indexes.
        For i As Integer = tab.Controls.Count - 1 To 0 Step -1
            If TypeOf tab.Controls(i) Is Form Then tab.Controls(i).Dispose()
        Next
        tab.Controls.Clear()
        frm.FormBorderStyle = FormBorderStyle.None
        ' TopLevel must be False before Parent is set, because a top-level form cannot be added as
        ' a child control.
        frm.TopLevel = False
        frm.Parent = tab
        frm.Location = New Point(0, 0)
        frm.Size = tab.Size
        frm.WindowState = FormWindowState.Maximized
        frm.Show()
    End Sub

    ''' <summary>
    ''' Removes finished rentals (kq = 2) whose du_kien_tra is before datetime, together with their
    ''' dependent records. Log entries and collection log entries older than datetime are removed as
    ''' well.
    ''' </summary>
    Public Sub xoadulieu(ByVal datetime As DateTime)
        Dim dt As DataTable = db.filltb("select hd_thue from thue_phong where kq = 2 and du_kien_tra < @datetime", datetime)
        If dt.Rows.Count > 0 Then
            Dim math As String
            ' Dependents are deleted per rental id first. The ids come from thue_phong, so those
            ' rows must still exist while this loop runs.
            For i As Integer = 0 To dt.Rows.Count - 1
                math = dt.Rows(i)(0).ToString
                hoadontraphong.Delete(math)
                nhom_khach.Delete(math)
                thuephong.Delete(math)
                chitietthuephong.Delete(math)
                docuakhach.Delete(math)
                chitietlohang.Delete(math)
                lohang.Delete(math)
                thuedo.Delete(math)
                thetu.Delete(math)
            Next
        End If
        db.runquery("delete from thue_phong where kq = 2 and du_kien_tra < @datetime", datetime)
        db.runquery("delete from nhatky where thoi_gian < @datetime", datetime)
        db.runquery("delete from nhat_ky_thu_tien where date < @datetime", datetime)
    End Sub

    ''' <summary>
    ''' Each of the four version parts is compared on its own, and every one must reach its minimum.
    ''' </summary>
    Public Function check_NET_version() As Boolean
        Dim majorVersion As Integer = Environment.Version.Major
        Dim MinorVersion As Integer = Environment.Version.Minor
        Dim Buildversion As Integer = Environment.Version.Build
        Dim Revision As Integer = Environment.Version.Revision
        If majorVersion >= 4 And MinorVersion >= 0 And Buildversion >= 30319 And Revision >= 17020 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only runs when the thietbiphu feature is on. A channel recorded as on (trangthai 1) is set
    ''' to 0 only after HW.ResetRelay returns True, so a failed channel stays 1 and is tried again
    ''' on the next call.
    ''' </summary>
    Public Sub tatthietbiphu(ByVal p As phong)
        If setting.chucnang(setting.type_chucnang.thietbiphu) Then
            Dim dt As DataTable = db.filltb("select * from congtacphu where maphong = " & p.maphong)
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("trangthai") = 1 Then
                        If HW.ResetRelay(p.bomach, p.cong, dt.Rows(i)("kenh")) Then
                            congtacphu.Update(p.maphong, dt.Rows(i)("kenh"), 0)
                        End If
                    End If

                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the If operator, both values are evaluated before the call, and the result is typed
    ''' Object.
    ''' </summary>
    Public Function iif(ByVal sosanh As Boolean, ByVal returntrue As Object, ByVal returnfalse As Object)
        If sosanh Then
            Return returntrue
        Else
            Return returnfalse
        End If
    End Function

    ''' <summary>
    ''' Both loops act only on columns before the last one, so the last column keeps its designer
    ''' visibility and width.
    ''' </summary>
    Public Sub loadhienthidgv(ByRef dgv As DevComponents.DotNetBar.Controls.DataGridViewX, ByVal tenbaocao As String)
        dgv.CurrentCell = Nothing
        Dim hd As hienthidgv = New hienthidgv(tenbaocao)
        If hd.view <> "" Then
            For i As Integer = 0 To hd.view.Length - 1
                If i < (dgv.Columns.Count - 1) Then
                    ' The view string holds one "0" or "1" per column, as written by
                    ' luuhienthidgv.
                    If hd.view.Substring(i, 1) = "0" Then
                        dgv.Columns(i).Visible = False
                    Else
                        dgv.Columns(i).Visible = True
                    End If
                End If

            Next
        End If
        If hd.rong <> "" Then
            Dim arrw() As String = Regex.Split(hd.rong, ",")
            For i As Integer = 0 To arrw.Length - 1
                If i < (dgv.Columns.Count - 1) Then
                    ' Widths are comma-separated integers, and a non-numeric entry makes CInt
                    ' throw.
                    dgv.Columns(i).Width = CInt(arrw(i))
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Builds one visibility flag and one width per column, the last column included, then stores
    ''' them with hd.Updateviewrong.
    ''' </summary>
    Public Sub luuhienthidgv(ByVal dgv As DevComponents.DotNetBar.Controls.DataGridViewX, ByVal tenbaocao As String)
        Dim hd As hienthidgv = New hienthidgv(tenbaocao)
        hd.view = ""
        hd.rong = ""
        For i As Integer = 0 To dgv.Columns.Count - 1
            If dgv.Columns(i).Visible Then
                hd.view &= "1"
            Else
                hd.view &= "0"
            End If
            hd.rong &= dgv.Columns(i).Width

            If i < (dgv.Columns.Count - 1) Then
                hd.rong &= ","
            End If
        Next
        hd.Updateviewrong()
    End Sub
End Module
