Imports System.Runtime.InteropServices


Public Class Betechlock
#Region "Khai báo các biến dùng chung cho thư viện"
    Public Declare Function Write_Guest_Card Lib "btLock57L.dll" (ByVal Port As Integer, ByVal ReaderType As Integer, ByVal SectorNo As Integer, ByVal HotelPwd As String, ByVal CardNo As Integer, _
                                         ByVal GuestSN As Integer, ByVal GuestIdx As Integer, ByVal DoorID As System.Text.StringBuilder, ByVal SuitDoor As System.Text.StringBuilder, ByVal PubDoor As System.Text.StringBuilder, ByVal _
                                         BeginTime As System.Text.StringBuilder, ByVal EndTime As System.Text.StringBuilder) As Integer

    Public Declare Function Write_Guest_Lift Lib "btLock57L.dll" (ByVal Port As Integer, ByVal ReaderType As Integer, ByVal SectorNo As Integer, ByVal HotelPwd As String, ByVal CardNo As Integer, _
                                             ByVal BeginAddr As Integer, ByVal EndAddr As Integer, ByVal MaxAddr As Integer, ByVal _
                                             BeginTime As System.Text.StringBuilder, ByVal EndTime As System.Text.StringBuilder, ByVal _
                                             LiftData As System.Text.StringBuilder) As Integer
    Public Declare Function Read_Guest_Card Lib "btLock57L.dll" (ByVal Port As Integer, ByVal ReaderType As Integer, ByVal SectorNo As Integer, ByVal HotelPwd As String, ByRef CardNo As Integer, _
                                            ByRef GuestSN As Integer, ByRef GuestIdx As Integer, ByVal DoorID As System.Text.StringBuilder, ByVal SuitDoor As System.Text.StringBuilder, ByVal PubDoor As System.Text.StringBuilder, ByVal _
                                            BeginTime As System.Text.StringBuilder, ByVal EndTime As System.Text.StringBuilder) As Integer

    Public Declare Function Reader_Alarm Lib "btLock57L.dll" (ByVal Port As Integer, ByVal ReaderType As Integer, ByVal AlarmCount As Integer) As Integer
    Public Declare Function SerialNo_FromNow Lib "btLock57L.dll" () As Integer
#End Region

#Region "Phat hanh the"

    Public Shared Function readcard(ByRef mathe As String) As Boolean
        Dim ReaderType = 4    '  0, RFC-232 1, PC850M-390  4, PC-BeTech-G


        Dim Port As Integer = 0
        Dim HotelPwd As String = setting.makhoaks
        Dim SectorNo As Integer = 1
        Dim Result As Integer = 255

        'Card Data
        Dim CardNo As Integer = 0
        Dim GuestSN As Integer = 0
        Dim GuestIdx As Integer = 0
        Dim DoorID As New System.Text.StringBuilder
        Dim SuitDoor As New System.Text.StringBuilder
        Dim PubDoor As New System.Text.StringBuilder
        Dim BeginTime As New System.Text.StringBuilder
        Dim EndTime As New System.Text.StringBuilder
        Result = Read_Guest_Card(setting.portkhoatu, ReaderType, Port, HotelPwd, CardNo, GuestIdx, GuestSN, _
                                DoorID, SuitDoor, PubDoor, BeginTime, EndTime)
        If Result = 0 Then
            mathe = DoorID.ToString & GuestIdx.ToString & CardNo
            Return True
        Else
            Autodetechport()
            Return False
        End If
    End Function
    Public Shared Function writecard(ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As Date, ByVal dtout As Date, ByVal stt As Integer, ByRef mathe As String) As Boolean

        Dim ReaderType = 4    '  0, RFC-232 1, PC850M-390  4, PC-BeTech-G


        Dim Port As Integer = 0
        Dim HotelPwd As String = setting.makhoaks
        Dim SectorNo As Integer = 1
        Dim Result As Integer = 255
        'Card Data
        Dim CardNo As Integer = stt
        Dim GuestIdx As Integer = stt
        Dim DoorID As New System.Text.StringBuilder(makhoaphong)

        'Guest Cards
        Dim BeginAddr As Integer = 96
        Dim EndAddr As Integer = 97
        Dim MaxAddr As Integer = 97
        Dim GuestSN As Integer
        GuestSN = SerialNo_FromNow()
        Dim SuitDoor As New System.Text.StringBuilder("0000")
        Dim PubDoor As New System.Text.StringBuilder("000000")
        Dim BeginTime As New System.Text.StringBuilder(dtin.ToString("yyMMddHHmm"))
        Dim EndTime As New System.Text.StringBuilder(dtout.ToString("yyMMddHHmm"))
        Dim LiftData As New System.Text.StringBuilder("")  '512 bytes, keep it blank if not used

        Dim Lift As New System.Text.StringBuilder("FFFF")

        Result = Write_Guest_Card(setting.portkhoatu, ReaderType, Port, HotelPwd, CardNo, GuestSN, GuestIdx, DoorID, SuitDoor, PubDoor, BeginTime, EndTime)

        If Result = 0 Then
            Result = Write_Guest_Lift(setting.portkhoatu, ReaderType, Port, HotelPwd, CardNo, BeginAddr, EndAddr, MaxAddr, BeginTime, EndTime, Lift)

            If Result = 0 Then
                'Buzzer
                Reader_Alarm(setting.portkhoatu, ReaderType, SectorNo)
                mathe = DoorID.ToString & GuestSN.ToString & CardNo
                Return True
            Else
                Cac_ham_dung_chung.MsgBox("Lỗi mã code lift " & Result)
                Return False
            End If

        Else
            Autodetechport()
            Cac_ham_dung_chung.MsgBox("Lỗi mã code " & Result)
            Return False
        End If
    End Function
    'Xoá thẻ

    Public Shared Function DeleteCard() As Boolean
        Dim makhoaphong As String = "000000"
        Dim sttkhoa As String = 0
        Dim dtin As Date = Date.MinValue
        Dim dtout As Date = Date.MinValue
        Dim sott As Integer = 0
        Dim mathe As String = ""
        Return writecard(makhoaphong, sttkhoa, dtin, dtout, sott, mathe)
    End Function

    Public Shared Function Autodetechport() As Boolean
        Dim kq As Boolean = False
        Dim ReaderType = 4    '  0, RFC-232 1, PC850M-390  4, PC-BeTech-G


        Dim Port As Integer = 0
        Dim HotelPwd As String = setting.makhoaks
        Dim SectorNo As Integer = 1
        Dim Cong As String()
        Cong = System.IO.Ports.SerialPort.GetPortNames()
        If Cong.Length >= 1 Then
            For index = 0 To Cong.Length - 1
                Dim m As Integer
                Try
                    m = CInt(Cong(index).Substring(3, Cong(index).Length - 3))
                    Dim re As Integer
                    re = Reader_Alarm(m, ReaderType, SectorNo)
                    If re = 0 Then
                        setting.portkhoatu = m
                        setting.Update_dk(79, setting.portkhoatu.ToString)
                        kq = True
                        Exit For
                    End If
                Catch ex As Exception

                End Try

            Next

        End If
        If Not kq Then
            Cac_ham_dung_chung.thongbao("Không tìm thấy đầu đọc ghi thẻ")
        End If
        Return kq
    End Function
#End Region

End Class
