Option Compare Text
Friend Class Hlock2

    Public Declare Function Getcoid Lib "V9RF.Dll" (ByVal dcoid As System.Text.StringBuilder) As Integer
    Public Declare Function Buzzer Lib "V9RF.Dll" (ByVal t As Integer) As Integer
    Public Declare Function ReadCard Lib "V9RF.Dll" (ByVal Buffer As System.Text.StringBuilder) As Integer
    Public Declare Function WriteGuestCardA Lib "V9RF.Dll" (ByVal dlsCoID As Integer, ByVal CardNo As Short, ByVal dai As Short, ByVal llock As Byte, ByVal ETime As String, ByVal LockNo As String, ByVal CardHexStr As System.Text.StringBuilder) As Integer
    Public Declare Function CardEraseA Lib "V9RF.Dll" (ByVal dlsCoID As Integer, ByVal CardHexStr As System.Text.StringBuilder) As Integer

    Public Shared Function ReadCard(ByRef mathe As String) As Boolean

        Dim tenphong As New System.Text.StringBuilder(100)
        Dim kq As Integer
        kq = ReadCard(tenphong)
        If kq = 0 Then
            If tenphong.ToString.Substring(0, 6) = "551501" Then
                mathe = Mid(tenphong.ToString, 11, 28)
                Return True
            Else
                Cac_ham_dung_chung.MsgBox("Không đọc được thẻ")
                Return False
            End If
        Else
            Cac_ham_dung_chung.MsgBox("Không đọc được thẻ")
            Return False
        End If
    End Function
    Public Shared Function readpass() As String
        Dim so As Integer
        Dim pass As String = ""
        Dim data As String

        Dim macoid As New System.Text.StringBuilder(6)
        Dim kq As Integer = Getcoid(macoid)
        Cac_ham_dung_chung.MsgBox(macoid.ToString)
        If kq = 0 Then
            data = Mid(macoid.ToString, 3, 4)
            so = CLng("&H" & data) Mod &H4000
            data = Mid(macoid.ToString, 1, 2)
            so = so + CLng("&H" & data) * &H10000
            pass = CStr(so)
        Else
            Cac_ham_dung_chung.MsgBox("Không đọc được coid", MsgBoxStyle.Exclamation)
        End If
        Return pass
    End Function

    Public Shared Function writecard(ByVal makhoaks As String, ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As Date, ByVal dtout As Date, ByVal stt As Integer, ByRef mathe As String) As Boolean

        Dim RSP As New System.Text.StringBuilder(128)
        Dim gan As Short
        Dim code As Short
        Dim lc As Integer
        Dim buzz As Byte

        Dim t2 As String
        If setting.mochot Then buzz = 1 Else buzz = 0
        lc = CLng(makhoaks)
        gan = CShort(stt Mod 16)
        code = CShort(CInt(sttkhoa) Mod 256)
        t2 = dtout.ToString("yyMMddHHmm")

        Dim ma = makhoaphong
        Dim result = WriteGuestCardA(lc, gan, code, buzz, t2, ma, RSP)
        If result = 0 Then
            mathe = Mid(RSP.ToString, 5, 28)
            Buzzer(50)
            Return True
        Else
            Return False
        End If


    End Function
    'Xoá thẻ

    Public Shared Function DeleteCard(ByVal makhoaks As String) As Boolean
        Dim kq As New System.Text.StringBuilder(128)
        Dim lc As Integer
        lc = CLng(makhoaks)
        Dim result = CardEraseA(lc, kq)
        If result = 0 Then

            Buzzer(20)
            Return True
        Else
            Return False
        End If


    End Function

End Class
