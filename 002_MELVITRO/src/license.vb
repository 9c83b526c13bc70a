Option Compare Text
Imports System.IO

''' <summary>
''' Licence state of this copy. lic holds the licence row: read from license.lic (written by
''' active.save_license), or the trial licence while setting row 9 is 0 and neither license.lic nor
''' key.txt exists (setting.laythongtinnhanghi clears dangdungthu otherwise).
''' </summary>
Module license
    ''' <summary>
    ''' Until checklicense runs, and when no valid licence is found, lic is an empty licence: no
    ''' rooms, no category, no hardware, no card lock, no online id.
    ''' </summary>
    Public lic As active = New active("", "", "0", "", 0, "", 0, 0, 0, 0, 0, 0, 0, "", "", "")
    ''' <summary>
    ''' Business type from the file quanlychinh: 0 hotel, 1 billiards, 2 karaoke, 3 restaurant,
    ''' 4 cafe, 5 massage.
    ''' </summary>
    Public quanlychinh As Integer = 0
    Public dangdungthu As Boolean = True
    ''' <summary>
    ''' Backup service of an activated licence (field 10 of license.lic).
    ''' </summary>
    Public service As Boolean = False
    ''' <summary>
    ''' Set when the licence or the trial is out of date or blocked: hw_on then asks for a key.
    ''' </summary>
    Public khoaphanmem As Boolean = False

    ''' <summary>
    ''' Length of the trial in days, counted from its start (setting row 20, written on the first
    ''' run). The code keeps the start date but names no length: 30 days is this build's choice.
    ''' </summary>
    Public Const songaydungthu As Integer = 30
    ''' <summary>
    ''' The code names no room count for the trial, so the trial does not cap the tiles.
    ''' </summary>
    Public Const sophongdungthu As Integer = Integer.MaxValue

    ''' <summary>
    ''' Trial licence: the rooms of the business type in quanlychinh, valid songaydungthu days from
    ''' the trial start (setting row 20). No hardware, card lock or online id.
    ''' </summary>
    Public Function lic_dungthu() As active
        Dim loaiquanly As String = New String("0"c, 10)
        If quanlychinh >= 0 And quanlychinh < 10 Then
            loaiquanly = loaiquanly.Substring(0, quanlychinh) & "1" & loaiquanly.Substring(quanlychinh + 1)
        End If
        Dim hethan As DateTime = setting.ngaydungthu.Date.AddDays(songaydungthu)
        Return New active("", idmay(), "0", hethan.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), sophongdungthu, loaiquanly, 0, 0, 0, 0, 0, 0, 0, "", "", "")
    End Function

    ''' <summary>
    ''' Reads license.lic the way active.save_license writes it: the text is encoded with mahoa
    ''' (2129, 6667) and holds, separated by ';': 0 ngay (dd/MM/yyyy), 1 phancung, 2 time, 3 idmay,
    ''' 4 sophong, 5 idonline, 6 block, 7 thoihan, 8 solanactive, 9 server, 10 service, 11
    ''' khoaphanmem, 12 loaiquanly, 13 key, 14 mamay, 15 khoatu, 16 custom. A licence written on
    ''' another machine (idmay) is not taken. Returns True when lic was replaced.
    ''' </summary>
    Public Function doclicense() As Boolean
        Dim duongdan As String = Application.StartupPath & "\license.lic"
        If Not File.Exists(duongdan) Then Return False
        Try
            Dim mh As New Raltavik.mahoa
            Dim s As String() = mh.GiaiMa(File.ReadAllText(duongdan).Trim, 2801, 6667).Split(";")
            If s.Length < 17 Then Return False
            If s(3) <> idmay() Then Return False
            Dim ngay As DateTime
            If Not DateTime.TryParseExact(s(0), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, ngay) Then
                DateTime.TryParseExact(s(0).Replace(".", "/").Replace("-", "/"), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, ngay)
            End If
            Dim custom As String = String.Join(";", s, 16, s.Length - 16)
            lic = New active(s(13), s(3), strtoint(s(5)).ToString, ngay.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), strtoint(s(4)), s(12), strtoint(s(8)),
                             strtoint(s(6)), strtoint(s(7)), strtoint(s(1)), strtoint(s(2)), strtoint(s(9)), strtoint(s(15)), s(14), "", custom)
            service = (s(10) = "1")
            khoaphanmem = (s(11) = "1")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Key saved by the last activation, or "" when key.txt is missing.
    ''' </summary>
    Public Function dockey() As String
        Dim duongdan As String = Application.StartupPath & "\key.txt"
        If Not File.Exists(duongdan) Then Return ""
        Try
            Return File.ReadAllText(duongdan).Trim
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Id of this machine, kept in the licence as idmay: the MD5 of the machine name and the
    ''' address of the first network card that has one.
    ''' </summary>
    Public Function idmay() As String
        Dim mac As String = ""
        Try
            For Each nic As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                If nic.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Loopback Then
                    mac = nic.GetPhysicalAddress().ToString
                    If mac <> "" Then Exit For
                End If
            Next
        Catch ex As Exception
        End Try
        Return Raltavik.mahoa.md5(Environment.MachineName & mac).Substring(0, 16).ToUpper
    End Function

    ''' <summary>
    ''' Expiry of the licence in use: lic.ngay (set by the licence server at activation), or the
    ''' trial end.
    ''' </summary>
    Public Function ngayhethan() As DateTime
        Return lic.ngay
    End Function

    ''' <summary>
    ''' True when the licence is blocked on the server, when it or the trial is out of date, or when
    ''' there is no licence at all (not a trial and no valid license.lic).
    ''' </summary>
    Public Function isBlock() As Boolean
        Return isBlock(Now)
    End Function
    Public Function isBlock(ByVal homnay As DateTime) As Boolean
        If lic.block <> 0 Then Return True
        If dangdungthu = False And (lic.key Is Nothing OrElse lic.key = "") Then Return True
        If ngayhethan() < homnay.Date Then Return True
        Return False
    End Function

    ''' <summary>
    ''' OTA links (booking fetch, free-room upload) need an activated licence and the OTA feature
    ''' on in the settings (setting row 84, digit 6).
    ''' </summary>
    Public Function ota() As Boolean
        Return dangdungthu = False And khoaphanmem = False And setting.chucnang(setting.type_chucnang.ota)
    End Function

    ''' <summary>
    ''' Card locks are part of the licence (khoatu).
    ''' </summary>
    Public Function tichhopkhoatu() As Boolean
        Return lic.khoatu <> 0 And khoaphanmem = False
    End Function

    ''' <summary>
    ''' Asks the licence database again for the key in key.txt. When the key still belongs to this
    ''' machine the licence file is written again. Returns the message to show.
    ''' </summary>
    Public Function check_license_internet() As String
        Dim key As String = dockey()
        If key = "" Then Return dich("Chưa có mã bản quyền")
        If Not IsConnectedToInternet() Then Return dich("Không có kết nối internet. Vui lòng thử lại sau")
        Dim a As New active(key)
        If a.key Is Nothing Then Return dich("Không kết nối được máy chủ bản quyền. Vui lòng thử lại sau")
        If a.key = "" Then Return dich("Mã bản quyền không đúng")
        If a.block <> 0 Then Return dich("Mã bản quyền đã bị khóa")
        If a.idmay <> idmay() Then Return dich("Mã bản quyền đã được kích hoạt trên máy khác")
        a.save_license()
        doclicense()
        Return dich("Cập nhật bản quyền thành công")
    End Function
End Module
