' Drives a second native card encoder on the port named in setting.portkhoatu to read and issue
' room cards, with block, encryption and card-password values fixed in code and the system code
' taken from settings or the caller. writecard builds a full card-registration call. In it, dates
' and times become short strings, and the current time is packed into an integer that DEC_to_HEX
' turns into the hex room password. The card number comes from thetu.taomathehune. DeleteCard
' reuses writecard with a fixed room code and a validity window that ends an hour before it
' starts. A native return code of 0 means success throughout.
Option Compare Text
Imports System.Runtime.InteropServices
Imports System.Threading

Friend Class hune

    <System.Runtime.InteropServices.DllImport("hunerf.dll", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ReadCardSN(ByVal Com As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef CardSN As String) As Integer

    End Function
    '2.Readlock_3Message
    <System.Runtime.InteropServices.DllImport("hunerf.dll", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ReadMessage(ByVal Com As Integer, ByVal nBlock As Integer, ByVal Encrypt As Integer, ByRef CardNumber As Integer, ByRef CardType As Integer, ByRef PassLevel As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef CardPass As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef SystemCode As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef Address As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef SDateTime As String) As Short

    End Function
    '4.RegisterRoomCard
    <System.Runtime.InteropServices.DllImport("hunerf.dll", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function KeyCard(ByVal Com As Integer, ByVal Cardno As Integer, ByVal nBlock As Integer, ByVal Encrypt As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef CardPass As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef SystemCode As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef HotelCode As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef RoomPass As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef Address As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef SDIn As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef STIn As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef SDOut As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef STOut As String, ByVal Level_Pass As Integer, ByVal PassMode As Integer, ByVal AddressMode As Integer, ByVal AddressQty As Integer, ByVal TimeMode As Integer, ByVal V8 As Integer, ByVal V16 As Integer, ByVal V24 As Integer, ByVal AlwaysOpen As Integer, ByVal OpenBolt As Integer, ByVal TerminateOld As Integer, ByVal ValidTimes As Integer) As Integer

    End Function
    '################function########
    Public Shared Function readcard(ByRef mathe As String) As Boolean
        Dim ketqua As Boolean = False
        ' Val turns the configured port text into a number; text that does not start with digits
        ' gives 0.
        Dim port As Integer = Val(setting.portkhoatu)
        Dim nblock As Integer = Val(4)
        Dim encrypt As Integer = Val(1)
        Dim cardmatkhau As String = "82A094FFFFFF"
        Dim SystemCode As String = setting.makhoaks
        ' These 30-character strings act only as output buffers. VBByRefStr lets the native call
        ' write into them and copies the text back, so their length bounds what can be returned.
        Dim RoomPass As String = "123456789012345678901234567890"
        Dim Address As String = "123456789012345678901234567890"
        Dim Level_Pass As Integer
        Dim PassMode As Integer
        Dim AddressMode As Integer
        Dim trangthai As Integer
        ' Arguments are matched by position. Level_Pass receives the CardNumber output, PassMode
        ' the card type and AddressMode the pass level, while RoomPass and Address take the
        ' Address and SDateTime outputs.
        trangthai = ReadMessage(port, nblock, encrypt, Level_Pass, PassMode, AddressMode, cardmatkhau, SystemCode, RoomPass, Address)
        If trangthai = 0 Then
            ' The integer card number is converted to a string implicitly.
            mathe = Level_Pass
            ketqua = True
        Else
            ketqua = False
        End If
        Return ketqua
    End Function
    Public Shared Function writecard(ByVal makhoaks As String, ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As DateTime, ByVal dtout As DateTime, ByVal stt As Integer, ByRef mathe As String) As Boolean
        Dim ketqua As Boolean = False

        Dim RoomPass As String = ""
        Dim port As Integer = Val(setting.portkhoatu)
        ' The card number comes from thetu.taomathehune and is also what writecard hands back in
        ' mathe on success.
        Dim Cardno As Integer = Val(thetu.taomathehune)
        Dim nblock As Integer = Val(4)
        Dim encrypt As Integer = Val(1)
        Dim cardmatkhau As String = "82A094FFFFFF"
        Dim SystemCode As String = makhoaks
        Dim Cardid As String = setting.idkhoaks
        Dim HotelCode As String = makhoaphong
        ' Check-in and check-out each go out as a yy-MM-dd date string and a separate HH:mm:ss
        ' time string, matching KeyCard's separate parameters.
        Dim SDIn As String = dtin.ToString("yy-MM-dd")
        Dim STIn As String = dtin.ToString("HH:mm:ss")
        Dim STOut As String = dtout.ToString("HH:mm:ss")
        Dim SDOut As String = dtout.ToString("yy-MM-dd")
        Dim Level_Pass As Integer = Val(3)
        'pass duoc phep
        Dim PassMode As Integer = Val(1)
        'nowsys=1 onley access
        Dim AddressMode As Integer = Val(0)
        Dim AddressQty As Integer = Val(1)
        Dim TimeMode As Integer = Val(0)
        Dim V8 As Integer = Val(255)
        Dim V16 As Integer = Val(255)
        Dim V24 As Integer = Val(255)
        Dim OpenBolt As Integer = Val(1)
        'always open
        Dim AlwaysOpen As Integer
        ' AlwaysOpen is never assigned, so it goes to KeyCard as 0. setting.mochot instead decides
        ' OpenBolt: 1 when on and 0 when off.
        If setting.mochot Then
            OpenBolt = Val(1)
        Else
            OpenBolt = Val(0)
        End If

        'terminate cu
        Dim TerminateOld As Integer = 1
        Dim ValidTimes As Integer = Val(255)
        ' TerminateOld is fixed at 1, so PassMode ends as 2 and RoomPass is always built from the
        ' current time.
        PassMode = 1
        If TerminateOld > 0 Then PassMode = 2
        If TerminateOld > 0 Then
            Dim nam As Integer
            Dim thang As Integer
            Dim ngay As Integer
            Dim gio As Integer
            Dim phut As Integer
            nam = Year(Now)
            thang = Month(Now)
            ngay = Now.Day
            gio = Hour(Now)
            phut = Minute(Now)
            ' Packs the current time into one integer. It uses minute\4 (0–14) plus hour×16,
            ' day×512, month×16384 and a year term ×262144, and each multiplier is larger than the
            ' previous field can reach. For minute 37, hour 10, day 15 and month 3 this gives
            ' 9+160+7680+49152 = 57001 before the year term. The Double literals make the sum a
            ' Double, which is converted back to Integer on assignment.
            Dim songay As Integer = phut \ 4 + gio * 16.0 + ngay * 512.0 + thang * 16384.0 + ((nam - 8) Mod 1000 Mod 63) * 262144.0
            RoomPass = DEC_to_HEX(songay)
        Else
            RoomPass = Trim(RoomPass)
        End If
        ' Arguments are matched by position: setting.idkhoaks fills the HotelCode slot and the
        ' room code makhoaphong fills Address. Only a return value of 0 counts as written.
        Dim check As Int32 = KeyCard(port, Cardno, nblock, encrypt, cardmatkhau, SystemCode, Cardid, RoomPass, HotelCode, SDIn, STIn, SDOut, STOut.ToString, Level_Pass, PassMode, AddressMode, AddressQty,
                                                TimeMode, V8, V16, V24, AlwaysOpen, OpenBolt, TerminateOld, ValidTimes)
        If check = 0 Then
            mathe = Cardno
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Takes Dec Mod 16 as text and maps 10–15 to A–F through the Select, while digits 0–9 pass
    ''' through. It prepends that digit and divides by 16 until Dec reaches 0. For example, 57001
    ''' gives DEA9. Because Dec is ByRef, the caller's variable ends at 0. Input of zero or below
    ''' skips the loop and returns the string it started with.
    ''' </summary>
    Public Shared Function DEC_to_HEX(ByRef Dec As Integer) As String

        Dim hex As String = ""
        Dim X As String
        While Dec > 0
            X = Dec Mod 16
            Select Case X
                Case "10"
                    X = "A"
                Case "11"
                    X = "B"
                Case "12"
                    X = "C"
                Case "13"
                    X = "D"
                Case "14"
                    X = "E"
                Case "15"
                    X = "F"
            End Select
            hex = X & hex
            Dec = Dec \ 16
        End While
        Return hex
    End Function
    Public Shared Function DeleteCard(ByVal makhoaks As String) As Boolean
        Dim ketqua As Boolean = False

        ' Waits 100 ms, then writes the card with the fixed room code 01010100100 and a check-out
        ' one hour before the check-in taken from frmMAIN.ngaygio, so the card's window closes
        ' before it opens. A failed write is tried once more.
        Thread.Sleep(100)
        ' Passing a literal to the ByRef mathe means the new card number is discarded.
        If writecard(makhoaks, "01010100100", "0", frmMAIN.ngaygio, frmMAIN.ngaygio - New TimeSpan(1, 0, 0), 0, "0") Then
            ketqua = True
        Else
            ketqua = writecard(makhoaks, "01010100100", "0", frmMAIN.ngaygio, frmMAIN.ngaygio - New TimeSpan(1, 0, 0), 0, "0")
        End If
        Return ketqua

    End Function
End Class
