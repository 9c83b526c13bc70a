' Wraps a native card-encoder library so the rest of the program can issue, read and cancel guest
' cards through three shared Boolean methods. While the shared khoathetu.initkhoathetu flag is 0,
' each method first sends setting.makhoaks to TP_Configuration and then sets the flag to 1, so
' configuration happens before the first card command and is skipped afterwards. Results come back
' through StringBuilder buffers, and only a native return value of 1 counts as success. On success
' the card number is handed back to the caller through a ByRef string.
Option Compare Text
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading

Public Class HPlock

    <DllImport("LockSDK.dll", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)>
    Shared Function TP_Configuration(ByVal DoorType As Integer) As Integer

    End Function
    '2.2.1	Add Hotel Room  + Checkout Date/Time 
    <DllImport("LockSDK.dll", CharSet:=CharSet.Ansi, ExactSpelling:=True, setLastError:=True)> _
    Public Shared Function TP_MakeGuestCard(ByVal sCardNo As StringBuilder, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef sRoomNo As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef strInTime As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef strOutTime As String, ByVal iFlags As Integer) As Integer

    End Function
    '2.2.5	Read card
    <DllImport("LockSDK.dll", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function TP_ReadGuestCard(ByVal sCardNo As StringBuilder, ByVal sRoomNo As StringBuilder, ByVal strInTime As StringBuilder, ByVal strOutTime As StringBuilder) As Integer

    End Function
    '2.2.4	Cancel any kind of cards  
    <DllImport("LockSDK.dll", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function TP_CancelCard(ByVal sCardNo As StringBuilder) As Integer

    End Function

    Public Shared Function writecard(ByVal makhoaphong As String, ByVal dtin As Date, ByVal dtout As Date, ByRef mathe As String) As Boolean

        ' The configure-once block is repeated in all three methods so that whichever runs first
        ' sets up the encoder; DoEvents and the 200 ms sleep sit between configuring and the first
        ' card command.
        If khoathetu.initkhoathetu = 0 Then

            HPlock.TP_Configuration(setting.makhoaks)
            Application.DoEvents()
            Thread.Sleep(200)
            khoathetu.initkhoathetu = 1
        End If

        Dim KeyCode As New StringBuilder(100)
        Dim DoorNumber As Integer = 0
        Dim mochot As Integer = 0
        ' iFlags is 1 when setting.mochot is on and 0 otherwise.
        If setting.mochot = True Then mochot = 1
        ' Both times are sent as text in yyyy-MM-dd HH:mm:ss form. The encoder fills KeyCode, and
        ' its first eight characters become the card number, so a result shorter than eight
        ' characters makes Substring throw.
        If HPlock.TP_MakeGuestCard(KeyCode, makhoaphong, dtin.ToString("yyyy-MM-dd HH:mm:ss"), dtout.ToString("yyyy-MM-dd HH:mm:ss"), mochot) = 1 Then
            mathe = KeyCode.ToString.Substring(0, 8)
            Return True
        Else
            Return False
        End If

    End Function
    Public Shared Function readcard(ByRef mathe As String) As Boolean
        If khoathetu.initkhoathetu = 0 Then

            HPlock.TP_Configuration(setting.makhoaks)
            Application.DoEvents()
            Thread.Sleep(200)
            khoathetu.initkhoathetu = 1
        End If
        Dim KeyCode As New StringBuilder(100)
        Dim SoPhong As New StringBuilder(100)
        Dim NgayGioIn As New StringBuilder(100)
        Dim NgayGioOut As New StringBuilder(100)

        ' The room and time buffers are filled but only the card number is passed back.
        If HPlock.TP_ReadGuestCard(KeyCode, SoPhong, NgayGioIn, NgayGioOut) = 1 Then
            mathe = KeyCode.ToString.Substring(0, 8)
            Return True
        Else
            Return False
        End If

    End Function
    Public Shared Function DeleteCard() As Boolean
        If khoathetu.initkhoathetu = 0 Then

            HPlock.TP_Configuration(setting.makhoaks)
            Application.DoEvents()
            Thread.Sleep(200)
            khoathetu.initkhoathetu = 1
        End If
        Dim KeyCode As New StringBuilder(100)
        ' Cancelling sends an empty 100-character buffer and reports only whether the encoder
        ' returned 1.
        If HPlock.TP_CancelCard(KeyCode) = 1 Then Return True Else Return False
    End Function


End Class
