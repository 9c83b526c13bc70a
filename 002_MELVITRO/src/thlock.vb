' Drives an LCRFRW_SDK.dll encoder over a serial port at 9600 baud. The port number passed is
' setting.portkhoatu minus one, so a setting of 3 opens 2. The port is opened only while
' khoathetu.initkhoathetu is 0: the code closes it first, reopens it and pauses 200 ms. After a
' failed card call the port is closed and reopened. DeleteCard reuses writecard with the current
' time as both start and end.
Option Compare Text
Imports System.Text

Public Class thlock
#Region "đầu ghi thẻ từ"

    Public Declare Function mif_selecom Lib "LCRFRW_SDK.dll" (ByVal com As Integer, ByVal baud As Integer) As Integer
    Public Declare Function mif_selecard Lib "LCRFRW_SDK.dll" (ByVal ncardtype As Integer) As Integer
    Public Declare Function mif_closecom Lib "LCRFRW_SDK.dll" () As Integer
    Public Declare Function tem_writedoorcard13_sdk Lib "LCRFRW_SDK.dll" (ByVal buffer1 As StringBuilder, ByVal buffer2 As StringBuilder, ByVal xh As Integer, ByVal sjdw As Integer, ByVal sjlenght As Integer, ByVal gs As Integer, ByVal p_nLockAP As Integer, ByVal tfzd As Integer, ByVal openinner As Boolean) As Integer
    Public Declare Function tem_readdoorcard_sdk Lib "LCRFRW_SDK.dll" (ByVal buffer1 As StringBuilder, ByVal buffer2 As StringBuilder, ByVal p_nLockAP As Integer) As Integer
    Public Declare Function tem_readtimercard_sdk Lib "LCRFRW_SDK.dll" (ByVal fksj As StringBuilder, ByVal time As StringBuilder, ByVal p_nLockAP As Integer) As Integer
    Public Declare Function tem_writetimercard_sdk Lib "LCRFRW_SDK.dll" (ByVal fksj As StringBuilder, ByVal nxh As Integer, ByVal time As StringBuilder, ByVal p_nLockAP As Integer) As Integer
    Public Declare Function tem_readidcard_sdk Lib "LCRFRW_SDK.dll" (ByVal idbuff As StringBuilder) As Integer
    Public Declare Function tem_readdatetime13_sdk Lib "LCRFRW_SDK.dll" (ByVal p_csStartTime As StringBuilder, ByVal p_nUnit As StringBuilder, ByVal p_nTimes As StringBuilder, ByVal p_CheckOutHour As StringBuilder, ByVal p_OpenInner As StringBuilder, ByVal p_nLockAP As Integer) As Integer


    Public Shared Function writecard(ByVal makhoaks As String, ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As DateTime, ByVal dtout As DateTime, ByVal stt As Integer, ByRef mathe As String) As Boolean
        If khoathetu.initkhoathetu = 0 Then
            mif_closecom()
            Dim res As Integer = mif_selecom(setting.portkhoatu - 1, 9600)
            Application.DoEvents()
            Threading.Thread.Sleep(200)
            If Not res = 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & res, MsgBoxStyle.Critical)
                Return False
            Else
                khoathetu.initkhoathetu = 1
            End If
        End If

        ' mMActivationDate carries makhoaphong, and mMActivationtime carries dtin as eight-digit
        ' yyMMddHH text.
        Dim mMActivationDate As StringBuilder = New StringBuilder(100)
        Dim mMActivationtime As StringBuilder = New StringBuilder(100)
        mMActivationtime.Append(dtin.ToString("yyMMddHH"))
        mMActivationDate.Append(makhoaphong)

        Dim mbt As Integer = 0
        Dim tongh As Integer
        Dim mng As New TimeSpan
        ' A same-day stay sends mbt 0 and its length in hours, while a stay that crosses a date
        ' sends mbt 1 and calendar days. For example, 10:00 to 16:30 on one day is 6.5 hours,
        ' which the Integer assignment rounds to even, giving 6. 20:00 on day 1 to 12:00 on day 3
        ' gives 2.
        mng = dtout - dtin
        tongh = mng.TotalHours
        ' Clamps the checkout hour sent to the DLL to 11–18, so a 09:00 checkout sends 11 and a
        ' 21:00 checkout sends 18.
        Dim gio As Integer = dtout.Hour
        If gio < 11 Then gio = 11
        If gio > 18 Then gio = 18
        If dtin.Date <> dtout.Date Then
            mbt = 1
            tongh = (dtout.Date - dtin.Date).TotalDays
        End If

        Dim err As Integer = tem_writedoorcard13_sdk(mMActivationDate, mMActivationtime, strtoint(stt), mbt, tongh, 0, 0, gio, setting.mochot)
        If err = 0 Then
            ' mathe joins the room code, the yyMMddHH start and stt. stt is zero-padded to two
            ' digits below 10, so stt 3 is appended as 03.
            mathe = makhoaphong & mMActivationtime.ToString & iif(strtoint(stt) < 10, "0" & stt, stt)
            Return True
        Else
            ' After showing the code, the port is closed and reopened; either way the caller gets
            ' False.
            MsgBox("lỗi mã " & err)
            mif_closecom()

            If Not mif_selecom(setting.portkhoatu - 1, 9600) = 0 Then
                MsgBox("Không thể kết nối đến bộ ghi")
                Exit Function
            End If
        End If

    End Function

    Public Shared Function DeleteCard() As Boolean
        Dim str As String = ""
        ' Writes a card for setting.idkhoaks whose start and end are both Date.Now, normally
        ' giving mbt 0 and a length of 0 hours.
        Return writecard(setting.makhoaks, setting.idkhoaks, 1, Date.Now, Date.Now, 1, str)
    End Function

    Public Shared Function readcard(ByRef pas As String, ByRef mathe As String) As Boolean
        Dim res As Boolean = False
        If khoathetu.initkhoathetu = 0 Then
            mif_closecom()
            Dim res1 As Integer = mif_selecom(setting.portkhoatu - 1, 9600)
            Application.DoEvents()
            Threading.Thread.Sleep(200)
            If Not res1 = 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & res1, MsgBoxStyle.Critical)
                Return False
            Else
                khoathetu.initkhoathetu = 1
            End If
        End If

        Dim makhoa As New StringBuilder(100)
        Dim makhoaphong As New StringBuilder(100)
        ' Reads with 0 as the last argument; on success mathe is the two buffers joined in order.
        Dim d As Integer = tem_readdoorcard_sdk(makhoa, makhoaphong, 0)
        If d = 0 Then
            mathe = makhoa.ToString & makhoaphong.ToString
            Return True
        Else
            ' Shows the code and reopens the port; res is still False when returned.
            MsgBox("lỗi mã " & d)
            mif_closecom()

            If Not mif_selecom(setting.portkhoatu - 1, 9600) = 0 Then
                MsgBox("Không thể kết nối đến bộ ghi")
                Exit Function
            End If
            Return res
        End If


    End Function

#End Region
End Class
