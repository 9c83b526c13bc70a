' Routes card operations to the lock driver class chosen by setting.loaikhoatu, numbered 1 to 13.
' ghithemoi writes a new guest card, xoathe erases one and docthe reads one. Each Select Case
' adapts its arguments to the signature its driver class expects, and a value with no matching
' case leaves the result False without calling any driver. The public initkhoathetu flag is shared
' state: Kamava and mangotech check it before connecting and set it to 1 afterwards.
Option Compare Text
Imports Raltavik

Module khoathetu
    ''' <summary>
    ''' Declared without a type, so it holds an Object compared against 0; 0 means no driver setup
    ''' has run and 1 means one has.
    ''' </summary>
    Public initkhoathetu = 0
    ''' <summary>
    ''' mathuephong selects the rental whose card count is looked up and under which the new card is
    ''' recorded. mathe receives the driver's card code.
    ''' </summary>
    Public Function ghithemoi(ByVal mathuephong As String, ByVal makhoaphong As String, ByVal dtout As Date, ByRef mathe As String) As Boolean
        Dim kq As Boolean = False
        Select Case setting.loaikhoatu
            Case 1
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                ' frmMAIN.ngaygio is the check-in time for every lock type. return_makhoa and
                ' return_sttkhoa each derive a value from makhoaphong for the driver.
                kq = Hlock2.writecard(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
            Case 2
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                kq = Hlock.writecard(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
            Case 3
                ' This driver takes the whole room lock code and no card count.
                kq = HPlock.writecard(makhoaphong, frmMAIN.ngaygio, dtout, mathe)
            Case 4
                Dim stt As Integer = thetu.kiemtra_tongsothe(mathuephong)
                'new beteclock
                If stt = 0 Then
                    Dim makhoaphong1 As String = returnmakhoa_and_sttkhoa(makhoaphong)
                    kq = Betechlock.writecard(return_makhoa(makhoaphong1), return_sttkhoa(makhoaphong1), frmMAIN.ngaygio, dtout, stt, mathe)
                    If kq = True Then
                        phong.Update_makhoa(makhoaphong1, makhoaphong)
                    End If
                Else
                    ' Later cards of the rental are written with makhoaphong as passed in.
                    kq = Betechlock.writecard(return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
                End If
            Case 5
                ' This driver receives a fixed "01" between the system code and the lock values,
                ' and no card count.
                kq = orbitan.writecard(setting.makhoaks, "01", return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, mathe)
            Case 6
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                kq = thlock.writecard(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
            Case 7
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                kq = mangotech.writecard(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
            Case 8
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                kq = Kamava.writecard(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
            Case 9
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                kq = hune.writecard(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
            Case 10
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                kq = adel.writecard(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
            Case 11
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                kq = hunev30.writecard(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
            Case 12
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                kq = elock.writecard2(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
            Case 13
                Dim stt = thetu.kiemtra_tongsothe(mathuephong)
                kq = MFDLL.writecard(setting.makhoaks, return_makhoa(makhoaphong), return_sttkhoa(makhoaphong), frmMAIN.ngaygio, dtout, stt, mathe)
        End Select
        ' Only successful writes are recorded, with the same check-in and check-out times used on
        ' the card.
        If kq = True Then
            thetu.Insert(mathuephong, mathe, return_makhoa(makhoaphong), frmMAIN.ngaygio, dtout)
        End If
        Return kq
    End Function

    ''' <summary>
    ''' Erases the card on the encoder. Lock types 1, 2, 7 and 9 to 13 receive setting.makhoaks; the
    ''' others take no argument.
    ''' </summary>
    Public Function xoathe() As Boolean
        Dim kq As Boolean = False
        Select Case setting.loaikhoatu
            Case 1
                kq = Hlock2.DeleteCard(setting.makhoaks)
            Case 2
                kq = Hlock.DeleteCard(setting.makhoaks)
            Case 3
                kq = HPlock.DeleteCard()
            Case 4
                kq = Betechlock.DeleteCard()
            Case 5
                kq = orbitan.DeleteCard()
            Case 6
                kq = thlock.DeleteCard()
            Case 7
                kq = mangotech.DeleteCard(setting.makhoaks)
            Case 8
                kq = Kamava.DeleteCard()
            Case 9
                kq = hune.DeleteCard(setting.makhoaks)
            Case 10
                kq = adel.DeleteCard(setting.makhoaks)
            Case 11
                kq = hunev30.DeleteCard(setting.makhoaks)
            Case 12
                kq = elock.DeleteCard(setting.makhoaks)
            Case 13
                kq = MFDLL.DeleteCard(setting.makhoaks)
        End Select
        Return kq
    End Function
    ''' <summary>
    ''' Reads the card into mathe. Only lock types 5, 6 and 7 also pass setting.makhoaks, and lock
    ''' type 10 uses rdCard.
    ''' </summary>
    Public Function docthe(ByRef mathe As String) As Boolean
        Dim kq As Boolean = False
        Select Case setting.loaikhoatu
            Case 1
                kq = Hlock2.ReadCard(mathe)
            Case 2
                kq = Hlock.ReadCard(mathe)
            Case 3
                kq = HPlock.readcard(mathe)
            Case 4
                kq = Betechlock.readcard(mathe)
            Case 5
                kq = orbitan.readcard(setting.makhoaks, mathe)
            Case 6
                kq = thlock.readcard(setting.makhoaks, mathe)
            Case 7
                kq = mangotech.readcard(setting.makhoaks, mathe)
            Case 8
                kq = Kamava.readcard(mathe)
            Case 9
                kq = hune.readcard(mathe)
            Case 10
                kq = adel.rdCard(mathe)
            Case 11
                kq = hunev30.readcard(mathe)
            Case 12
                kq = elock.ReadCard(mathe)
            Case 13
                kq = MFDLL.readcard(mathe)
        End Select
        Return kq
    End Function
End Module
