Option Compare Text

Friend Class Hlock


#Region "Hlock 2"
    Public Declare Function initializeUSB Lib "proRFL.Dll" (ByVal fUSB As Byte) As Integer
    Public Declare Function CloseUSB Lib "proRFL.Dll" (ByVal fUSB As Byte) As Integer
    Public Declare Function Buzzer Lib "proRFL.Dll" (ByVal fUSB As Byte, ByVal t As Integer) As Integer
    Public Declare Function ReadCard Lib "proRFL.Dll" (ByVal fUSB As Byte, ByVal Buffer As System.Text.StringBuilder) As Integer
    Public Declare Function GuestCard Lib "proRFL.Dll" (ByVal fUSB As Byte, ByVal dlsCoID As Integer, ByVal CardNo As Short, ByVal dai As Short, ByVal llock As Byte, ByVal pdoors As Byte, ByVal BTime As String, ByVal ETime As String, ByVal LockNo As String, ByVal CardHexStr As System.Text.StringBuilder) As Integer
    Public Declare Function CardErase Lib "proRFL.Dll" (ByVal fUSB As Byte, ByVal dlsCoID As Integer, ByVal CardHexStr As System.Text.StringBuilder) As Integer


    Public Shared Function rdCard() As Boolean
        Dim re As System.Text.StringBuilder
        Dim ketqua As Boolean
        Dim kq As Integer
        If khoathetu.initkhoathetu = 0 Then
            
            kq = initializeUSB(1)
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(200)
            If Not kq = 0 Then
                Cac_ham_dung_chung.MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & kq, MsgBoxStyle.Critical)
                Return False
            Else
                khoathetu.initkhoathetu = 1
            End If


        End If
        

     
            ketqua = False

            re = New System.Text.StringBuilder(128)
            kq = ReadCard(1, re)
            If Not kq = 0 Then
                Cac_ham_dung_chung.MsgBox("Không thể đọc được thẻ, mã lỗi là: " & kq, MsgBoxStyle.Critical)
                ketqua = False
            Else
                If re.ToString.Substring(0, 2) = "55" And re.ToString.Substring(4, 2) = "01" Then
                    ketqua = True
                Else
                    Cac_ham_dung_chung.MsgBox("Thẻ không có  trong khu vực cảm ứng" & vbLf & re.ToString, MsgBoxStyle.Exclamation)
                    ketqua = False
                End If
            End If
        

        Return ketqua
    End Function

    Public Shared Function ReadCard(ByRef mathe As String) As Boolean
        If Not rdCard() Then Return False
        Dim kq As System.Text.StringBuilder
        kq = New System.Text.StringBuilder(128)
        Dim result = ReadCard(1, kq)
        If result = 0 Then
            mathe = Mid(kq.ToString, 11, 28)
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Function readpass() As String
        Dim kq As New System.Text.StringBuilder(128)
        Dim result = ReadCard(1, kq)
        Dim t = Mid(kq.ToString, 10, 5)
        Dim mk = Convert.ToInt32(t, 16)
        Return mk.ToString
    End Function

    Public Shared Function writecard(ByVal makhoaks As String, ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As Date, ByVal dtout As Date, ByVal stt As Integer, ByRef mathe As String) As Boolean

        Dim RSP As New System.Text.StringBuilder(128)
        Threading.Thread.Sleep(1000)
        If Not rdCard() Then Return False
        Dim gan As Short
        Dim code As Short
        Dim lc As Integer
        Dim t1 As String
        Dim buzz As Byte

        Dim t2 As String
        If setting.mochot Then buzz = 1 Else buzz = 0
        Dim pdoors As Byte = 1
        lc = CLng(makhoaks)
        gan = CShort(stt Mod 16)
        code = CShort(CInt(sttkhoa) Mod 256)
        t1 = dtin.ToString("yyMMddHHmm")
        t2 = dtout.ToString("yyMMddHHmm")

        Dim ma = makhoaphong
        Dim result = GuestCard(1, lc, gan, code, buzz, pdoors, t1, t2, ma, RSP)
        If result = 0 Then
            mathe = Mid(RSP.ToString, 5, 28)
            Buzzer(1, 50)
            Return True
        Else
            Cac_ham_dung_chung.MsgBox("Phát hành thẻ Lỗi", MsgBoxStyle.Information)
            Return False
        End If


    End Function
    'Xoá thẻ

    Public Shared Function DeleteCard(ByVal makhoaks As String) As Boolean
        If Not rdCard() Then Return False
        Dim kq As New System.Text.StringBuilder(128)
        Dim result = CardErase(1, CInt(makhoaks), kq)
        If result = 0 Then

            Buzzer(1, 50)
            Return True
        Else
            Return False
        End If


    End Function

#End Region

End Class
