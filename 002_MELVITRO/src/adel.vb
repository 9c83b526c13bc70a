' Drives the card encoder library MainDll.Dll to open a reader session, write a guest key and
' erase a card. Each method puts a hotel lock code in the server buffer and calls Init only while
' the shared flag khoathetu.initkhoathetu is 0. The flag becomes 1 once Init returns 0, so later
' calls skip Init. writecard and DeleteCard act only when the flag is 1.
Option Compare Text

Public Class adel
    ''' <summary>
    ''' VB passes each StringBuilder as a writable character buffer, and every caller below counts a
    ''' zero result as success.
    ''' </summary>
    Public Declare Function Init Lib "MainDll.Dll" (ByVal software As Integer, ByVal sever As System.Text.StringBuilder, ByVal username As System.Text.StringBuilder, ByVal port As Integer, ByVal encoder As Integer, ByVal TMencode As Integer) As Integer

    Public Declare Function NewKey Lib "MainDll.Dll" (ByVal ROOMNO As System.Text.StringBuilder, ByVal GATE As System.Text.StringBuilder, ByVal STIME As System.Text.StringBuilder, ByVal GUESTNAME As System.Text.StringBuilder, ByVal GUESTID As System.Text.StringBuilder, ByVal LIFT As System.Text.StringBuilder, ByVal OVERFLAG As Integer, ByVal Breakfast As Integer, ByVal CARDNO As Double, ByVal str1 As System.Text.StringBuilder, ByVal str2 As System.Text.StringBuilder) As Integer
    Public Declare Function ReadCard Lib "MainDll.Dll" (ByVal ROOMNO As System.Text.StringBuilder, ByVal GATE As System.Text.StringBuilder, ByVal STIME As System.Text.StringBuilder, ByVal GUESTNAME As System.Text.StringBuilder, ByVal GUESTID As System.Text.StringBuilder, ByVal LIFT As System.Text.StringBuilder, ByVal track1 As System.Text.StringBuilder, ByVal track2 As System.Text.StringBuilder, ByVal CARDNO As Double, ByVal st As Double, ByVal Breakfast As Double) As Integer

    Public Declare Function EraseCard Lib "MainDll.Dll" (ByVal cardno As Double, ByVal str1 As System.Text.StringBuilder, ByVal str2 As System.Text.StringBuilder) As Integer
  

    ''' <summary>
    ''' Only opens the reader session. kq is never changed, so the result is True even when Init
    ''' fails, and mathe is always set to "1".
    ''' </summary>
    Public Shared Function rdCard(ByRef mathe As String) As Boolean
        Dim kq As Boolean = True
        mathe = "1"

        ' Initialize the ICC card reader.
        Dim server As New System.Text.StringBuilder(30)
        ' Unlike the other two methods, the server code here comes from setting.makhoaks, not from
        ' a parameter. The username buffer stays empty.
        server.Append(setting.makhoaks)
        Dim username As New System.Text.StringBuilder(30)
        Dim port = setting.portkhoatu
        If khoathetu.initkhoathetu = 0 Then
            If Init(CInt(setting.idkhoaks), server, username, port, 0, 5) = 0 Then
                khoathetu.initkhoathetu = 1
            End If
        End If
        Return kq
    End Function


    ''' <summary>
    ''' The result is True, and mathe becomes "1", only when the session is open and NewKey returns
    ''' 0.
    ''' </summary>
    Public Shared Function writecard(ByVal makhoaks As String, ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As Date, ByVal dtout As Date, ByVal stt As Integer, ByRef mathe As String) As Boolean
        Dim flag As Boolean = False

        ' Initialize the ICC card reader.
        Dim server As New System.Text.StringBuilder(30)
        server.Append(makhoaks)
        Dim username As New System.Text.StringBuilder(30)
        Dim port = setting.portkhoatu
        If khoathetu.initkhoathetu = 0 Then
            If Init(CInt(setting.idkhoaks), server, username, port, 0, 5) = 0 Then
                khoathetu.initkhoathetu = 1
            End If
        End If
        If khoathetu.initkhoathetu = 1 Then

            Dim gate = New Text.StringBuilder(30)
            gate.Append(makhoaphong)
            Dim Room As New Text.StringBuilder(30)
            Room.Append(makhoaphong)
            Dim stime As New Text.StringBuilder(30)
            ' Two 12-digit yyyyMMddHHmm stamps are joined to give one 24-character string:
            ' check-in first, then check-out.
            stime.Append(dtin.ToString("yyyyMMddHHmm") + dtout.ToString("yyyyMMddHHmm"))
            ' stt widens from Integer to the Double CARDNO parameter. The empty username buffer
            ' fills the name, id and both string slots, and OVERFLAG and Breakfast are both 0.
            If NewKey(gate, username, stime, username, username, Room, 0, 0, stt, username, username) = 0 Then

                flag = True

                mathe = "1"

            End If
        End If
        Return flag
    End Function
    'Xoá thẻ

    Public Shared Function DeleteCard(ByVal makhoaks As String) As Boolean
        Dim kq As Boolean = False
        ' Initialize the ICC card reader.
        Dim server As New System.Text.StringBuilder(30)
        server.Append(makhoaks)
        Dim username As New System.Text.StringBuilder(30)

        Dim port = setting.portkhoatu
        If khoathetu.initkhoathetu = 0 Then
            If Init(CInt(setting.idkhoaks), server, username, port, 0, 5) = 0 Then
                khoathetu.initkhoathetu = 1
            End If
        End If
        If khoathetu.initkhoathetu = 1 Then

            Dim str1 As New System.Text.StringBuilder(128)
            Dim str2 As New System.Text.StringBuilder(128)
            ' EraseCard gets card number 0 and two 128-character buffers. kq becomes True only
            ' when it returns 0.
            If EraseCard(0, str2, str1) = 0 Then

                kq = True

            End If
        End If
        Return kq
    End Function
 
End Class
