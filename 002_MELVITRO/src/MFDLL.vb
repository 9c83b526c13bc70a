' Wraps the native MFDLL.dll card encoder. readcard, writecard and DeleteCard each connect lazily
' through initconnect, call one card function, and turn its integer status into a Boolean. All
' three check the khoathetu.initkhoathetu flag. The flag is 0 until a connection succeeds and then
' stays 1, so only the first call pays the 200 ms pause. After a failed card call they call
' initconnect again, ignore its result and leave the flag as it is. CheckErr turns a status into a
' message box, and GetField parses backslash-delimited text.
Option Compare Text
Imports System.Text

Public Class MFDLL

    Public Declare Function initconnect Lib "MFDLL.dll" (ByVal path As String) As Integer
    Public Declare Function Beep Lib "MFDLL.dll" (ByVal Time As Integer) As Integer
    Public Declare Function GetCardNo Lib "MFDLL.dll" (ByVal CardNo As StringBuilder) As Integer
    Public Declare Function ReadGuestCard Lib "MFDLL.dll" (ByVal Room As String, ByVal MoreRoom As String, ByVal subroom As String, ByVal TLoss As String, ByVal CBgnDate As String, ByVal CEndDate As String, ByVal CNum As String) As Integer
    Public Declare Function IssueGuestCard Lib "MFDLL.dll" (ByVal Room As String, ByVal MoreRoom As String, ByVal subroom As String, ByVal TLoss As String, ByVal CBgnDate As String, ByVal CEndDate As String, ByVal CNum As StringBuilder) As Integer
    Public Declare Function CancleGuestCard Lib "MFDLL.dll" () As Integer

    ''' <summary>
    ''' Shows one message box for each listed status; 5 and codes above 10 show nothing. result is
    ''' never assigned, so the return value is always the empty string and only the message has an
    ''' effect.
    ''' </summary>
    Public Shared Function CheckErr(ByVal st As Integer) As String
        Dim result As String = ""
        Select Case st
            Case 0
                MsgBox("OK", MsgBoxStyle.Information, "Info")
            Case 1
                MsgBox("Error", MsgBoxStyle.Information, "Info")
            Case 2
                MsgBox("password length error", MsgBoxStyle.Information, "Info")
            Case 3
                MsgBox("password error", MsgBoxStyle.Information, "Info")
            Case 4
                MsgBox("no card", MsgBoxStyle.Information, "Info")
            Case 6
                MsgBox("not a guest card", MsgBoxStyle.Information, "Info")
            Case 7
                MsgBox("more room no error", MsgBoxStyle.Information, "Info")
            Case 8
                MsgBox("room no is empty", MsgBoxStyle.Information, "Info")
            Case 9
                MsgBox("room error", MsgBoxStyle.Information, "Info")
            Case 10
                MsgBox("unknow error", MsgBoxStyle.Information, "Info")
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Returns the text after StrField plus one more character, up to the next backslash. Example:
    ''' StrSource "a\name=Bob\x" with StrField "name" gives InStr 3, so rest starts at 3+4+1 = 8 and
    ''' is "Bob\x". The backslash is at 4, so "Bob" is returned. Option Compare Text makes the match
    ''' ignore case. An empty argument, a field that is not found, or a value with no backslash
    ''' after it all give "".
    ''' </summary>
    Public Function GetField(ByVal StrSource As Object, ByVal StrField As Object) As String
        Dim pos As Integer
        Dim rest As String
        If Len(StrSource) = 0 Then
            Return ""
        Else
            If Len(StrField) = 0 Then
                Return ""
            Else
                pos = InStr(1, StrSource, StrField)
                If pos = 0 Then
                    Return ""
                Else
                    rest = Mid(StrSource, pos + Len(StrField) + 1, Len(StrSource))
                    pos = InStr(1, rest, "\")
                    If pos = 0 Then
                        Return ""
                    Else
                        Return Mid(rest, 1, pos - 1)
                    End If
                End If
            End If
        End If
    End Function

    Public Shared Function readcard(ByRef mathe As String) As Boolean
        Dim cardno As StringBuilder
        Dim ret, res As Integer
        ' Connects only while the shared flag is 0; a 0 from initconnect counts as success and
        ' sets the flag to 1.
        If khoathetu.initkhoathetu = 0 Then
            res = initconnect(setting.makhoaks)
            ' Lets pending UI messages run, then pauses 200 ms before the first card call.
            Application.DoEvents()
            Threading.Thread.Sleep(200)
            If Not res = 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & res, MsgBoxStyle.Critical)
                Return False
            Else
                khoathetu.initkhoathetu = 1
            End If
        End If
        ' GetCardNo writes the card number into this buffer, which starts with a capacity of 30.
        cardno = New StringBuilder(30)
        ret = GetCardNo(cardno)
        If ret = 0 Then
            mathe = cardno.ToString
            Return True
        Else
            ' Reconnects after a failed read; the status is ignored and the flag stays 1.
            initconnect(setting.makhoaks)
            Return False
        End If
    End Function

    Public Shared Function writecard(ByVal makhoaks As String, ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As DateTime, ByVal dtout As DateTime, ByVal stt As Integer, ByRef mathe As String) As Boolean
        Dim CNum As StringBuilder
        Dim CBgnDate, CEndDate, TLoss As String
        Dim MoreRoom As String = ""
        CNum = New StringBuilder(30)
        Dim Room As String
        Dim ret As Integer
        Dim subroom As String = "0"
        TLoss = "0"
        Room = makhoaphong
        ' Both dates go to the DLL as ten-digit yyMMddHHmm text: two-digit year, month, day, hour
        ' and minute.
        CBgnDate = dtin.ToString("yyMMddHHmm")
        CEndDate = dtout.ToString("yyMMddHHmm")
        MoreRoom = ""
        subroom = "0"
        TLoss = "0"
        Dim res As Integer
        If khoathetu.initkhoathetu = 0 Then
            res = initconnect(makhoaks)
            Application.DoEvents()
            Threading.Thread.Sleep(200)
            If Not res = 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & res, MsgBoxStyle.Critical)
                Return False
            Else
                khoathetu.initkhoathetu = 1
            End If
        End If
        ' makhoaphong is sent as Room. On success the number the DLL writes into CNum becomes
        ' mathe, and Beep(2) is called.
        ret = IssueGuestCard(makhoaphong, MoreRoom, subroom, TLoss, CBgnDate, CEndDate, CNum)
        If ret = 0 Then
            mathe = CNum.ToString
            Beep(2)
            Return True
        Else
            ' Shows a generic failure message, then CheckErr's code-specific message, then
            ' reconnects.
            MsgBox("Phát hành thẻ Lỗi", MsgBoxStyle.Information)
            CheckErr(ret)
            initconnect(makhoaks)
            Return False
        End If
    End Function

    Public Shared Function DeleteCard(ByVal makhoaks As String) As Boolean
        Dim ret, res As Integer
        If khoathetu.initkhoathetu = 0 Then
            res = initconnect(makhoaks)
            Application.DoEvents()
            Threading.Thread.Sleep(200)
            If Not res = 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & res, MsgBoxStyle.Critical)
                Return False
            Else
                khoathetu.initkhoathetu = 1
            End If
        End If
        ' CancleGuestCard takes no arguments; a 0 status leads to Beep(1) and True.
        ret = CancleGuestCard()
        If ret = 0 Then
            Beep(1)
            Return True
        Else
            initconnect(makhoaks)
            Return False
        End If
    End Function
End Class
