Option Compare Text
Imports MySql.Data.MySqlClient
''' <summary>
''' Holds one row of table khach in public fields. Instances are built from arguments or loaded by
''' key. The shared methods read, write and delete rows and send changed rows to a remote table
''' whose name carries the license.lic.idonline prefix.
''' </summary>
Public Class khach
    ''' <summary>
    ''' Shared counter of rows waiting to go to the remote table. Every local update adds one, and
    ''' Update_online resets it to the pending row count and subtracts one per row it sends. It has
    ''' no As clause, so it is an Object that starts at 1, which makes the first Update_online call
    ''' query the table.
    ''' </summary>
    Public Shared runonline = 1
    Public cmnd As String
    Public hoten As String
    Public diachi As String
    Public email, dienthoai, gioitinh, quoctich, ghichu, sovisa, nguoitiepnhan, nghenghiep, custom As String
    Public makhach, manhomkhach As Integer
    Public ngaycap, ngaysinh, thoihanvisa, tamtrutu, tamtruden As DateTime
    Public daily, nhacungcap, khachhang As Boolean
    ''' <summary>
    ''' Copies every argument into its field as given. It does no database work, so this is the way
    ''' to build an object for Insert or Update when all values are known.
    ''' </summary>
    Sub New(ByVal cmnd As String, ByVal hoten As String, ByVal diachi As String, ByVal email As String, ByVal dienthoai As String, ByVal gioitinh As String, ByVal quoctich As String, ByVal ghichu As String, ByVal sovisa As String, ByVal nguoitiepnhan As String, ByVal nghenghiep As String, ByVal makhach As Integer, ByVal ngaycap As DateTime, ByVal ngaysinh As DateTime, ByVal thoihanvisa As DateTime, ByVal tamtrutu As DateTime, ByVal tamtruden As DateTime, ByVal daily As Boolean, ByVal nhacungcap As Boolean, ByVal khachhang As Boolean, ByVal custom As String, ByVal manhomkhach As Integer)
        Me.cmnd = cmnd
        Me.hoten = hoten
        Me.dienthoai = dienthoai
        Me.diachi = diachi
        Me.nghenghiep = nghenghiep
        Me.email = email
        Me.gioitinh = gioitinh
        Me.quoctich = quoctich
        Me.ghichu = ghichu
        Me.sovisa = sovisa
        Me.nguoitiepnhan = nguoitiepnhan
        Me.makhach = makhach
        Me.ngaycap = ngaycap
        Me.ngaysinh = ngaysinh
        Me.thoihanvisa = thoihanvisa
        Me.tamtruden = tamtruden
        Me.tamtrutu = tamtrutu
        Me.daily = daily
        Me.khachhang = khachhang
        Me.nhacungcap = nhacungcap
        Me.custom = custom
        Me.manhomkhach = manhomkhach
    End Sub

    ''' <summary>
    ''' Minimal form: sogiayto goes into cmnd, the other text fields become empty, and the dates get
    ''' the default DateTime value. The flags mark a customer only, and the group is 1. makhach
    ''' stays 0 until Insert assigns it.
    ''' </summary>
    Sub New(hoten As String, ByVal sogiayto As String, ByVal dienthoai As String, ByVal diachi As String, nghenghiep As String)
        Me.hoten = hoten
        Me.dienthoai = dienthoai
        Me.cmnd = sogiayto
        Me.diachi = diachi
        Me.nghenghiep = nghenghiep
        email = ""
        gioitinh = ""
        quoctich = ""
        ghichu = ""
        sovisa = ""
        nguoitiepnhan = ""
        ngaycap = Nothing
        ngaysinh = Nothing
        thoihanvisa = Nothing
        tamtruden = Nothing
        tamtrutu = Nothing
        daily = False
        khachhang = True
        nhacungcap = False
        custom = ""
        manhomkhach = 1
    End Sub
    ''' <summary>
    ''' Maps booking data onto a customer. mabooking is stored as the document number. The address
    ''' joins three parts with spaces, for example diachi "12 Main", city "Hue", state "TT" gives
    ''' "12 Main Hue TT". The postal code goes into ghichu behind a label, and Country becomes
    ''' quoctich.
    ''' </summary>
    Sub New(ByVal mabooking As String, ByVal hoten As String, ByVal email As String, ByVal dienthoai As String, ByVal diachi As String, ByVal city As String, ByVal state As String, ByVal postalcode As String, ByVal Country As String)
        Me.hoten = hoten
        Me.dienthoai = dienthoai
        Me.cmnd = mabooking
        Me.diachi = diachi + " " + city + " " + state
        nghenghiep = ""
        Me.email = email
        gioitinh = ""
        quoctich = Country
        ghichu = "potalcode : " & postalcode
        sovisa = ""
        nguoitiepnhan = ""
        ngaycap = Nothing
        ngaysinh = Nothing
        thoihanvisa = Nothing
        tamtruden = Nothing
        tamtrutu = Nothing
        daily = False
        khachhang = True
        nhacungcap = False
        custom = ""
        manhomkhach = 1

    End Sub

    ''' <summary>
    ''' Loads the customer through filltb, so the column indexes follow that select list: 1 is
    ''' cmnd_passport through 21 is custom. Rows(0) throws when no customer has this key.
    ''' </summary>
    Sub New(ByVal makhach As Integer)

        Dim table = filltb(" where makhach = " & makhach)
        Me.makhach = makhach
        Me.cmnd = table.Rows(0).Item(1).ToString
        Me.hoten = table.Rows(0).Item(2).ToString
        Me.dienthoai = table.Rows(0).Item(3).ToString
        Me.diachi = table.Rows(0).Item(4).ToString
        Me.nghenghiep = table.Rows(0).Item(5).ToString
        ' Date columns are read inside Try because a NULL value cannot convert to DateTime. On
        ' failure the field keeps its default value.
        Try
            Me.ngaycap = table.Rows(0).Item(6)
        Catch ex As Exception

        End Try
        Try
            Me.ngaysinh = table.Rows(0).Item(7)
        Catch ex As Exception

        End Try

        Me.email = table.Rows(0).Item(8).ToString
        Me.gioitinh = table.Rows(0).Item(9).ToString
        Me.ghichu = table.Rows(0).Item(10).ToString
        Me.quoctich = table.Rows(0).Item(11).ToString
        Me.sovisa = table.Rows(0).Item(12).ToString
        Try
            Me.thoihanvisa = table.Rows(0).Item(13)
        Catch ex As Exception

        End Try

        Me.nguoitiepnhan = table.Rows(0).Item(14).ToString
        Try
            Me.tamtrutu = table.Rows(0).Item(15)
        Catch ex As Exception

        End Try
        Try
            Me.tamtruden = table.Rows(0).Item(16)
        Catch ex As Exception

        End Try

        ' The text form of each flag is turned into a Boolean by Visual Basic conversion.
        ' "True"/"False" and numeric text convert, and other text throws.
        Me.khachhang = table.Rows(0).Item(17).ToString
        Me.nhacungcap = table.Rows(0).Item(18).ToString
        Me.daily = table.Rows(0).Item(19).ToString
        Me.manhomkhach = Cac_ham_dung_chung.strtoint(table.Rows(0).Item(20).ToString)
        Me.custom = table.Rows(0).Item(21).ToString
    End Sub

    ''' <summary>
    ''' True when filltb finds at least one row for the key. The row's contents are not used.
    ''' </summary>
    Public Shared Function kiemtra(ByVal makhach As Integer) As Boolean
        If filltb(" where makhach = " & makhach).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns makhach of the first row with this document number, or 0 when there is none. Single
    ''' quotes are doubled, so O'Neil becomes O''Neil inside the SQL literal.
    ''' </summary>
    Shared Function kiemtra_cancuoc(ByVal sogiayto As String) As Integer
        Dim _table As DataTable = db.filltb("select makhach from khach where cmnd_passport = '" & Replace(sogiayto, "'", "''") & "'")
        If _table.Rows.Count > 0 Then
            Return _table.Rows(0).Item("makhach")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the group id as text, or an empty string when the key does not exist.
    ''' </summary>
    Shared Function returnmanhomkhach(ByVal makhach As Integer) As String
        Dim table = db.filltb("select manhomkhach from khach where makhach = " & makhach)
        If table.Rows.Count > 0 Then
            Return table.Rows(0).Item(0).ToString
        End If
        Return ""
    End Function
    ''' <summary>
    ''' wheresql is appended verbatim, so it must be empty or a complete where clause. Only the key
    ''' and one display column come back, for list binding.
    ''' </summary>
    Shared Function fillconbobox(ByVal wheresql As String) As DataTable
        Return db.filltb("select makhach , hoten from khach " & wheresql)
    End Function
    Shared Function fillconboboxsgt(ByVal wheresql As String) As DataTable
        Return db.filltb("select makhach , cmnd_passport from khach " & wheresql)
    End Function
    ''' <summary>
    ''' DBtype 0 selects TOP 100 syntax, and any other type uses LIMIT 100. Both return the newest
    ''' 100 customers by makhach. The column order is what the loading constructor's numeric indexes
    ''' rely on.
    ''' </summary>
    Public Shared Function filltb() As DataTable
        If db.DBtype = 0 Then
            Return db.filltb("select top 100 makhach as [Mã khách], cmnd_passport as [Số giấy tờ], hoten as [Họ tên], dienthoai as [Điện thoại], diachi as [Địa chỉ], nghenghiep as [Nghề nghiệp],ngaycap as [Ngày cấp giấy tờ], ngaysinh as [Ngày sinh], email as [Hộp thư], gioitinh as [Giới tính], ghichu as [Ghi chú], quoctich as [Quốc tịch], sovisa as [Số visa], thoihanvisa as [Thời hạn Visa], nguoitiepnhan as [Người tiếp nhận], tamtrutu as [Tạm trú từ ], tamtruden as [Tạm trú đến], khachhang as [Khách hàng], nhacungcap as [Nhà cung cấp], daily as [Đại lý], manhomkhach as [Mã Nhóm], custom from khach order by makhach desc")
        Else
            Return db.filltb("select makhach as [Mã khách], cmnd_passport as [Số giấy tờ], hoten as [Họ tên], dienthoai as [Điện thoại], diachi as [Địa chỉ], nghenghiep as [Nghề nghiệp],ngaycap as [Ngày cấp giấy tờ], ngaysinh as [Ngày sinh], email as [Hộp thư], gioitinh as [Giới tính], ghichu as [Ghi chú], quoctich as [Quốc tịch], sovisa as [Số visa], thoihanvisa as [Thời hạn Visa], nguoitiepnhan as [Người tiếp nhận], tamtrutu as [Tạm trú từ ], tamtruden as [Tạm trú đến], khachhang as [Khách hàng], nhacungcap as [Nhà cung cấp], daily as [Đại lý], manhomkhach as [Mã Nhóm], custom from khach  order by makhach desc limit 100")
        End If

    End Function

    ''' <summary>
    ''' Same query and column order as the parameterless form, with wheresql placed between the
    ''' table name and the ordering. The row cap of 100 still applies.
    ''' </summary>
    Shared Function filltb(ByVal wheresql As String) As DataTable
        If db.DBtype = 0 Then
            Return db.filltb("select top 100 makhach as [Mã khách], cmnd_passport as [Số giấy tờ], hoten as [Họ tên], dienthoai as [Điện thoại], diachi as [Địa chỉ], nghenghiep as [Nghề nghiệp],ngaycap as [Ngày cấp giấy tờ], ngaysinh as [Ngày sinh], email as [Hộp thư], gioitinh as [Giới tính], ghichu as [Ghi chú], quoctich as [Quốc tịch], sovisa as [Số visa], thoihanvisa as [Thời hạn Visa], nguoitiepnhan as [Người tiếp nhận], tamtrutu as [Tạm trú từ ], tamtruden as [Tạm trú đến], khachhang as [Khách hàng], nhacungcap as [Nhà cung cấp], daily as [Đại lý], manhomkhach as [Mã Nhóm], custom from khach " & wheresql & " order by makhach desc")
        Else
            Return db.filltb("select makhach as [Mã khách], cmnd_passport as [Số giấy tờ], hoten as [Họ tên], dienthoai as [Điện thoại], diachi as [Địa chỉ], nghenghiep as [Nghề nghiệp],ngaycap as [Ngày cấp giấy tờ], ngaysinh as [Ngày sinh], email as [Hộp thư], gioitinh as [Giới tính], ghichu as [Ghi chú], quoctich as [Quốc tịch], sovisa as [Số visa], thoihanvisa as [Thời hạn Visa], nguoitiepnhan as [Người tiếp nhận], tamtrutu as [Tạm trú từ ], tamtruden as [Tạm trú đến], khachhang as [Khách hàng], nhacungcap as [Nhà cung cấp], daily as [Đại lý], manhomkhach as [Mã Nhóm], custom from khach " & wheresql & " order by makhach desc limit 100")
        End If
    End Function

    ''' <summary>
    ''' Differs from filltb: manhomkhach is left out, so custom moves to index 20, and the online
    ''' state column is added. Update_online reads these positions.
    ''' </summary>
    Shared Function filltbonline(ByVal wheresql As String) As DataTable
        If db.DBtype = 0 Then
            Return db.filltb("select top 100 makhach as [Mã khách], cmnd_passport as [Số giấy tờ], hoten as [Họ tên], dienthoai as [Điện thoại], diachi as [Địa chỉ], nghenghiep as [Nghề nghiệp],ngaycap as [Ngày cấp giấy tờ], ngaysinh as [Ngày sinh], email as [Hộp thư], gioitinh as [Giới tính], ghichu as [Ghi chú], quoctich as [Quốc tịch], sovisa as [Số visa], thoihanvisa as [Thời hạn Visa], nguoitiepnhan as [Người tiếp nhận], tamtrutu as [Tạm trú từ ], tamtruden as [Tạm trú đến], khachhang as [Khách hàng], nhacungcap as [Nhà cung cấp], daily as [Đại lý], custom, online from khach " & wheresql & " order by makhach desc")
        Else
            Return db.filltb("select makhach as [Mã khách], cmnd_passport as [Số giấy tờ], hoten as [Họ tên], dienthoai as [Điện thoại], diachi as [Địa chỉ], nghenghiep as [Nghề nghiệp],ngaycap as [Ngày cấp giấy tờ], ngaysinh as [Ngày sinh], email as [Hộp thư], gioitinh as [Giới tính], ghichu as [Ghi chú], quoctich as [Quốc tịch], sovisa as [Số visa], thoihanvisa as [Thời hạn Visa], nguoitiepnhan as [Người tiếp nhận], tamtrutu as [Tạm trú từ ], tamtruden as [Tạm trú đến], khachhang as [Khách hàng], nhacungcap as [Nhà cung cấp], daily as [Đại lý], custom, online from khach " & wheresql & " order by makhach desc limit 100")
        End If
    End Function


    ''' <summary>
    ''' Removes the local row first, then the remote copy limited to this license's online id. When
    ''' the remote delete reports False, the table name and where clause are handed to xoa.Insert.
    ''' </summary>
    Public Shared Sub Delete(ByVal makhach As Integer)
        db.runquery("delete from khach where makhach = " & makhach)
        If dbonline.runquery_online("delete from  " & license.lic.idonline & "_khach where makhach = " & makhach & " and online = " & license.lic.idonline) = False Then
            xoa.Insert(" khach ", " where makhach = " & makhach)
        End If


    End Sub

    Public Function Insert() As Integer
        makhach = db.queryinsertreturnID("insert into khach (cmnd_passport, hoten, diachi, email, dienthoai, gioitinh, quoctich, ghichu, sovisa, nguoitiepnhan, nghenghiep, custom, daily, nhacungcap, khachhang, ngaysinh, ngaycap, thoihanvisa, tamtrutu, tamtruden, online, manhomkhach) values (@str1,  @str2, @str3, @str4, @str5, @str6, @str7, @str8, @str9, @str10, @str11, @str12 , " & daily & ", " & nhacungcap & ", " & khachhang & ", @datetime1, @datetime2, @datetime3, @datetime4, @datetime5, 0, " & manhomkhach & " )",
                                          New String() {cmnd, hoten, diachi, email, dienthoai, gioitinh, quoctich, ghichu, sovisa, nguoitiepnhan, nghenghiep, custom},
                                          {ngaysinh, ngaycap, thoihanvisa, tamtrutu, tamtruden})
        Return makhach
    End Function
    ''' <summary>
    ''' Same parameter order as Insert, keyed by makhach. iif(online=0,0,1) keeps a never-uploaded
    ''' row at 0 so it is later inserted remotely. Any other row becomes 1, so its remote copy is
    ''' updated.
    ''' </summary>
    Public Sub Update()
        db.runquery("update khach set cmnd_passport = @str1, hoten = @str2, diachi = @str3, email = @str4, dienthoai = @str5, gioitinh = @str6, quoctich = @str7, ghichu = @str8, sovisa = @str9, nguoitiepnhan = @str10, nghenghiep = @str11, custom = @str12, daily =  " & daily & ", nhacungcap =  " & nhacungcap & ", khachhang =  " & khachhang & ", ngaysinh = @datetime1, ngaycap = @datetime2, thoihanvisa = @datetime3, tamtrutu = @datetime4, tamtruden = @datetime5, online = iif(online=0,0,1), manhomkhach = " & manhomkhach & " where makhach = " & makhach, New String() {cmnd, hoten, diachi, email, dienthoai, gioitinh, quoctich, ghichu, sovisa, nguoitiepnhan, nghenghiep, custom},
                   {ngaysinh, ngaycap, thoihanvisa, tamtrutu, tamtruden})
        ' Raising the counter lets the runonline > 0 check in Update_online pass.
        runonline += 1
        Upload()
    End Sub


    ''' <summary>
    ''' Sets only the supplier flag and leaves the other flags as they are. It marks the row for
    ''' upload the same way Update does.
    ''' </summary>
    Public Shared Sub UpdateNCC(ByVal makhach As Integer)
        db.runquery("update khach set nhacungcap = true, online = iif(online=0,0,1) where makhach = " & makhach)
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub UpdateKH(ByVal makhach As Integer)
        db.runquery("update khach set khachhang = true, online = iif(online=0,0,1) where makhach = " & makhach)
        runonline += 1
        Upload()
    End Sub

    Public Shared Sub UpdateDL(ByVal makhach As Integer)
        db.runquery("update khach set daily = true, online = iif(online=0,0,1) where makhach = " & makhach)
        runonline += 1
        Upload()
    End Sub
    ''' <summary>
    ''' Runs on a background thread started by Upload. It reads up to 100 rows whose online state is
    ''' not 2. State 1 updates the remote row, and any other state inserts it with the local makhach
    ''' as key. A row is set to 2 only after the remote call succeeds, so failed rows are retried on
    ''' a later call. For example, with 3 pending rows and 2 successes, runonline ends at 1. Any
    ''' exception logs the last key reached and stops the loop.
    ''' </summary>
    Shared Sub Update_online()
        Dim j = 0
        Try
            If runonline > 0 Then
                Dim _table = filltbonline(" where online <> 2")
                runonline = _table.Rows.Count
                If _table.Rows.Count > 0 Then
                    For i = 0 To _table.Rows.Count - 1
                        ' j holds the current key for the remote SQL and for the error log.
                        j = _table.Rows(i).Item(0).ToString
                        Dim cmnd = _table.Rows(i).Item(1).ToString
                        Dim hoten = _table.Rows(i).Item(2).ToString
                        Dim dienthoai = _table.Rows(i).Item(3).ToString
                        Dim diachi = _table.Rows(i).Item(4).ToString
                        Dim nghenghiep = _table.Rows(i).Item(5).ToString
                        Dim ngaycap As DateTime = Nothing
                        Try
                            ngaycap = _table.Rows(i).Item(6)
                        Catch ex As Exception

                        End Try
                        Dim ngaysinh As DateTime = Nothing
                        Try
                            ngaysinh = _table.Rows(i).Item(7)
                        Catch ex As Exception

                        End Try
                        Dim email = _table.Rows(i).Item(8).ToString
                        Dim gioitinh = _table.Rows(i).Item(9).ToString
                        Dim ghichu = _table.Rows(i).Item(10).ToString
                        Dim quoctich = _table.Rows(i).Item(11).ToString
                        Dim sovisa = _table.Rows(i).Item(12).ToString
                        Dim thoihanvisa As DateTime = Nothing
                        Try
                            thoihanvisa = _table.Rows(i).Item(13)
                        Catch ex As Exception

                        End Try
                        Dim tamtrutu As DateTime = Nothing
                        Dim nguoitiepnhan = _table.Rows(i).Item(14).ToString
                        Try
                            tamtrutu = _table.Rows(i).Item(15)
                        Catch ex As Exception

                        End Try
                        Dim tamtruden As DateTime = Nothing

                        Try
                            tamtruden = _table.Rows(i).Item(16)
                        Catch ex As Exception

                        End Try
                        Dim khachhang = _table.Rows(i).Item(17).ToString
                        Dim nhacungcap = _table.Rows(i).Item(18).ToString
                        Dim daily = _table.Rows(i).Item(19).ToString
                        Dim custom = _table.Rows(i).Item(20).ToString
                        ' State 1 means the remote row already exists, because Update keeps a
                        ' never-uploaded row at 0.
                        If _table.Rows(i).Item("online") = 1 Then
                            Dim sql = "update " & license.lic.idonline & "_khach set cmnd_passport = @str1, hoten = @str2, diachi = @str3, email = @str4, dienthoai = @str5, gioitinh = @str6, quoctich = @str7, ghichu = @str8, sovisa = @str9, nguoitiepnhan = @str10, nghenghiep = @str11, custom = @str12, daily =  " & daily & ", nhacungcap =  " & nhacungcap & ", khachhang =  " & khachhang & ", ngaysinh = @datetime1, ngaycap = @datetime2, thoihanvisa = @datetime3, tamtrutu = @datetime4, tamtruden = @datetime5 where makhach = " & j & " and online = " & license.lic.idonline
                            If dbonline.runquery_online(sql, New String() {cmnd, hoten, diachi, email, dienthoai, gioitinh, quoctich, ghichu, sovisa, nguoitiepnhan, nghenghiep, custom},
                   {ngaysinh, ngaycap, thoihanvisa, tamtrutu, tamtruden}) = True Then
                                ' Marking the row as uploaded comes after the remote success, so a
                                ' failed send leaves it pending.
                                db.runquery("update khach set online = 2 where makhach = " & j)
                                runonline -= 1
                            End If
                        Else
                            Dim sql = "insert into " & license.lic.idonline & "_khach (makhach, cmnd_passport, hoten, diachi, email, dienthoai, gioitinh, quoctich, ghichu, sovisa, nguoitiepnhan, nghenghiep, custom, daily, nhacungcap, khachhang, ngaysinh, ngaycap, thoihanvisa, tamtrutu, tamtruden, online) values ( " & j & ",@str1,  @str2, @str3, @str4, @str5, @str6, @str7, @str8, @str9, @str10, @str11, @str12 , " & daily & ", " & nhacungcap & ", " & khachhang & ", @datetime1, @datetime2, @datetime3, @datetime4, @datetime5, " & license.lic.idonline & " )"
                            If dbonline.runquery_online(sql, New String() {cmnd, hoten, diachi, email, dienthoai, gioitinh, quoctich, ghichu, sovisa, nguoitiepnhan, nghenghiep, custom},
                  {ngaysinh, ngaycap, thoihanvisa, tamtrutu, tamtruden}) = True Then
                                db.runquery("update khach set online = 2 where makhach = " & j)
                                runonline -= 1
                            End If
                        End If
                    Next
                End If
                _table = Nothing
            End If
        Catch ex As Exception
            Cac_ham_dung_chung.ghilog(" Lỗi upload khach makhach : " & j)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless setting.kiemtraupload is true. Each call starts a new thread and returns
    ''' without waiting for the upload.
    ''' </summary>
    Shared Sub Upload()
        If setting.kiemtraupload Then
            Dim _thread As New System.Threading.Thread(AddressOf Update_online)
            _thread.Start()
        End If
    End Sub
End Class
