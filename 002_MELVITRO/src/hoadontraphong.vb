' Keeps the hoa_don_tra_phong table in step with its records and mirrors local changes to an
' online copy. Instances hold one row's columns. They are either loaded by invoice number or built
' from values and then written with Insert. Shared methods look rows up, sum payments, relink
' rows, set tt and delete rows. Each local insert or update leaves the row's online column at 0
' for a new row or 1 for a changed one, adds to the shared runonline counter and calls Upload.
' When enabled, Upload runs Update_online on a background thread, which pushes every row whose
' online is not 2 and then sets it to 2.
Option Compare Text

Public Class hoadontraphong
    ''' <summary>
    ''' Shared count of pending uploads. Each write adds one, and Update_online does nothing while
    ''' it is zero or below. That method then resets it to the number of unsynced rows and subtracts
    ''' one per row accepted remotely. Starting at 1 makes the first Update_online call check the
    ''' table.
    ''' </summary>
    Public Shared runonline = 1
    Public sohoadon, mathuephong, ghichu, nhanvien, mangoaite, sohoadon2 As String
    Public tt As Boolean
    Public tienthanhtoan, tienphong, tiendichvu, dattruoc, tongtien, no, malohang, vat, quydoi, makhach, madatphong, tlhd As Integer
    Public thoigian As Date

    ''' <summary>
    ''' Only stores the values given, with no database access; Insert must be called to persist
    ''' them.
    ''' </summary>
    Public Sub New(ByVal sohoadon As String, ByVal mathuephong As String, ByVal ghichu As String, ByVal nhanvien As String, ByVal mangoaite As String, ByVal sohoadon2 As String, ByVal tienthanhtoan As Integer, ByVal tienphong As Integer, ByVal tiendichvu As Integer, ByVal dattruoc As Integer, ByVal tongtien As Integer, ByVal no As Integer, ByVal malohang As Integer, ByVal vat As Integer, ByVal quydoi As Integer, ByVal makhach As Integer, ByVal madatphong As Integer, ByVal thoigian As Date, ByVal tt As Boolean, ByVal tlhd As Integer)
        Me.sohoadon = sohoadon
        Me.mathuephong = mathuephong
        Me.ghichu = ghichu
        Me.nhanvien = nhanvien
        Me.mangoaite = mangoaite
        Me.sohoadon2 = sohoadon2
        Me.tienthanhtoan = tienthanhtoan
        Me.tienphong = tienphong
        Me.tiendichvu = tiendichvu
        Me.dattruoc = dattruoc
        Me.tongtien = tongtien
        Me.no = no
        Me.malohang = malohang
        Me.vat = vat
        Me.quydoi = quydoi
        Me.makhach = makhach
        Me.madatphong = madatphong
        Me.thoigian = thoigian
        Me.tt = tt
        Me.tlhd = tlhd
    End Sub


    Public Sub New(ByVal sohoadon As String)
        Me.sohoadon = sohoadon

        ' Matches the exact invoice number, and if several rows share it, the newest date wins.
        ' The row must exist, because Rows(0) on an empty result throws; kiemtra can check first.
        ' Columns are read by position, so the table's column order must match these indexes, and
        ' position 19 is not read.
        Dim a As DataTable = filltb("select * from hoa_don_tra_phong where so_hoa_don = '" & chuoisql(sohoadon) & "' order by date desc")
        Me.mathuephong = a.Rows(0)(1).ToString()
        Me.tienthanhtoan = strtoint(a.Rows(0)(2).ToString())
        Me.thoigian = CDate(a.Rows(0)(3))
        Me.tienphong = strtoint(a.Rows(0)(4).ToString())
        Me.ghichu = a.Rows(0)(5).ToString()
        Me.nhanvien = a.Rows(0)(6).ToString()
        Me.tt = CBool(a.Rows(0)(7))
        Me.tiendichvu = strtoint(a.Rows(0)(8).ToString())
        Me.dattruoc = strtoint(a.Rows(0)(9).ToString())
        Me.tongtien = strtoint(a.Rows(0)(10).ToString())
        Me.no = strtoint(a.Rows(0)(11).ToString())
        Me.malohang = strtoint(a.Rows(0)(12).ToString())
        Me.vat = strtoint(a.Rows(0)(13).ToString())
        Me.quydoi = strtoint(a.Rows(0)(14).ToString())
        Me.mangoaite = a.Rows(0)(15).ToString()
        Me.makhach = strtoint(a.Rows(0)(16).ToString())
        Me.sohoadon2 = a.Rows(0)(17).ToString()
        Me.madatphong = strtoint(a.Rows(0)(18).ToString())
        tlhd = strtoint(a.Rows(0)(20).ToString())
    End Sub


    Public Sub Insert()

        ' @str1 to @str6 are bound in order to the string array and @datetime1 to thoigian, while
        ' the numbers are written inline. online is fixed at 0, so Update_online will later send
        ' this row as a remote INSERT.
        runquery("INSERT into hoa_don_tra_phong " & _
        "([so_hoa_don],[ma_hd],[tien_thanh_toan],[tien_phong],[Ghi_chu],[nhan_vien],[tt],[tiendichvu],[dattruoc],[tongtien],[no]," & _
        "[malohang],[vat],[quydoi],[mangoaite],[makh],[sohoadon2],[madatphong],[online],[tlhd],[date]) values " & _
        "(@str1, @str2, " & tienthanhtoan & " , " & tienphong & ", @str3, @str4, " & tt & " , " & tiendichvu & " , " & dattruoc & " , " & tongtien & " , " & no & " , " & malohang & " , " & vat & " , " & quydoi & " , @str5, " & makhach & ", @str6, " & madatphong & ", 0, " & tlhd & " , @datetime1)", _
        {sohoadon, mathuephong, ghichu, nhanvien, mangoaite, sohoadon2}, {thoigian})
        runonline += 1
        Upload()
    End Sub

    Public Shared Function sinhmahoadon() As String
        ' mid(...,3) drops the two-character prefix, so numbers under TT and under a machine-code
        ' prefix are compared together. Because each generated number is zero-padded to seven
        ' digits, the text maximum equals the numeric maximum.
        Dim tb As DataTable = filltb("select max(mid(so_hoa_don,3)) from hoa_don_tra_phong")
        Dim mahoadon As String = ""
        If tb.Rows.Count > 0 Then
            Dim a As Integer = strtoint(tb.Rows(0)(0).ToString()) + 1
            mahoadon = a.ToString()
        End If

        ' Example: a largest suffix of 0000041 gives 42, padded here to 0000042 and returned as
        ' TT0000042 or with the machine code in front.
        While Len(mahoadon) < 7
            mahoadon = "0" & mahoadon
        End While
        ' The machine code is used only when it is exactly two characters long and DBtype is not
        ' 0; otherwise TT is used, so the result is nine characters either way.
        If Not license.lic.mamay.Length = 2 Or DBtype = 0 Then
            Return "TT" & mahoadon
        Else
            Return license.lic.mamay & mahoadon
        End If

    End Function

    Public Shared Function kiemtra(ByVal mahoadon As String) As Boolean
        Dim tb As DataTable = filltb("select so_hoa_don from  hoa_don_tra_phong where so_hoa_don = '" & chuoisql(mahoadon) & "'")
        If tb.Rows.Count > 0 Then Return True
        Return False
    End Function


    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal in the concatenated
    ''' queries of this class; Nothing becomes an empty literal.
    ''' </summary>
    Private Shared Function chuoisql(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("'", "''")
    End Function

    Public Shared Function gettiendattruoc(ByVal mathuephong As String) As Integer
        ' Total tien_thanh_toan over all rows linked to this ma_hd; gives the same result as
        ' gettiendatt.
        Return strtoint(filltb("select sum(tien_thanh_toan) from hoa_don_tra_phong where ma_hd = '" & chuoisql(mathuephong) & "' ").Rows(0)(0).ToString())
    End Function
    Public Shared Function gettiendatt(ByVal mathuephong As String) As Integer
        Return strtoint(filltb("select sum(tien_thanh_toan) from hoa_don_tra_phong where ma_hd = '" & chuoisql(mathuephong) & "' ").Rows(0)(0).ToString())

    End Function

    Public Shared Function gettiendatphong(ByVal madatphong As String) As Integer
        ' Sums only the rows booked under madatphong that are not yet linked to a ma_hd. Call it
        ' before Update(mathuephong, madatphong), because that links these same rows and removes
        ' them from this sum. The booking id arrives as text and is converted with strtoint.
        Return strtoint(filltb("select sum(tien_thanh_toan) from hoa_don_tra_phong where madatphong = " & strtoint(madatphong) & " and ( ma_hd = '' or ma_hd is null )").Rows(0)(0).ToString())
    End Function

    Public Sub Update_sohoadon2()
        ' iif(online=0,0,1) keeps a never-uploaded row at 0 so it is still sent as an insert. A
        ' row already uploaded (2) becomes 1 and is sent as an update; the other update methods
        ' use the same expression.
        Dim sql As String = "update hoa_don_tra_phong set sohoadon2 = @str1, online = iif(online=0,0,1)  where so_hoa_don = @str2"
        runquery(sql, {sohoadon2, sohoadon})
        runonline += 1
        Upload()
    End Sub


    Public Shared Sub Update(ByVal mathuephong As String, ByVal madatphong As Integer)
        ' Links every unlinked row of the booking to mathuephong, using the same condition as
        ' gettiendatphong.
        runquery("update hoa_don_tra_phong set ma_hd = @str1, online = iif(online=0,0,1)  " & _
            " where madatphong = " & madatphong & " and ( ma_hd = '' or ma_hd is null )", {mathuephong})
        runonline += 1
        Upload()
    End Sub


    Public Sub Update_mangoaite()
        ' Overwrites the amounts and mangoaite of this invoice from the instance fields, so those
        ' fields must hold the intended values before the call.
        runquery("update hoa_don_tra_phong set tien_thanh_toan = " & tienthanhtoan & " , quydoi = " & quydoi & ", mangoaite = @str1, dattruoc = " & dattruoc & " , online = iif(online=0,0,1) , `no` = " & no & "   where so_hoa_don = @str2", {mangoaite, sohoadon})
        runonline += 1
        Upload()
    End Sub

    Public Shared Sub Updatett()
        ' Sets tt to 1 on every row where it is 0, for all staff and all payment types.
        runquery("update hoa_don_tra_phong set tt=1, online = iif(online=0,0,1)   where tt=0")
        runonline += 1
        Upload()
    End Sub

    Public Shared Sub Updatett_tienmat()
        ' The left join keeps rows whose mangoaite has no match in hinhthucthanhtoan. Their
        ' loaitien is null, so they are marked along with rows whose loaitien is 0.
        runquery("update hoa_don_tra_phong left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite set tt=1, online = iif(online=0,0,1)   where tt=0 and (loaitien =0 or loaitien is null)")
        runonline += 1
        Upload()
    End Sub

    Public Shared Sub Updatett_tienthe(ByVal mahoadon As String)
        ' Marks a single invoice whatever its current tt or payment type.
        runquery("update hoa_don_tra_phong set tt=1, online = iif(online=0,0,1)   where so_hoa_don = @str1", {mahoadon})
        runonline += 1
        Upload()
    End Sub

    Public Shared Sub Updatett(ByVal nv As String)
        ' Same as Updatett but limited to rows of one nhan_vien.
        runquery("update hoa_don_tra_phong set tt=1, online = iif(online=0,0,1)  where nhan_vien = @str1 and tt=0", {nv})
        runonline += 1
        Upload()
    End Sub

    Public Shared Sub Updatett_tienmat(ByVal nv As String)
        runquery("update hoa_don_tra_phong  left join hinhthucthanhtoan on hoa_don_tra_phong.mangoaite = hinhthucthanhtoan.mangoaite set tt=1, online = iif(online=0,0,1)  where nhan_vien = @str1 and tt=0 and (loaitien =0 or loaitien is null)", {nv})
        runonline += 1
        Upload()
    End Sub

    Public Shared Sub Delete(ByVal mathuephong As String)
        runquery("delete from hoa_don_tra_phong where ma_hd = @str1", {mathuephong})
        ' Deletes locally and then passes the table name and the same condition to xoa.Insert.
        ' Unlike the update methods, the Delete methods neither change runonline nor call Upload.
        xoa.Insert("hoa_don_tra_phong", " where ma_hd = '" & chuoisql(mathuephong) & "'")
    End Sub

    Public Shared Sub Delete_lohang(ByVal malohang As Integer)
        runquery("delete from hoa_don_tra_phong where malohang = " & malohang)
        xoa.Insert("hoa_don_tra_phong", " where malohang = " & malohang)
    End Sub


    Public Shared Sub Delete_sohoadon(ByVal sohoadon As String)
        runquery("delete from hoa_don_tra_phong where so_hoa_don = @str1", {sohoadon})
        xoa.Insert("hoa_don_tra_phong", " where so_hoa_don = '" & chuoisql(sohoadon) & "'")
    End Sub


    Public Shared Sub Update_online()
        ' Declared outside Try so that the log in Catch names the invoice being processed when the
        ' failure happened.
        Dim sohoadon As String = ""
        Try
            If runonline > 0 Then
                Dim tb As DataTable = filltb("select * from hoa_don_tra_phong where online <> 2 order by so_hoa_don desc")
                ' The counter is reset to the real backlog and then decreased for each accepted
                ' row, so rows left unsynced keep it above zero for the next run.
                runonline = tb.Rows.Count
                If tb.Rows.Count > 0 Then

                    For i As Integer = 0 To tb.Rows.Count - 1

                        sohoadon = tb.Rows(i)(0).ToString()
                        Dim mathuephong As String = tb.Rows(i)(1).ToString()
                        Dim tienthanhtoan As Integer = strtoint(tb.Rows(i)(2).ToString())
                        Dim thoigian As Date = CDate(tb.Rows(i)(3))
                        Dim tienphong As Integer = strtoint(tb.Rows(i)(4).ToString())
                        Dim ghichu As String = tb.Rows(i)(5).ToString()
                        Dim nhanvien As String = tb.Rows(i)(6).ToString()
                        Dim tt As Boolean = CBool(tb.Rows(i)(7))
                        Dim tiendichvu As Integer = strtoint(tb.Rows(i)(8).ToString())
                        Dim dattruoc As Integer = strtoint(tb.Rows(i)(9).ToString())
                        Dim tongtien As Integer = strtoint(tb.Rows(i)(10).ToString())
                        Dim no As Integer = strtoint(tb.Rows(i)(11).ToString())
                        Dim malohang As Integer = strtoint(tb.Rows(i)(12).ToString())
                        Dim vat As Integer = strtoint(tb.Rows(i)(13).ToString())
                        Dim quydoi As Integer = strtoint(tb.Rows(i)(14).ToString())
                        Dim mangoaite As String = tb.Rows(i)(15).ToString()
                        Dim makhach As Integer = strtoint(tb.Rows(i)(16).ToString())
                        Dim sohoadon2 As String = tb.Rows(i)(17).ToString()
                        Dim madatphong As Integer = strtoint(tb.Rows(i)(18).ToString())
                        ' tlhd is read by column name, while the other values are read by
                        ' position.
                        Dim tlhd As Integer = strtoint(tb.Rows(i)("tlhd").ToString())

                        Dim tti As Integer = 0
                        ' tt is converted to 0 or 1 for the remote SQL text.
                        If tt = True Then tti = 1 Else tti = 0
                        ' online 1 marks a row that already exists remotely and has changed. Only
                        ' ma_hd, tt, sohoadon2, tien_phong, tien_thanh_toan, tiendichvu and tlhd
                        ' are sent, and any other value is sent as a full insert. The local row is
                        ' set to 2 only when the remote call returns True.
                        If tb.Rows(i)("online") = 1 Then
                            If dbonline.runquery_online("update " & license.lic.idonline & "_hoa_don_tra_phong set ma_hd = @str1, tt = " & tti & ", sohoadon2 = @str2, tien_phong = " & tienphong & ", tien_thanh_toan = " & tienthanhtoan & ", tiendichvu = " & tiendichvu & ", tlhd = " & tlhd & _
                                             " where so_hoa_don = @str3 and online = " & license.lic.idonline, {mathuephong, sohoadon2, sohoadon}, {thoigian}) Then runquery("update hoa_don_tra_phong set online = 2 where so_hoa_don = @str1", {sohoadon}) : runonline -= 1
                        Else
                            ' The remote table name is prefixed with license.lic.idonline, and its
                            ' online column stores that id, which the update branch matches on.
                            If dbonline.runquery_online("INSERT into " & license.lic.idonline & "_hoa_don_tra_phong (`so_hoa_don`, `ma_hd`, `tien_thanh_toan`, `date`, `tien_phong`, `Ghi_chu`, `nhan_vien`, `tt`, `tiendichvu`, `dattruoc`, `tongtien`, `no`, `malohang`, `VAT`, `quydoi`, `mangoaite`, `makh`, `sohoadon2`, `madatphong`, `online`, `tlhd`) values " & _
                                 "(@str1, @str2, " & tienthanhtoan & " , @datetime1 , " & tienphong & ", @str3, @str4, " & tti & " , " & tiendichvu & " , " & dattruoc & " , " & tongtien & " , " & no & " , " & malohang & " , " & vat & " , " & quydoi & " , @str5, " & makhach & ", @str6, " & madatphong & ", " & license.lic.idonline & ", " & tlhd & ")", {sohoadon, mathuephong, ghichu, nhanvien, mangoaite, sohoadon2}, {thoigian}) Then runquery("update hoa_don_tra_phong set online = 2 where so_hoa_don = @str1", {sohoadon}) : runonline -= 1
                        End If
                    Next
                End If
                tb = Nothing
            End If
        Catch ex As Exception
            ' An exception ends the loop early. Rows not yet set to 2 still match online <> 2 and
            ' are picked up again on the next run.
            ghilog(" Lỗi upload hoadontraphong sohoadon : " & sohoadon)
        End Try
    End Sub

    Public Shared Sub Upload()
        ' Starts the upload on a new thread only when setting.kiemtraupload is true, so callers do
        ' not wait for the remote database. Otherwise pending rows stay at online 0 or 1 until a
        ' later call uploads them.
        If setting.kiemtraupload Then
            Dim upload As New Threading.Thread(AddressOf Update_online)
            upload.Start()
        End If
    End Sub
End Class
