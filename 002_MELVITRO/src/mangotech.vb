' Wraps the MFDLL.dll encoder functions to issue, cancel and read guest cards. Each public method
' first connects through initconnect, passing makhoaks as its path argument, but only while the
' shared initkhoathetu flag is 0. A nonzero connect result shows an error box with the code and
' returns False. After the driver call, 0 means success; any other value triggers a fresh
' initconnect before the method returns False.
Option Compare Text
Imports System.Text
Imports System.Threading
Imports System.Runtime.CompilerServices
Imports Raltavik
Public Class mangotech
    Public Declare Function initconnect Lib "MFDLL.dll" (ByVal path As String) As Integer
    Public Declare Function Beep Lib "MFDLL.dll" (ByVal Time As Integer) As Integer
    Public Declare Function GetCardNo Lib "MFDLL.dll" (ByVal CardNo As String) As Integer
    Public Declare Function ReadGuestCard Lib "MFDLL.dll" (ByVal Room As StringBuilder, ByVal MoreRoom As StringBuilder, ByVal subroom As StringBuilder, ByVal TLoss As StringBuilder, ByVal CBgnDate As StringBuilder, ByVal CEndDate As StringBuilder, ByVal CNum As StringBuilder) As Integer
    Public Declare Function IssueGuestCard Lib "MFDLL.dll" (ByVal Room As String, ByVal MoreRoom As String, ByVal subroom As String, ByVal TLoss As String, ByVal CBgnDate As String, ByVal CEndDate As String, ByVal CNum As StringBuilder) As Integer
    Public Declare Function CancleGuestCard Lib "MFDLL.dll" () As Integer
    'dong khoa danh cho khach san
    Public Shared Function writecard(ByVal makhoaks As String, ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As Date, ByVal dtout As Date, ByVal stt As Integer, ByRef mathe As String) As Boolean
        Dim kq As Boolean = False
        If initkhoathetu = 0 Then
            Dim kt As Integer = initconnect(makhoaks)
            System.Windows.Forms.Application.DoEvents()
            ' Gives the reader a short pause after connecting, before its first command; DoEvents
            ' keeps the UI responsive meanwhile.
            Thread.Sleep(200)
            If kt <> 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & kt, vbCritical)
                Return False
            End If
            initkhoathetu = 1
        End If
        ' A buffer of capacity 30 that the driver fills with the card number on success.
        Dim CNum = New StringBuilder(30)
        Dim Room = ""
        Dim MoreRoom = "0"
        Dim subroom = "0"
        ' Both times are written as 12-digit yyMMddHHmmss strings, and the begin time goes in the
        ' argument named TLoss.
        Dim TLoss = dtin.ToString("yyMMddHHmmss")
        Dim CEndDate = dtout.ToString("yyMMddHHmmss")
        Dim ketqua As Integer = IssueGuestCard(makhoaphong, Room, MoreRoom, subroom, TLoss, CEndDate, CNum)
        If ketqua = 0 Then
            ' The card code is the room lock code, the 12-digit begin time and the driver's card
            ' number joined together; Beep(1) signals success on the reader.
            mathe = makhoaphong & dtin.ToString("yyMMddHHmmss") & CNum.ToString()
            Call Beep(1)
            kq = True
        Else
            ' Reconnects so the next call starts with a fresh connection. Its result is ignored
            ' and the method still returns False.
            initconnect(makhoaks)
        End If
        Return kq
    End Function
    'huy thẻ cho khách sạn
    Public Shared Function DeleteCard(ByVal makhoaks As String) As Boolean
        Dim kq As Boolean = False
        If initkhoathetu = 0 Then
            Dim kt As Integer = initconnect(makhoaks)
            System.Windows.Forms.Application.DoEvents()
            Thread.Sleep(200)
            If kt <> 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & kt, vbCritical)
                Return False
            End If
            initkhoathetu = 1
        End If
        ' The cancel call takes no card or room argument; 0 means success.
        Dim num As Integer = CancleGuestCard()
        If num = 0 Then
            kq = True
        Else
            initconnect(makhoaks)
        End If
        Return kq
    End Function

    'doc thẻ đối với khách sạn 
    Public Shared Function readcard(ByRef makhoaks As String, ByRef mathe As String) As Boolean
        Dim kq As Boolean = False
        If initkhoathetu = 0 Then
            Dim kt As Integer = initconnect(makhoaks)
            System.Windows.Forms.Application.DoEvents()
            Thread.Sleep(200)
            If kt <> 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & kt, vbCritical)
                Return False
            End If
            initkhoathetu = 1
        End If

        ' Output buffers the driver writes into. Their capacities are 30 for the room, dates and
        ' card number, 200 for extra rooms, and 1 for the two single-value fields.
        Dim CNum = New StringBuilder(30)
        Dim TLoss As New StringBuilder(1)
        Dim subroom As New StringBuilder(1)
        Dim Room = New StringBuilder(30)
        Dim CBgnDate = New StringBuilder(30)
        Dim CEndDate = New StringBuilder(30)
        Dim MoreRoom = New StringBuilder(200)
        Dim ketqua As Integer = ReadGuestCard(Room, MoreRoom, TLoss, subroom, CBgnDate, CEndDate, CNum)
        If ketqua = 0 Then
            ' Joins room, begin date and card number with no separators.
            mathe = Room.ToString & CBgnDate.ToString & CNum.ToString
            kq = True
        Else
            initconnect(makhoaks)
        End If
        Return kq
    End Function


End Class
