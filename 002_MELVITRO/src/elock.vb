''' <summary>
''' Issues, reads and erases guest cards through cyrf32.dll. Each managed method fills seven
''' fixed-capacity StringBuilders and passes them by position to the native WriteCard or ReadCard. A
''' return of 0 or 18 counts as success. Any other code is shown to the user in a message box, and
''' the method returns False. Issuing writes card type "G" with the stay dates, erasing writes type
''' "Q" with every other buffer empty, and reading sends in only the hotel id.
''' </summary>
Public Class elock


#Region "Phat hanh the"

    ''' <summary>
    ''' Overloads the native ReadCard. The seven-argument call below resolves to the DLL function by
    ''' its argument count, so this wrapper does not call itself.
    ''' </summary>
    Public Shared Function ReadCard(ByRef mathe As String) As Boolean
        Dim HotelID As New System.Text.StringBuilder(6)
        Dim cardtype As New System.Text.StringBuilder(1)
        Dim changkai As New System.Text.StringBuilder(6)
        Dim Y As New System.Text.StringBuilder(1)
        Dim roomcode As New System.Text.StringBuilder(12)
        Dim begindate As New System.Text.StringBuilder(10)
        Dim enddate As New System.Text.StringBuilder(10)
        HotelID.Append(setting.makhoaks)

        Dim kq = ReadCard(HotelID, cardtype, changkai, Y, roomcode, begindate, enddate)
        If kq = 0 Or kq = 18 Then
            'ket thuc thanh cong
            mathe = roomcode.ToString + changkai.ToString + begindate.ToString + enddate.ToString
            Return True
        Else
            Cac_ham_dung_chung.MsgBox("Không đoc được thẻ " & kq)
            Return False
        End If
    End Function
    Public Declare Function WriteCard Lib "cyrf32.dll" (ByVal HotelID As System.Text.StringBuilder, ByVal cardtype As System.Text.StringBuilder, ByVal cardid As System.Text.StringBuilder, ByVal changkai As System.Text.StringBuilder, ByVal roomcode As System.Text.StringBuilder, ByVal begindate As System.Text.StringBuilder, ByVal enddate As System.Text.StringBuilder) As Integer
    Public Declare Function ReadCard Lib "cyrf32.dll" (ByVal HotelID As System.Text.StringBuilder, ByVal cardtype As System.Text.StringBuilder, ByVal cardid As System.Text.StringBuilder, ByVal changkai As System.Text.StringBuilder, ByVal roomcode As System.Text.StringBuilder, ByVal begindate As System.Text.StringBuilder, ByVal enddate As System.Text.StringBuilder) As Integer
 
    Public Shared Function writecard2(ByVal makhoaks As String, ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As Date, ByVal dtout As Date, ByVal stt As Integer, ByRef mathe As String) As Boolean

        Dim HotelID As New System.Text.StringBuilder(6)
        Dim cardtype As New System.Text.StringBuilder(1)
        Dim changkai As New System.Text.StringBuilder(6)
        Dim Y As New System.Text.StringBuilder(1)
        Dim roomcode As New System.Text.StringBuilder(12)
        Dim begindate As New System.Text.StringBuilder(10)
        Dim enddate As New System.Text.StringBuilder(10)
        HotelID.Append(makhoaks)
        cardtype.Append("G")
        ' changkai holds the check-in day as six digits in yyMMdd form, while begindate and
        ' enddate below hold ten digits in yyMMddHHmm form.
        changkai.Append(dtin.ToString("yyMMdd"))

        ' setting.mochot picks the single-character flag, "Y" when true and "N" otherwise.
        If setting.mochot Then
            Y.Append("Y")
        Else
            Y.Append("N")
        End If
        ' The room buffer gets whatever return_makhoa produces from makhoaphong, not makhoaphong
        ' itself.
        roomcode.Append(Cac_ham_dung_chung.return_makhoa(makhoaphong))
        begindate.Append(dtin.ToString("yyMMddHHmm"))
        enddate.Append(dtout.ToString("yyMMddHHmm"))

        Dim kq = WriteCard(HotelID, cardtype, changkai, Y, roomcode, begindate, enddate)
        If kq = 0 Or kq = 18 Then
            'ket thuc thanh cong
            mathe = roomcode.ToString + changkai.ToString + begindate.ToString + enddate.ToString
            Return True
        Else
            Cac_ham_dung_chung.MsgBox("Phát hành thẻ Lỗi " & kq)
            Return False
        End If
    End Function
    'Xoá thẻ

    Public Shared Function DeleteCard(ByVal makhoaks As String) As Boolean
        Dim HotelID As New System.Text.StringBuilder(6)
        Dim cardtype As New System.Text.StringBuilder(1)
        Dim changkai As New System.Text.StringBuilder(6)
        Dim Y As New System.Text.StringBuilder(1)
        Dim roomcode As New System.Text.StringBuilder(12)
        Dim begindate As New System.Text.StringBuilder(10)
        Dim enddate As New System.Text.StringBuilder(10)
        HotelID.Append(makhoaks)
        cardtype.Append("Q")
        ' These appends add nothing, so only HotelID and card type "Q" carry content when
        ' WriteCard runs.
        changkai.Append("")

        Y.Append("")


        roomcode.Append("")
        begindate.Append("")
        enddate.Append("")

        Dim kq = WriteCard(HotelID, cardtype, changkai, Y, roomcode, begindate, enddate)
        ' Both 0 and 18 count as success for the erase as well. No key string is built here.
        If kq = 0 Or kq = 18 Then
            'ket thuc thanh cong
            Return True
        Else
            Cac_ham_dung_chung.MsgBox("Không xóa được thẻ " & kq)
            Return False
        End If
    End Function

#End Region
End Class
