Option Compare Text

Public Class dichvu

    Public madichvu, dongia, theloai, giavon As Int32
    Public tendichvu, donvi, chungloai, chothue, donvi2, mavach As String

    Public nhaphang, banhang, thaydoigia, nguyenlieu, sanpham, inhoadon As Boolean
    Public solan As Double

    ''' <summary>
    ''' Shared counter of pending uploads. Every write adds 1, and Update_online only scans when it
    ''' is above zero. The scan then resets the counter to the number of rows still not at online =
    ''' 2 and subtracts one for each successful push. Starting at 1 makes the first upload pass
    ''' scan.
    ''' </summary>
    Public Shared runonline As Object = 1
    ''' <summary>
    ''' These shared captions serve as column aliases in filltb. Each is wrapped in brackets there,
    ''' so it may contain spaces and Vietnamese letters.
    ''' </summary>
    Public Shared _madichvu As Object = "Mã dịch vụ"
    Public Shared _dongia As Object = "Đơn giá"
    Public Shared _theloai As Object = "Thể loại"
    Public Shared _mavach As Object = "Mã vạch"
    Public Shared _tendichvu As Object = "Tên dịch vụ"
    Public Shared _donvi As Object = "Đơn vị"
    Public Shared _chungloai As Object = "Chủng loại"
    Public Shared _nhaphang As Object = "Nhập hàng"
    Public Shared _banhang As Object = "Bán hàng"
    Public Shared _thaydoigia As Object = "Thay đổi giá"
    Public Shared _nguyenlieu As Object = "Nguyên liệu"
    Public Shared _sanpham As Object = "Sản phẩm"


    Sub New(madichvu As Int32, dongia As Int32, theloai As Int32,
           tendichvu As String, donvi As String, chungloai As String, nhaphang As Boolean,
            banhang As Boolean, thaydoigia As Boolean, nguyenlieu As Boolean, sanpham As Boolean, inhoadon As Boolean, chothue As String, solan As Double,
            donvi2 As String, giavon As Int32, mavach As String)

        Me.madichvu = madichvu
        Me.dongia = dongia
        Me.theloai = theloai
        Me.tendichvu = tendichvu
        Me.donvi = donvi
        Me.chungloai = chungloai
        Me.nhaphang = nhaphang
        Me.banhang = banhang
        Me.thaydoigia = thaydoigia
        Me.nguyenlieu = nguyenlieu
        Me.sanpham = sanpham
        Me.inhoadon = inhoadon
        Me.chothue = chothue
        Me.solan = solan
        Me.donvi2 = donvi2
        Me.giavon = giavon
        Me.mavach = mavach
    End Sub

    Sub New(madichvu As Int32)
        ' Reads the row with this code. Rows(0) requires that row to exist, so an unknown code
        ' throws here; kiemtra can check beforehand.
        Dim dt As DataTable = db.filltb("select * from dich_vu where ma_dich_vu = " & madichvu)
        Me.madichvu = madichvu
        dongia = dt.Rows(0)("don_gia")
        theloai = dt.Rows(0)("the_loai")
        tendichvu = dt.Rows(0)("ten_dich_vu")
        donvi = dt.Rows(0)("don_vi").ToString
        chungloai = dt.Rows(0)("chung_loai").ToString
        nhaphang = dt.Rows(0)("nhaphang")
        banhang = dt.Rows(0)("banhang")
        thaydoigia = dt.Rows(0)("thaydoigia")
        nguyenlieu = dt.Rows(0)("nguyenlieu")
        sanpham = dt.Rows(0)("sanpham")
        inhoadon = dt.Rows(0)("inhoadon")
        chothue = dt.Rows(0)("chothue")
        donvi2 = dt.Rows(0)("donvi2")
        solan = dt.Rows(0)("solan")
        giavon = dt.Rows(0)("giavon")
        mavach = dt.Rows(0)("mavach")
    End Sub

    ''' <summary>
    ''' The next code is the highest existing code plus one, so 57 gives 58, and an empty table
    ''' gives 1.
    ''' </summary>
    Shared Function taoma() As Int32
        Dim mahang As Int32 = 1
        Dim dt As DataTable
        dt = db.filltb("select ma_dich_vu from dich_vu order by ma_dich_vu desc ")
        If dt.Rows.Count > 0 Then
            mahang = dt.Rows(0)(0) + 1
        End If
        Return mahang
    End Function

    ''' <summary>
    ''' Returns every product row with captioned columns for display. inhoadon and giavon get fixed
    ''' captions, and chothue keeps its own name.
    ''' </summary>
    Shared Function filltb() As DataTable
        Return db.filltb("select ma_dich_vu as [" & _madichvu & "], ten_dich_vu as [" & _tendichvu & "],  don_gia as [" & _dongia &
                      "],don_vi as [" & _donvi & "], chung_loai as [" & _chungloai & "], the_loai as [" & _theloai &
                      "], nhaphang as [" & _nhaphang & "] , banhang as [" & _banhang & "], thaydoigia as [" & _thaydoigia &
                      "], nguyenlieu as [" & _nguyenlieu & "], sanpham as [" & _sanpham & "], inhoadon as [Ko in hóa đơn], giavon as [Giá vốn], chothue, mavach as [" & _mavach &
                      "] from dich_vu ")
    End Function

    Shared Function kiemtra(madichvu As Int32) As Boolean
        Dim query As String = "select ma_dich_vu from dich_vu where ma_dich_vu = " & madichvu

        Dim dt As DataTable = db.filltb(query)
        If dt.Rows.Count > 0 Then
            Return True
        End If

        Return False

    End Function

    Sub Insert()

        ' Values are positional, so the table's columns must follow this order. Booleans
        ' concatenate as the text True or False, and the literals 1 and 0 fill the two columns
        ' between donvi2 and giavon.
        Dim query As String = "Insert into dich_vu values (" & madichvu & ",@str1,@str2," _
            & dongia & ",@str3," & theloai & "," & nhaphang & "," & banhang & "," & thaydoigia _
            & "," & nguyenlieu & "," & sanpham & "," & inhoadon & ", @str4, @str5, 1, 0, " _
            & giavon & ", @str6)"
        Dim strar() As String = {tendichvu, donvi, chungloai, chothue, donvi2, mavach}

        runquery(query, strar)

        ' The counter is raised before Upload so the background pass does not skip this new row.
        runonline += 1
        Upload()
    End Sub

    Shared Sub Update(madichvu As Int32, solan As Double, donvi2 As String)


        ' With iif(online=0,0,1), a row never pushed keeps 0, so Update_online still inserts it
        ' remotely; any other row becomes 1 and is sent as a remote update.
        Dim query As String = "Update dich_vu set donvi2 = @str1, solan = " & doubletostring(solan) _
            & ", online = iif(online=0,0,1) where ma_dich_vu = " & madichvu


        runquery(query, {donvi2})
        runonline += 1
        Upload()
    End Sub

    Shared Sub Update(madichvu As Int32, dongia As Int32, theloai As Int32,
         tendichvu As String, donvi As String, chungloai As String, nhaphang As Boolean,
          banhang As Boolean, thaydoigia As Boolean, nguyenlieu As Boolean, sanpham As Boolean, inhoadon As Boolean, chothue As String, _
          giavon As Int32, mavach As String)


        Dim query As String = "Update dich_vu set ten_dich_vu = @str1, don_vi = @str2, don_gia = " & dongia _
            & ", chung_loai = @str3, the_loai = " & theloai & ", nhaphang = " & nhaphang & ", banhang = " & banhang _
            & ", thaydoigia = " & thaydoigia & ", nguyenlieu = " & nguyenlieu & ", sanpham = " & sanpham _
            & ", inhoadon = " & inhoadon & ", chothue = @str4, online = iif(online=0,0,1), giavon = " & giavon & ", mavach = @str5" _
            & " where ma_dich_vu = " & madichvu

        runquery(query, {tendichvu, donvi, chungloai, chothue, mavach})
        runonline += 1
        Upload()
    End Sub
    ''' <summary>
    ''' Same statement as the shared overload but built from this instance's fields; solan and
    ''' donvi2 are not written here.
    ''' </summary>
    Sub Update()

        Dim query As String = "Update dich_vu set ten_dich_vu = @str1, don_vi = @str2, don_gia = " & dongia _
            & ", chung_loai = @str3, the_loai = " & theloai & ", nhaphang = " & nhaphang & ", banhang = " & banhang _
            & ", thaydoigia = " & thaydoigia & ", nguyenlieu = " & nguyenlieu & ", sanpham = " & sanpham _
            & ", inhoadon = " & inhoadon & ", chothue = @str4, online = iif(online=0,0,1), giavon = " & giavon & ", mavach = @str5" _
            & " where ma_dich_vu = " & madichvu

        runquery(query, {tendichvu, donvi, chungloai, chothue, mavach})
        runonline += 1
        Upload()
    End Sub
    ''' <summary>
    ''' Changes only the cost price and flags the row for a remote update in the same way as the
    ''' other updates.
    ''' </summary>
    Shared Sub Updategiavon(madichvu As Int32, giavon As Int32)
        runquery("Update dich_vu set giavon = " & giavon & ", online = iif(online=0,0,1) where ma_dich_vu = " & madichvu)
        runonline += 1
        Upload()
    End Sub
    ''' <summary>
    ''' Merges code mahang2 into mahang. If mahang already exists, the mahang2 row is deleted
    ''' through the shared Delete. Otherwise the mahang2 row is renumbered to mahang and keeps its
    ''' other fields.
    ''' </summary>
    Shared Sub Update_gopmahang(mahang As Int32, mahang2 As Int32)
        If kiemtra(mahang) = True Then
            Delete(mahang2)
        Else
            runquery("update dich_vu set ma_dich_vu = " & mahang & " where ma_dich_vu = " & mahang2)
        End If
        runonline += 1
        Upload()
    End Sub

    Sub Delete()

        ' Deletes locally first, then tries the remote table whose name is prefixed with the
        ' licence's idonline. Only when that call returns False is the removal recorded through
        ' xoa.Insert.
        runquery("delete from dich_vu where ma_dich_vu = " & madichvu)

        If runquery_online("delete from  " & license.lic.idonline & "_dich_vu where ma_dich_vu = " & madichvu & " and online = " & license.lic.idonline) = False Then
            xoa.Insert(" dich_vu ", " where ma_dich_vu = " & madichvu)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the instance Delete, this never contacts the remote table and always records the
    ''' removal through xoa.Insert.
    ''' </summary>
    Shared Sub Delete(madichvu As Int32)

        runquery("delete from dich_vu where ma_dich_vu = " & madichvu)

        xoa.Insert(" dich_vu ", " where ma_dich_vu = " & madichvu)

    End Sub

    Shared Sub Update_online()
        Dim id As Int32 = 0
        Try
            ' Rows with online = 2 are in sync and skipped; the rest are pushed newest code first.
            If runonline > 0 Then
                Dim dt As DataTable = db.filltb("select * from dich_vu where online <> 2 order by ma_dich_vu desc")
                ' From here runonline counts rows still pending, and each success below lowers it.
                ' If the loop finishes, the counter equals the number of failed pushes, so a
                ' nonzero value makes the next Upload retry them.
                runonline = dt.Rows.Count
                If dt.Rows.Count > 0 Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        id = dt.Rows(i)("ma_dich_vu")
                        Dim don_gia = dt.Rows(i)("don_gia")
                        Dim the_loai = dt.Rows(i)("the_loai")
                        Dim ten_dich_vu = dt.Rows(i)("ten_dich_vu")
                        Dim don_vi As String = dt.Rows(i)("don_vi").ToString
                        Dim chung_loai As String = dt.Rows(i)("chung_loai").ToString
                        Dim nhaphang = dt.Rows(i)("nhaphang")
                        Dim banhang = dt.Rows(i)("banhang")
                        Dim thaydoigia = dt.Rows(i)("thaydoigia")
                        Dim nguyenlieu = dt.Rows(i)("nguyenlieu")
                        Dim sanpham = dt.Rows(i)("sanpham")
                        Dim inhoadon = dt.Rows(i)("inhoadon")
                        Dim chothue = dt.Rows(i)("chothue").ToString
                        Dim donvi2 = dt.Rows(i)("donvi2")
                        Dim solan = dt.Rows(i)("solan")
                        Dim giavon = dt.Rows(i)("giavon")
                        Dim mavach = dt.Rows(i)("mavach")
                        ' online = 1 means the row already exists remotely and is updated. Any
                        ' other value, such as 0 for new rows, sends an insert. The remote online
                        ' column holds idonline, and the update matches on that value.
                        If dt.Rows(i)("online") = 1 Then

                            If dbonline.runquery_online("Update " & license.lic.idonline & "_dich_vu set ten_dich_vu = @str1, don_vi = @str2, don_gia = " & don_gia _
                                    & ", chung_loai = @str3, the_loai = " & the_loai & ", nhaphang = " & nhaphang & ", banhang = " & banhang _
                                    & ", thaydoigia = " & thaydoigia & ", nguyenlieu = " & nguyenlieu & ", sanpham = " & sanpham _
                                    & ", inhoadon = " & inhoadon & ", chothue = @str4, donvi2 = @str5 , solan = " & solan _
                                    & " , giavon = " & giavon & ", mavach = @str6 where ma_dich_vu = " & id & " and online = " & license.lic.idonline _
                                    , {ten_dich_vu, don_vi, chung_loai, chothue, donvi2, mavach}) = True Then
                                ' Marks the row synced so the next scan's where online <> 2 skips
                                ' it.
                                runquery("update dich_vu set online = 2 where ma_dich_vu = " & id)
                                runonline -= 1
                            End If
                        Else


                            If dbonline.runquery_online("Insert into " & license.lic.idonline & "_dich_vu (`ma_dich_vu`, `ten_dich_vu`, `don_vi`, `don_gia`, `chung_loai`, `the_loai`, `nhaphang`, `banhang`, `thaydoigia`, `nguyenlieu`, `sanpham`, `inhoadon`, `chothue`, `donvi2`, `solan`, `online`, `giavon`, `mavach`)" _
                                                    & " values (" & id & ",@str1,@str2," & don_gia & ",@str3," & the_loai & "," & nhaphang & "," & banhang & "," & thaydoigia _
                                                    & "," & nguyenlieu & "," & sanpham & "," & inhoadon & ", @str4, @str5, " & solan & ", " & license.lic.idonline & ", " & giavon & ", @str6)" _
                                                    , {ten_dich_vu, don_vi, chung_loai, chothue, donvi2, mavach}) = True Then
                                runquery("update dich_vu set online = 2 where ma_dich_vu = " & id)
                                runonline -= 1
                            End If
                        End If
                    Next
                End If
                dt = Nothing
            End If
        Catch ex As Exception
            ' An exception stops the remaining rows. id names the row being handled when it
            ' happened, and runonline still counts the rows not yet pushed.
            ghilog(" Lỗi upload dichvu madichvu : " & id)
        End Try


    End Sub
    Shared Sub Upload()
        ' Does nothing when kiemtraupload is False. Otherwise each call starts its own background
        ' thread running Update_online, so callers return before the upload finishes.
        If kiemtraupload = True Then
            Dim thread As New Threading.Thread(AddressOf Update_online)
            thread.Start()
        End If
    End Sub
End Class
