Option Compare Text
''' <summary>
''' Holds the program-wide configuration as public module fields and fills them from the `setting`
''' table, plus a few lookup tables. `laythongtinnhanghi` reads the table once, ordered by id. It
''' picks each value by row position and by column index 2, 3 or 4, and turns it into a flag,
''' number, date or text with the helper functions. Text files in the startup folder can override
''' some values. At the end it loads the display and translation tables and calls
''' `server.StartServer`. The `Update_*` subs write a single column back for one id. `chucnang`
''' answers per-feature questions from `machucnang_setting`, so its answers reflect the table only
''' after the loader has run; until then every field holds its initializer value.
''' </summary>
Module setting
    Public timerdonphong As Integer, thoigiantrongio As Integer, thoigiantre As Integer
    Public codekhachhang As String = ""
    Public chedoonline As Boolean, trial As Boolean
    Public mailngay As Boolean, mailtuan As Boolean, mailthang As Boolean, mailngay_chot As String, mailtuan_chot As String, mailthang_chot As String
    Public mailngay_gui As DateTime, mailtuan_gui As DateTime, mailthang_gui As DateTime
    Public mailgui As String, mailnhan As String, giaodien As String, tennhanghi As String, diachinn As String, sdt As String, camon As String, cauchao As String
    Public inhoadon As Boolean, xemtruocin As Boolean, donphongsach As Boolean
    Public intamtinh As Boolean
    Public tichhopLED As Boolean
    Public layvat As Boolean
    Public inorder As Boolean
    Public macdinhinorder As Boolean
    ''' <summary>
    ''' Declared without `As`, so this module field is typed `Object`, because `Option Infer` does
    ''' not apply to fields; the same holds for `hightline`, `idmaster`, `datphongsom`, the `view*`
    ''' fields and the later untyped fields.
    ''' </summary>
    Public nhatkykhach = False
    Public sobanin As Integer = 1
    Public sapxep As Integer
    Public ngaydungthu As DateTime
    Public congCOM As String = ""
    Public solanquet As Integer = 50
    Public tudongnhan1000 As Boolean = True
    Public giodatphong As Integer = 12
    Public songaydatphong As Integer = 3
    Public chonthoigian_index As Integer = 1
    Public chondate1 As Date
    Public chondate2 As Date
    Public tudongchebien As Boolean = True
    'hien thi
    Public cl01 As String, cl02 As String, cl11 As String, cl12 As String, cl31 As String, cl32 As String, cl41 As String, cl42 As String, cl51 As String, cl52 As String, cl61 As String, cl62 As String
    Public ht11 As String, ht12 As String, ht21 As String, ht22 As String, ht31 As String, ht32 As String, ht41 As String, ht42 As String, ht51 As String, ht52 As String, ht71 As String, ht72 As String
    Public kst1 As String, kst2 As String
    Public chitiethoadon As Boolean = False
    Public tudongketthuctrangthaidonphongpm As Boolean = True
    ''' <summary>
    ''' Width and height pairs: index 0 is read from column 2 and index 1 from column 3 of row 50
    ''' (row 51 for `itemsizethugon`); the initializers match the fallbacks passed to `strtoint`
    ''' there.
    ''' </summary>
    Public itemsizechitiet() As Integer = {176, 168}
    Public itemsizethugon() As Integer = {130, 150}
    Public hightline = 30
    Public idmaster = 1
    Public datphongsom = 12, datphongmuon = 24, phongsaptra = 0
    Public dbvesion As String, dbonlineversion As String
    Public dtitemtext As DataTable
    Public dtitemsize As DataTable
    Public dtitemtitle As DataTable, dtitemimagealign As DataTable, dtitemimagesize As DataTable, dtitemtitlealign As DataTable
    Public dttrangthai As DataTable
    Public quydoidonvi As Boolean = False
    Public txtdatphong As String, txtdatphongtooltip As String
    Public txtphongdango As String, txtphongdangotooltip As String
    Public txtphongdatra As String, txtphongdatratooltip As String
    Public txtphongleo As String, txtphongleotooltip As String
    Public txtphongledatra As String, txtphongledatratooltip As String
    Public maunendp0 As String, mauchudp0 As String, maunendp1 As String, mauchudp1 As String, maunendp2 As String, mauchudp2 As String
    Public celldpheght As Integer = 60, celldpwidth As Integer = 150
    Public ckbviewphongle As Boolean = False, ckbviewphongdatra As Boolean = False
    Public timespace As Integer = 24
    Public viewphong = True, viewloaiphong = False, viewtong = True
    Public dtngonngu As DataTable
    Public kyhieungonngu As String = "vi"
    Public loaitien As String = "VNĐ", formattien As String = "đ"
    Public formatdatetime As String = "HH:mm dd/MM/yy"
    Public nhantien As Integer = 1000
    Public tattrekaraoke As Integer = 0
    Public tattrehotel As Integer = 0
    Public chuoiphantachgiokaraoke As String
    Public tuychonphantachgiokara As Boolean = False
    Public lockho As Boolean = False
    Public goiygia As Boolean = False
    Public guimailgiaoca As Boolean = False
    Public giamtruchitiet As Boolean = False
    Public tudongtinhgiavon As Boolean = False
    Public tudongtinhgiavongsp As Boolean = False
    Public boquadonphong As Boolean = False
    Public chophepdoubleclick As Boolean = True
    Public upload_tenks As Integer = 0
    Public upload_ipks As Integer = 1
    Public ipremote As String
    Public iplocal As String
    Public chuoi_mysql As String
    Public guimailthutien As Boolean = False
    Public suatiengiaoca As Boolean = True
    Public thanhkhoankhigiaoca = False
    Public baobanphongluu As Boolean = False
    Public donphongluu As Boolean = False
    Public suaphongluu As Boolean = False
    Public phanloaidonphong As Boolean = False
    Public loaikhoatu As Integer = 0
    Public idkhoaks As String = ""
    Public makhoaks As String = ""
    Public portkhoatu As Integer = 0
    Public mochot As Boolean = True
    Public hienthicotdoanhthu As String = ""
    Public tathengiodonphong As Boolean = False
    Public gioihaninhoadon As Integer
    Public lochanghettrongkho As Boolean = False
    Public suaghichu As Boolean = False
    Public timeupdatepanel As Double = 1
    Public locdichvutheotheloai As Boolean = False
    Public thoigiansuagiahd As Integer = 30
    Public luuintamtinh As Boolean = False
    Public chophepbanam As Boolean = True
    Public ghinhieuthe As Boolean = False
    Public tudongtraphong As Integer = 0
    Public baocaotheotime_nhanphong As Boolean = False
    Public machucnang_setting As String = ""
    ''' <summary>
    ''' VB array bounds are inclusive, so this is a 10 by 10 grid of images, indexed 0 to 9 in each
    ''' dimension.
    ''' </summary>
    Public img(9, 9) As Drawing.Image
    ''' <summary>
    ''' Members take the values 0 to 8 in declaration order; these are the positions `chucnang`
    ''' looks up in `machucnang_setting`.
    ''' </summary>
    Public Enum type_chucnang
        giatheosonguoi
        giaothoidiem
        thuedo
        quanlyquy
        tichdiem
        mavach
        ota
        thietbiphu
        setkhomau
    End Enum
    ''' <summary>
    ''' A feature is off only when its character in `machucnang_setting` is "0"; any other character
    ''' turns it on. When the string is too short to cover the index, positions 4 to 7 (`tichdiem`,
    ''' `mavach`, `ota`, `thietbiphu`) default to off and all others to on. Example: with "101",
    ''' index 1 gives False, index 5 gives False (default) and index 8 gives True.
    ''' </summary>
    Function chucnang(ByVal int As Integer) As Boolean
        If machucnang_setting.Length > int Then
            If machucnang_setting.Substring(int, 1) = "0" Then Return False Else Return True
        Else
            If int = 4 Or int = 5 Or int = 6 Or int = 7 Then Return False Else Return True
        End If
    End Function
    Public Sub laythongtinnhanghi()
        ' Every read below picks rows by position in this id-ordered result, not by id. The table
        ' must therefore hold at least 99 rows (row 98 is read) and at least five columns, or the
        ' indexer throws.
        Dim dtsetting As DataTable = db.filltb("select * from setting order by id")

        ' With `Option Strict Off` the cell text is converted implicitly to `Integer`, so
        ' non-numeric text raises an `InvalidCastException` here and stops the load; the same
        ' applies at the `thoigiantrongio` and `thoigiantre` assignments.
        timerdonphong = dtsetting.Rows(0).Item(2).ToString
        solandonphongsachtoida = strtoint(dtsetting.Rows(0).Item(4).ToString)
        ' A cell value of "1" gives True and anything else, including an empty cell, gives False;
        ' `get_boolean_default` instead treats empty as "1".
        intamtinh = get_boolean(dtsetting, 0, 3, True)
        thoigiantrongio = dtsetting.Rows(1).Item(2).ToString
        codekhachhang = dtsetting.Rows(1).Item(3).ToString
        gettimeonine = get_boolean_default(dtsetting, 1, 4, True)
        mailngay = get_boolean(dtsetting, 2, 4, True)
        mailngay_chot = dtsetting.Rows(2).Item(2).ToString
        mailngay_gui = strtodatetime(dtsetting.Rows(2).Item(3).ToString, DateTime.MinValue)
        mailtuan = get_boolean(dtsetting, 3, 4, True)
        mailtuan_chot = dtsetting.Rows(3).Item(2).ToString
        mailtuan_gui = strtodatetime(dtsetting.Rows(3).Item(3).ToString, DateTime.MinValue)
        mailthang = get_boolean(dtsetting, 4, 4, True)
        mailthang_chot = dtsetting.Rows(4).Item(2).ToString
        mailthang_gui = strtodatetime(dtsetting.Rows(4).Item(3).ToString, DateTime.MinValue)
        donphongsach = get_boolean(dtsetting, 5, 2, True)
        mailgui = dtsetting.Rows(6).Item(2).ToString
        Dim b As New Raltavik.mahoa
        Try
            ' Any exception during decoding is swallowed, so `gmail_token_refresh` keeps its
            ' previous value, which is empty on the first load.
            gmail_token_refresh = b.GiaiMa(dtsetting.Rows(6).Item(3).ToString, 4055, 5989)
        Catch ex As Exception
        End Try
        mailnhan = dtsetting.Rows(7).Item(2).ToString
        giaodien = dtsetting.Rows(8).Item(2).ToString

        ' Comparing the cell text with the number 0 converts the text to a number, so "0" and
        ' "0.0" both count as zero. If the cell is non-zero, or either file exists, the trial flag
        ' in `license` is cleared.
        If dtsetting.Rows(9).Item(2).ToString <> 0 Or System.IO.File.Exists(Application.StartupPath & "\license.lic") Or System.IO.File.Exists(Application.StartupPath & "\key.txt") Then
            license.dangdungthu = False
            ' Stores 1 through id 9 while the read above used row position 9. The next load then
            ' passes on the cell alone, provided ids line up with positions.
            If dtsetting.Rows(9).Item(2).ToString = 0 Then update_value1(9, 1)
        End If
        tennhanghi = dtsetting.Rows(10).Item(2).ToString
        diachinn = dtsetting.Rows(11).Item(2).ToString
        sdt = dtsetting.Rows(12).Item(2).ToString
        chedoonline = get_boolean(dtsetting, 14, 2, True)
        xemtruocin = get_boolean(dtsetting, 16, 2, True)
        nhatkykhach = get_boolean(dtsetting, 16, 4, True)
        inhoadon = get_boolean(dtsetting, 17, 3, True)
        ' `TryParse` leaves `sobanin` at 0 on failure, so the explicit reset to 1 is what keeps
        ' the copy count from being zero.
        If Not Integer.TryParse(dtsetting.Rows(17).Item(4).ToString, sobanin) Then sobanin = 1
        thoigiantre = dtsetting.Rows(18).Item(2).ToString

        ' A missing or malformed value starts the trial date now. The date is saved before the
        ' dialog opens, so the dialog runs only on the load that first finds the value unparsable.
        If Not DateTime.TryParseExact(dtsetting.Rows(20).Item(2).ToString, "HH:mm dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, ngaydungthu) Then
            ngaydungthu = Now
            update_value1(20, ngaydungthu.ToString("HH:mm dd/MM/yyyy"))
            My.Forms.frmthongtinks.ShowDialog()
            My.Forms.frmthongtinks.Dispose()
        End If

        dbvesion = dtsetting.Rows(24).Item(2).ToString
        dbonlineversion = dtsetting.Rows(24).Item(3).ToString

        ' A `com.txt` file in the startup folder takes precedence over the stored port; only its
        ' first line is used. The same pattern applies to `comled.txt`, `idmaster.txt`,
        ' `makhoaks.txt` and `phankhu.txt`.
        If IO.File.Exists(Application.StartupPath & "\com.txt") Then
            Using sr As New System.IO.StreamReader(Application.StartupPath & "\com.txt")
                congCOM = sr.ReadLine
            End Using
        Else
            congCOM = dtsetting.Rows(25).Item(2).ToString
        End If

        ' `strtoint` receives 50 as its second argument, which matches the field's initializer.
        solanquet = strtoint(dtsetting.Rows(26).Item(2).ToString, 50)
        tudongnhan1000 = get_boolean_default(dtsetting, 27, 3, True)
        ckbviewphongle = get_boolean(dtsetting, 27, 2, True)
        ckbviewphongdatra = get_boolean(dtsetting, 28, 2, True)
        timespace = strtoint(dtsetting.Rows(29).Item(2).ToString)

        ' A zero or negative time span falls back to 24.
        If timespace <= 0 Then
            timespace = 24
        End If

        giodatphong = strtoint(dtsetting.Rows(30).Item(2).ToString)

        ' Accepts hours 1 to 23 only; for example, a stored 0 or 24 becomes 12.
        If giodatphong <= 0 Or giodatphong >= 24 Then
            giodatphong = 12
        End If
        songaydatphong = strtoint(dtsetting.Rows(30).Item(3).ToString)
        ' A zero or negative day count falls back to 3.
        If songaydatphong <= 0 Then
            songaydatphong = 3
        End If

        chondate1 = strtodatetime(dtsetting.Rows(31).Item(2).ToString, frmMAIN.ngaygio)
        chondate2 = strtodatetime(dtsetting.Rows(31).Item(3).ToString, frmMAIN.ngaygio)
        chonthoigian_index = strtoint(dtsetting.Rows(31).Item(4).ToString)
        celldpwidth = strtoint(dtsetting.Rows(32).Item(2).ToString, 100)
        celldpheght = strtoint(dtsetting.Rows(32).Item(3).ToString, 50)

        tichhopLED = get_boolean(dtsetting, 33, 2, True)
        If IO.File.Exists(Application.StartupPath & "\comled.txt") Then
            Using sr As New System.IO.StreamReader(Application.StartupPath & "\comled.txt")
                LED.comLED = sr.ReadLine
            End Using

        Else
            LED.comLED = dtsetting.Rows(33).Item(3).ToString
        End If

        camon = dtsetting.Rows(33).Item(4).ToString

        tudongchebien = get_boolean(dtsetting, 34, 2, True)

        'sắp xếp
        sapxep = strtoint(dtsetting.Rows(34).Item(3).ToString)
        ' Keeps the sort mode in the range 0 to 7; for example, 9 or -1 becomes 0.
        If sapxep > 7 Or sapxep < 0 Then
            sapxep = 0
        End If

        cl01 = dtsetting.Rows(35).Item(2).ToString
        cl02 = dtsetting.Rows(35).Item(3).ToString

        cl11 = dtsetting.Rows(36).Item(2).ToString
        cl12 = dtsetting.Rows(36).Item(3).ToString

        cl31 = dtsetting.Rows(37).Item(2).ToString
        cl32 = dtsetting.Rows(37).Item(3).ToString

        cl41 = dtsetting.Rows(38).Item(2).ToString
        cl42 = dtsetting.Rows(38).Item(3).ToString

        cl51 = dtsetting.Rows(39).Item(2).ToString
        cl52 = dtsetting.Rows(39).Item(3).ToString

        cl61 = dtsetting.Rows(40).Item(2).ToString
        cl62 = dtsetting.Rows(40).Item(3).ToString

        kst1 = dtsetting.Rows(41).Item(2).ToString
        kst2 = dtsetting.Rows(41).Item(3).ToString

        ht11 = dtsetting.Rows(42).Item(2).ToString
        ht12 = dtsetting.Rows(42).Item(3).ToString

        ht21 = dtsetting.Rows(43).Item(2).ToString
        ht22 = dtsetting.Rows(43).Item(3).ToString

        ht31 = dtsetting.Rows(44).Item(2).ToString
        ht32 = dtsetting.Rows(44).Item(3).ToString

        ht41 = dtsetting.Rows(45).Item(2).ToString
        ht42 = dtsetting.Rows(45).Item(3).ToString

        ht51 = dtsetting.Rows(46).Item(2).ToString
        ht52 = dtsetting.Rows(46).Item(3).ToString

        ht71 = dtsetting.Rows(47).Item(2).ToString
        ht72 = dtsetting.Rows(47).Item(3).ToString

        chitiethoadon = get_boolean(dtsetting, 48, 2, True)
        ' Under `Option Compare Text` this match ignores case, so "NONE" also switches the flag
        ' off. Nothing here sets it back to True, so reloading in the same session keeps it False
        ' even after the cell changes.
        If dtsetting.Rows(48).Item(3).ToString = "none" Then tudongketthuctrangthaidonphongpm = False
        cauchao = dtsetting.Rows(48).Item(4).ToString

        itemsizechitiet(0) = strtoint(dtsetting.Rows(50).Item(2).ToString, 176)
        itemsizechitiet(1) = strtoint(dtsetting.Rows(50).Item(3).ToString, 168)

        itemsizethugon(0) = strtoint(dtsetting.Rows(51).Item(2).ToString, 130)
        itemsizethugon(1) = strtoint(dtsetting.Rows(51).Item(3).ToString, 150)

        hightline = strtoint(dtsetting.Rows(52).Item(2).ToString, 30)

        If IO.File.Exists(Application.StartupPath & "\idmaster.txt") Then
            Using sr As New System.IO.StreamReader(Application.StartupPath & "\idmaster.txt")
                ' `idmaster` is `Object`, so after this line it holds the file's first line as a
                ' `String` rather than the initial integer 1.
                idmaster = sr.ReadLine
            End Using
        End If

        datphongsom = strtoint(dtsetting.Rows(53).Item(2).ToString, 12)
        datphongmuon = strtoint(dtsetting.Rows(53).Item(3).ToString, 12)
        quydoidonvi = get_boolean(dtsetting, 54, 4, True)

        ' Each label and tooltip passes through `kytuxuongdong`, which turns a 4-character tag
        ' after "<" into a line break.
        txtdatphong = kytuxuongdong(dtsetting.Rows(54).Item(2).ToString)
        txtdatphongtooltip = kytuxuongdong(dtsetting.Rows(54).Item(3).ToString)

        txtphongdango = kytuxuongdong(dtsetting.Rows(55).Item(2).ToString)
        txtphongdangotooltip = kytuxuongdong(dtsetting.Rows(55).Item(3).ToString)

        txtphongdatra = kytuxuongdong(dtsetting.Rows(56).Item(2).ToString)
        txtphongdatratooltip = kytuxuongdong(dtsetting.Rows(56).Item(3).ToString)

        txtphongleo = kytuxuongdong(dtsetting.Rows(57).Item(2).ToString)
        txtphongleotooltip = kytuxuongdong(dtsetting.Rows(57).Item(3).ToString)

        txtphongledatra = kytuxuongdong(dtsetting.Rows(58).Item(2).ToString)
        txtphongledatratooltip = kytuxuongdong(dtsetting.Rows(58).Item(3).ToString)


        maunendp0 = dtsetting.Rows(59).Item(2).ToString
        mauchudp0 = dtsetting.Rows(59).Item(3).ToString

        maunendp1 = dtsetting.Rows(60).Item(2).ToString
        mauchudp1 = dtsetting.Rows(60).Item(3).ToString

        maunendp2 = dtsetting.Rows(61).Item(2).ToString
        mauchudp2 = dtsetting.Rows(61).Item(3).ToString

        phongsaptra = strtoint(dtsetting.Rows(62).Item(2).ToString)

        viewphong = get_boolean(dtsetting, 63, 2, True)
        viewloaiphong = get_boolean(dtsetting, 63, 3, True)
        viewtong = get_boolean(dtsetting, 63, 4, True)

        'tiền tệ- ngày giờ
        loaitien = dtsetting.Rows(64).Item(2).ToString
        formattien = dtsetting.Rows(64).Item(3).ToString
        ' Overwrites the initial 1000 even when the cell is empty, in which case the result
        ' depends on what `strtoint` returns for empty text.
        nhantien = strtoint(dtsetting.Rows(64).Item(4).ToString)
        formatdatetime = dtsetting.Rows(65).Item(2).ToString
        kyhieungonngu = dtsetting.Rows(65).Item(3).ToString
        ' Passing False inverts the mapping: a cell value of "1" gives False and any other value
        ' gives True.
        tuychonphantachgiokara = get_boolean(dtsetting, 65, 4, False)

        tattrekaraoke = strtoint(dtsetting.Rows(66).Item(2).ToString)
        chuoiphantachgiokaraoke = dtsetting.Rows(66).Item(3).ToString
        tattrehotel = strtoint(dtsetting.Rows(66).Item(4).ToString)

        lockho = get_boolean(dtsetting, 67, 2, True)
        guimailgiaoca = get_boolean(dtsetting, 68, 2, True)
        goiygia = get_boolean(dtsetting, 69, 2, True)
        giamtruchitiet = get_boolean(dtsetting, 69, 3, True)
        ' `get_boolean_default` with False: "1" or an empty cell gives False, and any other text
        ' gives True.
        kogiamgiathuedo = get_boolean_default(dtsetting, 69, 4, False)
        layvat = get_boolean(dtsetting, 70, 2, True)
        inorder = get_boolean(dtsetting, 71, 2, True)
        macdinhinorder = get_boolean(dtsetting, 71, 3, True)
        tudongtinhgiavon = get_boolean(dtsetting, 72, 2, True)
        tudongtinhgiavongsp = get_boolean(dtsetting, 72, 3, True)

        boquadonphong = get_boolean(dtsetting, 73, 2, True)
        chophepdoubleclick = get_boolean_default(dtsetting, 73, 3, True)

        ipremote = dtsetting.Rows(74).Item(2).ToString
        iplocal = dtsetting.Rows(74).Item(3).ToString
        upload_tenks = strtoint(dtsetting.Rows(74).Item(4).ToString)
        chuoi_mysql = dtsetting.Rows(75).Item(2).ToString
        upload_ipks = strtoint(dtsetting.Rows(75).Item(4).ToString)
        suatiengiaoca = get_boolean(dtsetting, 76, 2, True)
        thanhkhoankhigiaoca = get_boolean(dtsetting, 76, 3, True)
        guimailthutien = get_boolean(dtsetting, 76, 4, True)


        donphongluu = get_boolean(dtsetting, 77, 2, True)
        baobanphongluu = get_boolean(dtsetting, 77, 3, True)
        phanloaidonphong = get_boolean(dtsetting, 77, 4, True)
        suaphongluu = get_boolean(dtsetting, 78, 2, True)

        ' `gioihaninhoadon` is an `Integer`, so the `Double` is rounded implicitly with ties to
        ' even; for example, 2.5 becomes 2 and 3.5 becomes 4.
        gioihaninhoadon = strtodouble(dtsetting.Rows(78).Item(3).ToString)
        idkhoaks = dtsetting.Rows(78).Item(2).ToString
        ' `giocheckout` is changed only when the cell has text; otherwise it keeps its initial 12
        ' or a value from an earlier load. The same conditional pattern applies to
        ' `timeupdatepanel`, `ipsever` and `port` below.
        If dtsetting.Rows(78).Item(4).ToString <> "" Then giocheckout = strtoint(dtsetting.Rows(78).Item(4).ToString)

        loaikhoatu = strtoint(dtsetting.Rows(79).Item(2).ToString)

        If IO.File.Exists(Application.StartupPath & "\makhoaks.txt") Then
            Using sr As New System.IO.StreamReader(Application.StartupPath & "\makhoaks.txt")
                makhoaks = sr.ReadLine
            End Using
        Else
            makhoaks = dtsetting.Rows(79).Item(3).ToString
        End If

        portkhoatu = strtoint(dtsetting.Rows(79).Item(4).ToString)


        hienthicotdoanhthu = dtsetting.Rows(80).Item(2).ToString
        tathengiodonphong = get_boolean(dtsetting, 80, 3, True)
        mochot = get_boolean(dtsetting, 80, 4, True)
        suaghichu = get_boolean(dtsetting, 81, 2, True)
        If dtsetting.Rows(81).Item(3).ToString <> "" Then timeupdatepanel = strtodouble(dtsetting.Rows(81).Item(3).ToString)
        locdichvutheotheloai = get_boolean(dtsetting, 81, 4, True)
        thoigiansuagiahd = strtoint(dtsetting.Rows(82).Item(2).ToString)
        luuintamtinh = get_boolean(dtsetting, 82, 3, True)

        chophepbanam = get_boolean_default(dtsetting, 82, 4, True)
        ghinhieuthe = get_boolean(dtsetting, 83, 2, True)
        tudongtraphong = strtoint(dtsetting.Rows(83).Item(3).ToString)
        baocaotheotime_nhanphong = get_boolean(dtsetting, 83, 4, True)

        machucnang_setting = dtsetting.Rows(84).Item(3).ToString

        kiemtoandem = get_boolean(dtsetting, 85, 2, True)
        mocchot_kiemtoandem = strtoint(dtsetting.Rows(85).Item(3).ToString)
        thoigiankiemtoangannhat = strtodatetime(dtsetting.Rows(85).Item(4).ToString, DateTime.MinValue)

        tabsingleline = get_boolean(dtsetting, 86, 2, True)
        tudongbackup = get_boolean_default(dtsetting, 87, 2, True)
        ' Enforces a floor of 60: a stored 30 or an empty cell gives 60, while 90 stays 90.
        thoigianbackup = Math.Max(strtoint(dtsetting.Rows(87).Item(3).ToString), 60)

        suagiakaraokethucong = get_boolean(dtsetting, 87, 4, True)
        khoiphucchebientudong = get_boolean(dtsetting, 88, 2, True)

        tralaihangcosoluong = get_boolean(dtsetting, 88, 3, True)
        tudongtraphongmassage = get_boolean(dtsetting, 89, 3, True)
        nhaydenhetgiomassa = get_boolean(dtsetting, 89, 4, True)
        thoigianclosetraphong = strtoint(dtsetting.Rows(90).Item(2).ToString)
        tudongbaobanphongluu = get_boolean(dtsetting, 90, 3, True)

        inhoadontheochungloai = get_boolean(dtsetting, 91, 2, True)
        chuyenphongtheotime = get_boolean_default(dtsetting, 91, 3, True)
        chuyenphongtheotien = get_boolean_default(dtsetting, 91, 4, True)

        zalo_user_id = dtsetting.Rows(92).Item(2).ToString
        tenksrutgon = dtsetting.Rows(92).Item(3).ToString

        If dtsetting.Rows(93).Item(2).ToString <> "" Then ipsever = dtsetting.Rows(93).Item(2).ToString
        If dtsetting.Rows(93).Item(3).ToString <> "" Then port = dtsetting.Rows(93).Item(3).ToString

        timexemphong = strtoint(dtsetting.Rows(94).Item(2).ToString)

        chuoitichdiem = dtsetting.Rows(94).Item(3).ToString

        kiemtraghichu = get_boolean_default(dtsetting, 94, 4, True)
        xuatpdf = get_boolean_default(dtsetting, 95, 2, False)
        khoahangcafesauintamtinh = get_boolean(dtsetting, 95, 3, True)
        poscafe = get_boolean(dtsetting, 95, 4, True)

        ota_user = dtsetting.Rows(96).Item(2).ToString
        ota_pass = dtsetting.Rows(96).Item(3).ToString
        ota_token = dtsetting.Rows(96).Item(4).ToString

        ota_hotelid = dtsetting.Rows(97).Item(2).ToString
        ota_hotelauthkey = dtsetting.Rows(97).Item(3).ToString
        ' When parsing fails, `ota_hansudung` becomes `Nothing`, which for `Date` is the type's
        ' default value rather than a missing value.
        If Not DateTime.TryParseExact(dtsetting.Rows(97).Item(4).ToString, "HH:mm dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, ota_hansudung) Then
            ota_hansudung = Nothing
        End If

        posnhahang = get_boolean(dtsetting, 98, 4, True)


        ' Disposed only after the last positional read; any cell read after this point would have
        ' to come from a new query.
        dtsetting.Dispose()

        If IO.File.Exists(Application.StartupPath & "\phankhu.txt") Then
            Using sr As New System.IO.StreamReader(Application.StartupPath & "\phankhu.txt")
                phankhu = strtoint(sr.ReadLine)
            End Using
        Else
            ' Without the file, the area number is reset to 0 on each load instead of keeping an
            ' earlier value.
            phankhu = 0
        End If

        ' These lookup tables replace any earlier instances on each call; the old instances are
        ' not disposed here.
        dtitemtitle = db.filltb("select * from itemtitle")
        dtitemtext = db.filltb("select * from itemtext")
        dtitemsize = db.filltb("select * from itemsize")
        dtitemimagealign = db.filltb("select * from itemimagealign")
        dtitemimagesize = db.filltb("select * from itemimagesize")
        dtitemtitlealign = db.filltb("select * from itemtitlealign")
        dttrangthai = db.filltb("select * from trangthai")
        dtngonngu = db.filltb("select * from dich")
        ' Runs as the last step, so every field above, including `ipsever`, `port` and `phankhu`,
        ' is already loaded when it is called.
        server.StartServer()
    End Sub
    ''' <summary>
    ''' `hang` is the row position and `cot` the column index. The result is `true_1` when the cell
    ''' text is exactly "1", otherwise its negation. A `DBNull` cell yields empty text and therefore
    ''' the negation.
    ''' </summary>
    Private Function get_boolean(ByVal dt As DataTable, ByVal hang As Integer, ByVal cot As Integer, ByVal true_1 As Boolean) As Boolean
        If dt.Rows(hang).Item(cot).ToString = "1" Then
            Return true_1
        Else
            Return Not true_1
        End If
    End Function
    ''' <summary>
    ''' Same as `get_boolean`, but an empty cell, including `DBNull`, also yields `true_1`. This
    ''' lets a missing value behave as the switched-on default.
    ''' </summary>
    Private Function get_boolean_default(ByVal dt As DataTable, ByVal hang As Integer, ByVal cot As Integer, ByVal true_1 As Boolean) As Boolean
        If dt.Rows(hang).Item(cot).ToString = "1" Or dt.Rows(hang).Item(cot).ToString = "" Then
            Return true_1
        Else
            Return Not true_1
        End If
    End Function
    ''' <summary>
    ''' Splits on "&lt;", drops the first four characters of every piece after the first, and joins
    ''' the trimmed pieces with CRLF. Example: "Dat&lt;br/&gt;phong" splits into "Dat" and
    ''' "br/&gt;phong", and gives "Dat", a line break, then "phong". Pieces shorter than four
    ''' characters are kept whole, so "a&lt;b" gives "a", a line break, then "b".
    ''' </summary>
    Public Function kytuxuongdong(ByVal str As String) As String
        Dim s As String() = str.Split("<")
        Dim kq As String = ""
        If s.Length > 0 Then
            For i As Integer = 0 To s.Length - 1
                If i > 0 Then
                    If s(i).Length >= 4 Then s(i) = s(i).Substring(4, s(i).Length - 4)
                    kq &= vbCrLf & s(i).Trim
                Else
                    kq &= s(i).Trim
                End If
            Next
        End If
        Return kq
    End Function
    Public Sub Update_value1(ByVal id As Integer, ByVal value1 As String)
        db.runquery("update setting set value1 = @str where id = " & id, value1)
    End Sub
    Public Sub Update_value2(ByVal id As Integer, ByVal value2 As String)
        db.runquery("update setting set value2 = @str where id = " & id, value2)
    End Sub
    Public Sub Update_dk(ByVal id As Integer, ByVal dk As String)
        db.runquery("update setting set dk = @str where id = " & id, dk)
    End Sub
    ''' <summary>
    ''' `dk` becomes part of the SQL text itself rather than a parameter, so the caller must pass
    ''' text that forms a valid SQL value on its own, such as a number.
    ''' </summary>
    Public Sub Update_dk2(ByVal id As Integer, ByVal dk As String)
        db.runquery("update setting set dk = " & dk & " where id = " & id)
    End Sub
    ''' <summary>
    ''' These fields are declared after the loader, but module field order does not affect
    ''' initialization; each starts at its initializer until `laythongtinnhanghi` assigns it.
    ''' </summary>
    Public kiemtraupload As Boolean = False
    Public kiemtoandem As Boolean = False
    Public mocchot_kiemtoandem As Integer = 0
    Public thoigiankiemtoangannhat As Date
    Public tabsingleline As Boolean = False
    Public tudongbackup As Boolean = True
    Public thoigianbackup As Integer = 60
    Public suagiakaraokethucong As Boolean = False
    Public khoiphucchebientudong As Boolean = False
    Public tralaihangcosoluong As Boolean = False
    Public tudongtraphongmassage As Boolean = False
    Public nhaydenhetgiomassa As Boolean = False
    Public tudongbaobanphongluu As Boolean = False
    Public inhoadontheochungloai As Boolean = True
    Public phankhu As Integer = 0
    Public chuyenphongtheotime = True
    Public chuyenphongtheotien = True
    Public zalo_user_id = ""
    Public tenksrutgon = ""
    ''' <summary>
    ''' Filled from column 4 of row 0 at the start of the loader.
    ''' </summary>
    Public solandonphongsachtoida As Integer = 0
    Public ipsever = "127.0.0.1"
    Public port = "1234"
    Public timexemphong = 0
    Public giocheckout = 12
    Public kogiamgiathuedo As Boolean = False
    Public kiemtraghichu As Boolean = False
    Public xuatpdf As Boolean = False
    Public khoahangcafesauintamtinh = False
    Public poscafe = False
    Public posnhahang = False
    Public ismove = False

    ''' <summary>
    ''' Receives the decoded value of row 6, column 3; it stays empty if decoding throws.
    ''' </summary>
    Public gmail_token_refresh As String = ""
    Public ota_token As String
    Public ota_hotelid As String
    Public ota_hotelauthkey As String
    Public ota_user As String
    Public ota_pass As String
    Public ota_hansudung As Date
    Public gettimeonine As Boolean = True
    Public chuoitichdiem As String
    Public thoigianclosetraphong As Integer = 0
End Module
