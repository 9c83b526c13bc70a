' Drives a card encoder through the native libDriverWrapper library to write, read and erase guest
' key cards. initializeUSB creates a driver reference once and keeps it in the shared dref, which
' each card call passes to the driver. readcard, writecard and DeleteCard run setup only while the
' module flag initkhoathetu is 0, then make one driver call. A negative result releases dref and
' at once tries to create a new one. Successful reads and writes return a code built from the
' card's end time and room fields.
Option Compare Text
Imports System.Threading
Public Class Kamava
 ''' <summary>
 ''' Passed ByRef to the native driver, so the declaration order and Int32 size of these fields are
 ''' the layout it reads and fills; do not reorder or retype them.
 ''' </summary>
 Public Structure CardInfo
        Public nCardType As Int32
        ' begin date and time
        Public BeginYear As Int32
        Public BeginMonth As Int32
        Public BeginDay As Int32
        Public BeginHour As Int32
        Public BeginMinute As Int32
        Public BeginNum As Int32    'Sequence number begin
        ' access rights for this card
        Public nBuildingID As Int32 'building number
        Public nFloorID As Int32    'floor number
        Public nRoomID As Int32     'room number
        Public isReportLost As Int32    'report status
        ' end date and time
        Public EndYear As Int32
        Public EndMonth As Int32
        Public EndDay As Int32
        Public EndHour As Int32
        Public EndMinute As Int32
        'reserved for futrue use
        Public Reserved1 As Int32
        Public Reserved2 As Int32
        'Options, low 8 bits for lane, high for lift
        'caution, for certain card (universal card), this should be set to 0xFE00 for Rooms matching
        Public Options As Int32
    End Structure
 ''' <summary>
 ''' The methods below treat any negative return from a card function as failure, and zero or more
 ''' as success.
 ''' </summary>
 Public Declare Function GetLastErrno Lib "libDriverWrapper.dll" () As Int32
Public Declare Function DestroyGuestCard Lib "libDriverWrapper.dll" (ByVal dref As Int32) As Int32
Public Declare Function ReadCardInfo Lib "libDriverWrapper.dll" (ByVal dref As Int32, ByRef ci As CardInfo) As Int32
Public Declare Function CreateGuestCard Lib "libDriverWrapper.dll" (ByVal dref As Int32, ByRef ci As CardInfo) As Int32
Public Declare Function DriverCreate Lib "libDriverWrapper.dll" ( _
     ByVal pinCode As String, _
     ByVal regCode As String, _
     ByVal portName As String, _
     ByVal flags As Int32) As Int32
Public Declare Sub DriverRefDeallocate Lib "libDriverWrapper.dll" (ByVal dref As Int32)
''' <summary>
''' Zero means no driver reference yet. Once DriverCreate returns nonzero, the reference is kept
''' until a failed card read, write or erase releases it so a new one can be created.
''' </summary>
Public Shared dref As Int32 = 0
''' <summary>
''' Returns True at once when dref is already nonzero. Otherwise it creates dref from the configured
''' codes and a port name, such as "COM3" when setting.portkhoatu is 3, and returns False if the
''' driver returns 0.
''' </summary>
Public Shared Function initializeUSB() As Boolean
    If dref = 0 Then
        'used to find out which USB key contains the driver
        dref = DriverCreate(setting.idkhoaks, setting.makhoaks, "COM" & setting.portkhoatu, 0)
        ' Lets the Windows Forms message loop run so the UI stays responsive after the blocking
        ' native call.
        System.Windows.Forms.Application.DoEvents()
        If dref = 0 Then
            Return False
        End If
        Return True
    End If
    Return True
End Function
Public Shared Function readcard(ByRef mathe As String) As Boolean
    If initkhoathetu = 0 Then
        If Not initializeUSB() Then
            Return False
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(500)
        ' Once this is set, later calls skip initializeUSB and the 500 ms settle delay. If a later
        ' reset fails, dref stays 0 while this flag stays 1.
        initkhoathetu = 1
    End If
    Dim ci As CardInfo = New CardInfo()
    Dim num As Int32 = ReadCardInfo(dref, ci)
    If num >= 0 Then
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(500)
        ' Joins the end date and room numbers with no separators or zero padding, so a month of 1
        ' and a day of 5 contribute "15".
        mathe = ci.EndYear & ci.EndMonth & ci.EndDay & ci.EndHour & ci.EndMinute & ci.nBuildingID & ci.nFloorID & ci.nRoomID
        Return True
    Else
        ' Releasing and recreating the reference lets the next call start with a fresh driver. The
        ' result of initializeUSB is not checked, so the method still returns False.
        If dref <> 0 Then
            DriverRefDeallocate(dref)
            dref = 0
        End If
        initializeUSB()
    End If
    Return False
End Function
Public Shared Function writecard(ByVal makhoaks As String, ByVal makhoaphong As String, ByVal sttkhoa As String, ByVal dtin As Date, ByVal dtout As Date, ByVal stt As Int32, ByRef mathe As String) As Boolean
    If initkhoathetu = 0 Then
        If Not initializeUSB() Then
            Return False
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(500)
        initkhoathetu = 1
    End If
    Dim ci As CardInfo = New CardInfo()
    ci.BeginYear = dtin.Year
    ci.BeginMonth = dtin.Month
    ci.BeginDay = dtin.Day
    ci.BeginHour = dtin.Hour
    ci.BeginMinute = dtin.Minute
    ' Millisecond is 0 to 999, so the begin sequence number differs between cards issued in the
    ' same minute.
    ci.BeginNum = dtin.Millisecond
    ' makhoaphong must have at least seven characters or Substring throws; "0102015" splits into
    ' "01" for the building, "02" for the floor and "015" for the room before strtoint.
    ci.nBuildingID = strtoint(makhoaphong.Substring(0, 2))
    ci.nFloorID = strtoint(makhoaphong.Substring(2, 2))
    ci.nRoomID = strtoint(makhoaphong.Substring(4, 3))
    ci.isReportLost = 0
    ci.EndYear = dtout.Year
    ci.EndMonth = dtout.Month
    ci.EndDay = dtout.Day
    ci.EndHour = dtout.Hour
    ci.EndMinute = dtout.Minute
    ci.Reserved1 = 0
    ci.Reserved2 = 0
    ci.Options = 0
    Dim num As Int32 = CreateGuestCard(dref, ci)
    System.Windows.Forms.Application.DoEvents()
    System.Threading.Thread.Sleep(500)
    ' Same code shape as readcard, built from the values just written rather than read back from
    ' the card.
    If num >= 0 Then
        mathe = ci.EndYear & ci.EndMonth & ci.EndDay & ci.EndHour & ci.EndMinute & ci.nBuildingID & ci.nFloorID & ci.nRoomID
        Return True
    Else
        If dref <> 0 Then
            DriverRefDeallocate(dref)
            dref = 0
        End If
        initializeUSB()
    End If
    Return False
End Function
Public Shared Function DeleteCard() As Boolean
    If initkhoathetu = 0 Then
        If Not initializeUSB() Then
            Return False
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(500)
        initkhoathetu = 1
    End If
    Dim num As Int32 = DestroyGuestCard(dref)
    If num >= 0 Then
        Return True
    Else
        If dref <> 0 Then
            DriverRefDeallocate(dref)
            dref = 0
        End If
        initializeUSB()
    End If
    Return False
End Function
End Class
