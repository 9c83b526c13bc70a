Option Compare Text
''' <summary>
''' Bills, receipts and slips. Each one reads the HTML template the caller names from the template
''' folder beside the program (theme\template first, then template), fills its $ placeholders,
''' writes the filled page to the print folder beside the program under the template's name, and
''' then shows it in a print preview (xemtruocin) or prints it sobanin times. The page is drawn as
''' plain lines and table rows; no browser is used.
''' chisophu picks a more specific template when one exists: for "hoadon1.html" and {"en", "12"}
''' the files hoadon1_en_12.html, hoadon1_en.html and hoadon1.html are tried in that order.
''' </summary>
Module taohoadon

#Region "Hóa đơn trả phòng"
    Public Sub InHoaDon_TraPhong(ByVal filetemplate As String, ByVal hdtraphong As hoadontraphong, ByVal phog As phong, ByVal kh As khach, ByVal thuephog As thuephong, ByVal dtdichvu As DataTable, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal lp As loaiphong, ByVal ParamArray chisophu() As Object)
        Dim html As String = taohtml_traphong(filetemplate, hdtraphong, phog, kh, thuephog, dtdichvu, lp, chisophu, Nothing)
        inhtml(html, filetemplate, xemtruocin, sobanin)
    End Sub
    ''' <summary>
    ''' Same bill with the room-charge lines given by the caller (columns by position:
    ''' mathuephong, date1, date2, kieu, soluong, thanhtien, dongia) instead of the stored ones.
    ''' </summary>
    Public Sub InHoaDon_TraPhong(ByVal filetemplate As String, ByVal hdtraphong As hoadontraphong, ByVal phog As phong, ByVal kh As khach, ByVal thuephog As thuephong, ByVal dtdichvu As DataTable, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal lp As loaiphong, ByVal chisophu() As Object, ByVal dtphongct As DataTable)
        Dim html As String = taohtml_traphong(filetemplate, hdtraphong, phog, kh, thuephog, dtdichvu, lp, chisophu, dtphongct)
        inhtml(html, filetemplate, xemtruocin, sobanin)
    End Sub
    ''' <summary>
    ''' Provisional bill: the stay is still open, so the room-charge lines come from the caller.
    ''' </summary>
    Public Sub InHoaDontamtinh_TraPhong(ByVal filetemplate As String, ByVal hdtraphong As hoadontraphong, ByVal phog As phong, ByVal kh As khach, ByVal thuephog As thuephong, ByVal dtdichvu As DataTable, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal lp As loaiphong, ByVal chisophu() As Object, ByVal dtphongct As DataTable)
        If dtphongct Is Nothing Then dtphongct = New DataTable
        Dim html As String = taohtml_traphong(filetemplate, hdtraphong, phog, kh, thuephog, dtdichvu, lp, chisophu, dtphongct)
        inhtml(html, filetemplate, xemtruocin, sobanin)
    End Sub

    ''' <summary>
    ''' Fills a room bill. With dtphongct Nothing the room-charge lines are read from
    ''' chitietthuephong for the stay.
    ''' </summary>
    Private Function taohtml_traphong(ByVal filetemplate As String, ByVal hdtraphong As hoadontraphong, ByVal phog As phong, ByVal kh As khach, ByVal thuephog As thuephong, ByVal dtdichvu As DataTable, ByVal lp As loaiphong, ByVal chisophu() As Object, ByVal dtphongct As DataTable) As String
        Dim html As String = docfile(filetemplate, chisophu)
        If html = "" Then Return ""
        html = thongtinks(html)
        html = html.Replace("$mahoadon", hdtraphong.sohoadon)
        html = html.Replace("$mathuephong", thuephog.mathuephong)
        thay("vat", hdtraphong.vat, html)
        html = html.Replace("$tenphong", phog.tenphong)
        Dim dthinhthuc As DataTable = db.filltb("select noidung from hinhthucnghi where hinhthuc = @str", thuephog.hinhthuc.ToString)
        If dthinhthuc.Rows.Count > 0 Then html = html.Replace("$hinhthucnghi", dthinhthuc.Rows(0).Item(0).ToString) Else html = html.Replace("$hinhthucnghi", "")
        html = html.Replace("$loaiphong", lp.tenloaiphong)
        html = html.Replace("$tienphongtiendichvu", themdau(hdtraphong.tiendichvu + hdtraphong.tienphong))
        thay("tiendichvu", hdtraphong.tiendichvu, html)
        html = thongtinkhach(html, kh)
        html = html.Replace("$nhanphong", thuephog.nhanphong.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$ngaynhanphong", thuephog.nhanphong.ToString("dd/MM/yy"))
        html = html.Replace("$gionhanphong", thuephog.nhanphong.ToString("HH:mm"))
        html = html.Replace("$traphong", thuephog.traphong.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$ngaytraphong", thuephog.traphong.ToString("dd/MM/yy"))
        html = html.Replace("$giotraphong", thuephog.traphong.ToString("HH:mm"))
        html = html.Replace("$thoigian", hdtraphong.thoigian.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$ngaythoigian", hdtraphong.thoigian.ToString("dd/MM/yy"))
        html = html.Replace("$giothoigian", hdtraphong.thoigian.ToString("HH:mm"))
        ' Longer names first: each shorter name is a prefix of the longer ones.
        thay("tongtienchuavatchuagiamtru", hdtraphong.tongtien - hdtraphong.vat + thuephog.giamtru, html)
        thay("tongtienchuacongnochuavat", hdtraphong.tongtien - hdtraphong.vat, html)
        thay("tongtienchuacongno", hdtraphong.tongtien, html)
        Dim solieutt As Integer = 0
        If Not (html.IndexOf("$tienphongct") = -1) Then
            If dtphongct Is Nothing Then
                dtphongct = db.filltb("select mathuephong, date1, date2, kieu, soluong, thanhtien, dongia from chitietthuephong where mathuephong = @str order by date1", thuephog.mathuephong)
            Else
                dtphongct = dtphongct.Copy
            End If
            gopchitiettienphong(dtphongct)
            solieutt = dtphongct.Rows.Count
            html = html.Replace("$tienphongct", readtienphong(dtphongct, thuephog, lp, chisophu))
        End If
        thay("tienphongtruthue", Convert.ToInt32(hdtraphong.tienphong / 1.1), html)
        thay("tienthue", Convert.ToInt32(hdtraphong.tienphong / 11), html)
        thay("tienphong", hdtraphong.tienphong, html)
        If Not (html.IndexOf("$dichvu") = -1) Then
            html = html.Replace("$dichvu", readdichvu(dtdichvu, "dichvu_" & filetemplate, chisophu, solieutt))
        End If
        thay("chuyenphong", thuephog.chuyenphong, html)
        thay("phuthu", thuephog.phuthu, html)
        thay("giamtru", thuephog.giamtru, html)
        html = html.Replace("$tiendichvu", themdau(hdtraphong.tiendichvu))
        Dim tienthanhtoan As Integer = hdtraphong.tienthanhtoan
        Dim tongtien As Integer = hdtraphong.tongtien
        If Not (html.IndexOf("$chuyencongno") = -1) Then
            ' Rooms whose debt was moved onto this stay, listed with what they owe.
            Dim dtphongchuyen As DataTable = db.filltb("select ten_phong, hd_thue, nhan_phong, du_kien_tra, tien_thanh_toan from ( hoa_don_tra_phong inner join thue_phong on ( hoa_don_tra_phong.sohoadon2 = @str and hoa_don_tra_phong.ma_hd = thue_phong.hd_thue ) ) inner join phong on thue_phong.ma_phong = phong.ma_phong", hdtraphong.mathuephong)
            If dtphongchuyen.Rows.Count > 0 Then
                Dim phongcongno As String = docfile("chuyencongno.html", chisophu)
                If phongcongno = "" Then phongcongno = "<tr><td>$tenphong</td><td>$nhanphong - $traphong</td><td>$tienthanhtoan</td></tr>"
                For i As Integer = 0 To dtphongchuyen.Rows.Count - 1
                    Dim tam As String = phongcongno
                    tam = tam.Replace("$tenphong", dtphongchuyen.Rows(i).Item(0).ToString)
                    tam = tam.Replace("$mathuephong", dtphongchuyen.Rows(i).Item(1).ToString)
                    tam = tam.Replace("$nhanphong", ngay(dtphongchuyen.Rows(i).Item(2)))
                    tam = tam.Replace("$traphong", ngay(dtphongchuyen.Rows(i).Item(3)))
                    tam = tam.Replace("$tienthanhtoan", tien(dtphongchuyen.Rows(i).Item(4)))
                    tienthanhtoan += so(dtphongchuyen.Rows(i).Item(4))
                    tongtien += so(dtphongchuyen.Rows(i).Item(4))
                    html = html.Replace("$chuyencongno", tam & "$chuyencongno")
                Next i
            End If
            html = html.Replace("$chuyencongno", "")
        End If
        thay("dattruoc", hdtraphong.dattruoc, html)
        thay("tongtienchuavat", tongtien - hdtraphong.vat, html)
        thay("tongtien", tongtien, html)
        html = html.Replace("$tienthanhtoan", themdau(tienthanhtoan))
        thay("nocu", hdtraphong.no + tienthanhtoan, html)
        thay("conno", hdtraphong.no, html)
        thay("ghichu", thuephog.ghichu, html)
        html = html.Replace("$mangoaite", hdtraphong.mangoaite)
        html = html.Replace("$bangchu", doc(tienthanhtoan))
        Return ketthuc(html)
    End Function

    ''' <summary>
    ''' Room-charge lines, one tienphongct.html fragment per row (date1, date2, kieu, soluong,
    ''' thanhtien, dongia at positions 1 to 6).
    ''' </summary>
    Private Function readtienphong(ByVal dtphongct As DataTable, ByVal thuephog As thuephong, ByVal lp As loaiphong, ByVal chisophu() As Object) As String
        If dtphongct.Rows.Count = 0 Then Return ""
        Dim filechitiet As String = docfile("tienphongct.html", chisophu)
        If filechitiet = "" Then filechitiet = "<tr><td>$kieu2 ($date1 - $date2)</td><td>$dongia</td><td>$soluong $donvi</td><td>$tienthanhtoan</td></tr>"
        Dim stttp As String = ""
        For i As Integer = 0 To dtphongct.Rows.Count - 1
            Dim r As DataRow = dtphongct.Rows(i)
            Dim tam As String = filechitiet
            tam = tam.Replace("$stt", (i + 1).ToString)
            tam = tam.Replace("$tienthanhtoan", tien(r.Item(5)))
            tam = tam.Replace("$date1", ngay(r.Item(1)))
            tam = tam.Replace("$date2", ngay(r.Item(2)))
            Dim soluong As Double = sothuc(r.Item(4))
            If lp.theloai Mod 10 = 0 Then
                tam = tam.Replace("$soluong", soluong.ToString)
                If soluong <> 0 Then
                    tam = tam.Replace("$dongia", themdau(CLng(Math.Round(sothuc(r.Item(5)) / soluong)).ToString))
                Else
                    tam = tam.Replace("$dongia", "")
                End If
                Dim kieu2 As String = "", donvi As String = ""
                Select Case so(r.Item(3))
                    Case -1
                        kieu2 = dich("Vào sớm") : donvi = dich("giờ")
                    Case 1
                        kieu2 = dich("Ra muộn") : donvi = dich("giờ")
                    Case Else
                        Select Case thuephog.hinhthuc
                            Case 1 : kieu2 = dich("Nghỉ giờ") : donvi = dich("giờ")
                            Case 2 : kieu2 = dich("Nghỉ qua đêm") : donvi = dich("đêm")
                            Case 3 : kieu2 = dich("Nghỉ ngày đêm") : donvi = dich("ngày")
                            Case 4 : kieu2 = dich("Nghỉ tuần") : donvi = dich("tuần")
                            Case 5 : kieu2 = dich("Nghỉ tháng") : donvi = dich("tháng")
                            Case 7
                                kieu2 = dich("Nghỉ theo Hợp Đồng")
                                If soluong = 0 Then donvi = dich("Hợp đồng") Else donvi = dich("ngày")
                            Case Else : kieu2 = dich("Nghỉ") : donvi = ""
                        End Select
                End Select
                tam = tam.Replace("$kieu2", kieu2)
                If so(r.Item(3)) = 0 Then tam = tam.Replace("$kieu", dich("Nghỉ")) Else tam = tam.Replace("$kieu", kieu2)
                tam = tam.Replace("$donvi", donvi)
            Else
                ' Hourly businesses: soluong holds minutes and dongia the hourly rate.
                Dim phut As Integer = CInt(soluong)
                If phut >= 60 Then
                    tam = tam.Replace("$soluong", (phut \ 60) & " " & dich("Giờ") & " " & (phut Mod 60) & " " & dich("phút"))
                Else
                    tam = tam.Replace("$soluong", phut & " " & dich("phút"))
                End If
                tam = tam.Replace("$donvi", "")
                tam = tam.Replace("$dongia", tien(r.Item(6)))
                Dim kieu As String
                If lp.theloai Mod 10 = 2 Or lp.theloai Mod 10 = 5 Then kieu = dich("Tiền phòng") Else kieu = dich("Tiền bàn")
                tam = tam.Replace("$kieu2", kieu)
                tam = tam.Replace("$kieu", kieu)
            End If
            stttp &= tam
        Next
        Return stttp
    End Function

    ''' <summary>
    ''' Merges neighbouring room-charge rows of the same kind and the same unit price into one row
    ''' (quantities and amounts added, the period stretched to the last row's end), so a stay of
    ''' several equal nights prints as one line. Columns by position as in chitietthuephong.
    ''' </summary>
    Public Sub gopchitiettienphong(ByRef dtphongct As DataTable)
        If dtphongct Is Nothing OrElse dtphongct.Columns.Count < 7 Then Exit Sub
        Dim i As Integer = 1
        Do While i < dtphongct.Rows.Count
            Dim truoc As DataRow = dtphongct.Rows(i - 1)
            Dim sau As DataRow = dtphongct.Rows(i)
            Dim sl1 As Double = sothuc(truoc.Item(4)), sl2 As Double = sothuc(sau.Item(4))
            Dim tt1 As Double = sothuc(truoc.Item(5)), tt2 As Double = sothuc(sau.Item(5))
            If so(truoc.Item(3)) = so(sau.Item(3)) And sothuc(truoc.Item(6)) = sothuc(sau.Item(6)) And sl1 <> 0 And sl2 <> 0 And tt1 * sl2 = tt2 * sl1 Then
                truoc.Item(4) = sl1 + sl2
                truoc.Item(5) = tt1 + tt2
                truoc.Item(2) = sau.Item(2)
                dtphongct.Rows.RemoveAt(i)
            Else
                i += 1
            End If
        Loop
    End Sub
#End Region

#Region "Bán hàng, order, đặt phòng"
    ''' <summary>
    ''' Counter-sale receipt. dt columns by position: name, price, quantity, amount, unit.
    ''' </summary>
    Public Sub InHoaDon_BanHang(ByVal filetemplate As String, ByVal lh As lohang, ByVal hd As hoadontraphong, ByVal dt As DataTable, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal tenkhach As String, ByVal ParamArray chisophu() As Object)
        Dim html As String = docfile(filetemplate, chisophu)
        If html = "" Then Exit Sub
        html = thongtinks(html)
        If hd IsNot Nothing Then
            html = html.Replace("$mahoadon", hd.sohoadon)
            html = html.Replace("$thoigian", hd.thoigian.ToString("HH:mm dd/MM/yy"))
        End If
        If lh IsNot Nothing Then
            html = html.Replace("$malohang", lh.malohang.ToString)
            html = html.Replace("$thoigian", lh.thoigian.ToString("HH:mm dd/MM/yy"))
        End If
        html = html.Replace("$tenkh", tenkhach)
        html = html.Replace("$hoten", tenkhach)
        html = html.Replace("$dichvu", readdichvu(dt, "dichvu_" & filetemplate, chisophu, 0))
        Dim tongdichvu As Integer = tongcot(dt, 3)
        Dim tongtien As Integer = tongdichvu, tienthanhtoan As Integer = tongdichvu, vat As Integer = 0, conno As Integer = 0
        Dim ghichu As String = ""
        If hd IsNot Nothing Then
            tongtien = hd.tongtien : tienthanhtoan = hd.tienthanhtoan : vat = hd.vat : conno = hd.no : ghichu = hd.ghichu
            If tongtien = 0 Then tongtien = tongdichvu
        End If
        thay("tiendichvu", tongdichvu, html)
        thay("vat", vat, html)
        thay("tongtien", tongtien, html)
        thay("conno", conno, html)
        thay("ghichu", ghichu, html)
        html = html.Replace("$tienthanhtoan", themdau(tienthanhtoan))
        html = html.Replace("$bangchu", doc(tienthanhtoan))
        inhtml(ketthuc(html), filetemplate, xemtruocin, sobanin)
    End Sub

    ''' <summary>
    ''' Order slip for the kitchen or bar: the room and the items ordered (name, price, quantity,
    ''' amount, unit).
    ''' </summary>
    Public Sub InHoaDon_Order(ByVal filetemplate As String, ByVal p As phong, ByVal ghichu As String, ByVal tp As thuephong, ByVal dt As DataTable, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal lp As loaiphong, ByVal ParamArray chisophu() As Object)
        Dim html As String = docfile(filetemplate, chisophu)
        If html = "" Then Exit Sub
        html = thongtinks(html)
        html = html.Replace("$tenphong", p.tenphong)
        If lp IsNot Nothing Then html = html.Replace("$loaiphong", lp.tenloaiphong)
        If tp IsNot Nothing Then
            html = html.Replace("$mathuephong", tp.mathuephong)
            html = html.Replace("$nhanphong", tp.nhanphong.ToString("HH:mm dd/MM/yy"))
        End If
        html = html.Replace("$thoigian", frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$dichvu", readdichvu(dt, "dichvu_" & filetemplate, chisophu, 0))
        thay("tongtien", tongcot(dt, 3), html)
        thay("ghichu", ghichu, html)
        inhtml(ketthuc(html), filetemplate, xemtruocin, sobanin)
    End Sub

    ''' <summary>
    ''' Receipt for money paid on a booking: the booking, its guest and the amount paid.
    ''' </summary>
    Public Sub InHoaDon_DatDoan(ByVal filetemplate As String, ByVal dp As datphong, ByVal sotien As Integer, ByVal kh As khach, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal ParamArray chisophu() As Object)
        Dim html As String = docfile(filetemplate, chisophu)
        If html = "" Then Exit Sub
        html = thongtinks(html)
        html = html.Replace("$madatphong", dp.madatphong.ToString)
        html = html.Replace("$mabooking", dp.mabooking)
        html = html.Replace("$tendoan", dp.tendoan)
        html = html.Replace("$tencty", dp.tencty)
        html = html.Replace("$nguon", dp.nguon)
        html = html.Replace("$batdau", dp.batdau.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$ketthuc", dp.ketthuc.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$nguoilon", dp.nguoilon.ToString)
        html = html.Replace("$treem", dp.treem.ToString)
        html = thongtinkhach(html, kh)
        html = html.Replace("$thoigian", frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"))
        If Not (html.IndexOf("$dichvu") = -1) Then
            ' Room types booked: name, price, count.
            Dim dt As New DataTable
            dt.Columns.Add("ten") : dt.Columns.Add("gia") : dt.Columns.Add("soluong") : dt.Columns.Add("thanhtien") : dt.Columns.Add("donvi")
            Dim dtloai As DataTable = db.filltb("select ten_loai_phong, giatrihd, soluong from datloaiphong inner join loai_phong on datloaiphong.maloaiphong = loai_phong.ma_loai_phong where madatphong = @str", dp.madatphong.ToString)
            For Each r As DataRow In dtloai.Rows
                dt.Rows.Add(r.Item(0).ToString, r.Item(1).ToString, r.Item(2).ToString, (sothuc(r.Item(1)) * sothuc(r.Item(2))).ToString, dich("phòng"))
            Next
            html = html.Replace("$dichvu", readdichvu(dt, "dichvu_" & filetemplate, chisophu, 0))
        End If
        thay("ghichu", dp.ghichu, html)
        thay("tienthanhtoan", sotien, html)
        html = html.Replace("$bangchu", doc(sotien))
        inhtml(ketthuc(html), filetemplate, xemtruocin, sobanin)
    End Sub
#End Region

#Region "Hóa đơn đoàn"
    ''' <summary>
    ''' Group bill for the booking madatphong from its rooms' check-out bills (tlhd 1): deposit
    ''' receipts moved onto the stays are not rooms.
    ''' </summary>
    Public Sub InHoaDon_tradoan(ByVal filetemplate As String, ByVal madatphong As Integer, ByVal lantra As Integer, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal ParamArray chisophu() As Object)
        Dim dtdat As DataTable = bangdoan()
        Dim dt As DataTable = db.filltb("select thue_phong.ma_phong, phong.ten_phong, thue_phong.nhan_phong, thue_phong.du_kien_tra, thue_phong.phu_thu, thue_phong.giam_tru, hoa_don_tra_phong.so_hoa_don, hoa_don_tra_phong.tien_thanh_toan, hoa_don_tra_phong.date, hoa_don_tra_phong.tien_phong, hoa_don_tra_phong.tiendichvu, hoa_don_tra_phong.dattruoc, hoa_don_tra_phong.tongtien, hoa_don_tra_phong.no, hoa_don_tra_phong.vat, thue_phong.cong_no, loai_phong.ten_loai_phong, thue_phong.chuyen_phong from ((thue_phong inner join hoa_don_tra_phong on hoa_don_tra_phong.ma_hd = thue_phong.hd_thue) inner join phong on thue_phong.ma_phong = phong.ma_phong) inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where thue_phong.madatphong = @str and hoa_don_tra_phong.tlhd = 1 order by phong.ten_phong", madatphong.ToString)
        For Each r As DataRow In dt.Rows
            Dim dong As DataRow = dtdat.NewRow
            For j As Integer = 0 To dtdat.Columns.Count - 1
                If r.IsNull(j) Then Continue For
                If dtdat.Columns(j).DataType Is GetType(String) Then
                    dong.Item(j) = r.Item(j).ToString
                ElseIf dtdat.Columns(j).DataType Is GetType(Date) Then
                    dong.Item(j) = CDate(r.Item(j))
                Else
                    dong.Item(j) = sothuc(r.Item(j))
                End If
            Next
            dtdat.Rows.Add(dong)
        Next
        Dim html As String = taohtml_doan(filetemplate, madatphong, dtdat, 0, chisophu)
        inhtml(html, filetemplate, xemtruocin, sobanin)
    End Sub
    ''' <summary>
    ''' Provisional group bill from the rows the caller built (columns as bangdoan) and the
    ''' group's debt conno.
    ''' </summary>
    Public Sub InHoaDontamtinh_tradoan(ByVal filetemplate As String, ByVal madatphong As Integer, ByVal lantra As Integer, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal chisophu() As Object, ByVal dtdat As DataTable, ByVal conno As Integer)
        Dim html As String = taohtml_doan(filetemplate, madatphong, dtdat, conno, chisophu)
        inhtml(html, filetemplate, xemtruocin, sobanin)
    End Sub
    ''' <summary>
    ''' One row per room: maphong, tenphong, nhanphong, traphong, phuthu, giamtru, sohoadon,
    ''' tienthanhtoan, datetraphong, tienphong, tiendichvu, dattruoc, tongtien, no, vat, congno,
    ''' tenloaiphong, chuyenphong (the layout frmtradoan builds for a provisional bill).
    ''' </summary>
    Private Function bangdoan() As DataTable
        Dim dtdat As New DataTable
        dtdat.Columns.Add("maphong", GetType(Integer))
        dtdat.Columns.Add("tenphong", GetType(String))
        dtdat.Columns.Add("nhanphong", GetType(Date))
        dtdat.Columns.Add("traphong", GetType(Date))
        dtdat.Columns.Add("phuthu", GetType(Double))
        dtdat.Columns.Add("giamtru", GetType(Double))
        dtdat.Columns.Add("sohoadon", GetType(String))
        dtdat.Columns.Add("tienthanhtoan", GetType(Double))
        dtdat.Columns.Add("datetraphong", GetType(Date))
        dtdat.Columns.Add("tienphong", GetType(Double))
        dtdat.Columns.Add("tiendichvu", GetType(Double))
        dtdat.Columns.Add("dattruoc", GetType(Double))
        dtdat.Columns.Add("tongtien", GetType(Double))
        dtdat.Columns.Add("no", GetType(Double))
        dtdat.Columns.Add("vat", GetType(Double))
        dtdat.Columns.Add("congno", GetType(Double))
        dtdat.Columns.Add("tenloaiphong", GetType(String))
        dtdat.Columns.Add("chuyenphong", GetType(Double))
        Return dtdat
    End Function
    Private Function taohtml_doan(ByVal filetemplate As String, ByVal madatphong As Integer, ByVal dtdat As DataTable, ByVal conno As Integer, ByVal chisophu() As Object) As String
        Dim html As String = docfile(filetemplate, chisophu)
        If html = "" Then Return ""
        html = thongtinks(html)
        Dim dtdp As DataTable = db.filltb("select tendoan, makh, batdau, ketthuc, ghi_chu from dat_phong where ma_dat_phong = @str", madatphong.ToString)
        Dim kh As New khach(dich("Khách lẻ"), "", "", "", "")
        If dtdp.Rows.Count > 0 Then
            html = html.Replace("$tendoan", dtdp.Rows(0).Item(0).ToString)
            If so(dtdp.Rows(0).Item(1)) <> 0 AndAlso khach.kiemtra(so(dtdp.Rows(0).Item(1))) Then kh = New khach(so(dtdp.Rows(0).Item(1)))
            html = html.Replace("$batdau", ngay(dtdp.Rows(0).Item(2)))
            html = html.Replace("$ketthuc", ngay(dtdp.Rows(0).Item(3)))
        Else
            html = html.Replace("$tendoan", "")
        End If
        html = html.Replace("$madatphong", madatphong.ToString)
        html = thongtinkhach(html, kh)
        html = html.Replace("$thoigian", frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"))
        Dim dongphong As String = docfile("phong_" & filetemplate, chisophu)
        If dongphong = "" Then dongphong = "<tr><td>$tenphong</td><td>$nhanphong - $traphong</td><td>$tienphong</td><td>$tiendichvu</td><td>$tongtien</td></tr>"
        Dim cacphong As String = ""
        Dim tienphong, tiendichvu, phuthu, giamtru, chuyenphong, dattruoc, tongtien, vat, tienthanhtoan As Integer
        For i As Integer = 0 To dtdat.Rows.Count - 1
            Dim r As DataRow = dtdat.Rows(i)
            Dim tam As String = dongphong
            tam = tam.Replace("$stt", (i + 1).ToString)
            tam = tam.Replace("$tenphong", r.Item("tenphong").ToString)
            tam = tam.Replace("$loaiphong", r.Item("tenloaiphong").ToString)
            tam = tam.Replace("$sohoadon", r.Item("sohoadon").ToString)
            tam = tam.Replace("$nhanphong", ngay(r.Item("nhanphong")))
            tam = tam.Replace("$traphong", ngay(r.Item("traphong")))
            tam = tam.Replace("$tienphong", tien(r.Item("tienphong")))
            tam = tam.Replace("$tiendichvu", tien(r.Item("tiendichvu")))
            tam = tam.Replace("$phuthu", tien(r.Item("phuthu")))
            tam = tam.Replace("$giamtru", tien(r.Item("giamtru")))
            tam = tam.Replace("$chuyenphong", tien(r.Item("chuyenphong")))
            tam = tam.Replace("$dattruoc", tien(r.Item("dattruoc")))
            tam = tam.Replace("$tongtien", tien(r.Item("tongtien")))
            tam = tam.Replace("$tienthanhtoan", tien(r.Item("tienthanhtoan")))
            cacphong &= tam
            tienphong += so(r.Item("tienphong")) : tiendichvu += so(r.Item("tiendichvu"))
            phuthu += so(r.Item("phuthu")) : giamtru += so(r.Item("giamtru"))
            chuyenphong += so(r.Item("chuyenphong")) : dattruoc += so(r.Item("dattruoc"))
            tongtien += so(r.Item("tongtien")) : vat += so(r.Item("vat"))
            tienthanhtoan += so(r.Item("tienthanhtoan"))
        Next
        html = html.Replace("$dsphong", cacphong)
        html = html.Replace("$sophong", dtdat.Rows.Count.ToString)
        thay("tienphong", tienphong, html)
        thay("tiendichvu", tiendichvu, html)
        thay("phuthu", phuthu, html)
        thay("giamtru", giamtru, html)
        thay("chuyenphong", chuyenphong, html)
        thay("dattruoc", dattruoc, html)
        thay("vat", vat, html)
        thay("tongtien", tongtien + conno, html)
        thay("conno", conno, html)
        html = html.Replace("$tienthanhtoan", themdau(tienthanhtoan))
        html = html.Replace("$bangchu", doc(tienthanhtoan))
        Return ketthuc(html)
    End Function
#End Region

#Region "Phiếu thu chi, giao ca, thanh khoản"
    ''' <summary>
    ''' Income or expense slip for one chiphi row (the caller picks phieuthu.html or
    ''' phieuchi.html).
    ''' </summary>
    Public Sub InPhieuThuChi(ByVal filetemplate As String, ByVal cp As chiphi, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal ParamArray chisophu() As Object)
        Dim html As String = docfile(filetemplate, chisophu)
        If html = "" Then Exit Sub
        html = thongtinks(html)
        html = html.Replace("$maphieu", cp.id.ToString)
        html = html.Replace("$thoigian", cp.thoigian.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$noidung", cp.noidung)
        html = html.Replace("$mathuephong", cp.mathuephong)
        Dim tenloai As String = ""
        Dim dtloai As DataTable = db.filltb("select * from loaichiphi where maloaichiphi = @str", cp.maloaichiphi.ToString)
        If dtloai.Rows.Count > 0 AndAlso dtloai.Columns.Count > 1 Then tenloai = dtloai.Rows(0).Item(1).ToString
        html = html.Replace("$loaichiphi", tenloai)
        Dim nv As String = cp.nv
        Dim dtnv As DataTable = db.filltb("select ten_nguoi_dung from nguoi_dung where tai_khoan = @str", cp.nv)
        If dtnv.Rows.Count > 0 Then nv = dtnv.Rows(0).Item(0).ToString
        html = html.Replace("$nhanvien", nv)
        Dim sotien As Integer = cp.thu
        If sotien = 0 Then sotien = cp.chi
        thay("thu", cp.thu, html)
        thay("chi", cp.chi, html)
        thay("conno", cp.conno, html)
        html = html.Replace("$sotien", themdau(sotien))
        html = html.Replace("$bangchu", doc(sotien))
        inhtml(ketthuc(html), filetemplate, xemtruocin, sobanin)
    End Sub

    ''' <summary>
    ''' Shift handover slip: who hands over, who takes over, the float, the amount handed over and
    ''' what remains.
    ''' </summary>
    Public Sub InHoaDon_Giaoca(ByVal filetemplate As String, ByVal nvgiao As nguoidung, ByVal nvnhan As nguoidung, ByVal quy As Double, ByVal sotien As Double, ByVal con As Double, ByVal thoigian As Date, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal ParamArray chisophu() As Object)
        Dim html As String = docfile(filetemplate, chisophu)
        If html = "" Then Exit Sub
        html = thongtinks(html)
        html = html.Replace("$nvgiao", tennguoidung(nvgiao))
        html = html.Replace("$nvnhan", tennguoidung(nvnhan))
        html = html.Replace("$thoigian", thoigian.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$quy", tien(quy))
        html = html.Replace("$sotien", tien(sotien))
        html = html.Replace("$con", tien(con))
        html = html.Replace("$bangchu", doc(so(sotien)))
        inhtml(ketthuc(html), filetemplate, xemtruocin, sobanin)
    End Sub

    ''' <summary>
    ''' Settlement slip: the user collecting (nguoithu) takes money from nguoinop; old balance,
    ''' revenue, amount collected and what is still owed.
    ''' </summary>
    Public Sub InHoaDon_Thanhkhoan(ByVal filetemplate As String, ByVal thoigian As Date, ByVal nguoithu As nguoidung, ByVal nguoinop As String, ByVal nocu As Double, ByVal doanhthu As Double, ByVal sotienthu As Double, ByVal conno As Double, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, ByVal ParamArray chisophu() As Object)
        Dim html As String = docfile(filetemplate, chisophu)
        If html = "" Then Exit Sub
        html = thongtinks(html)
        html = html.Replace("$thoigian", thoigian.ToString("HH:mm dd/MM/yy"))
        html = html.Replace("$nguoithu", tennguoidung(nguoithu))
        html = html.Replace("$nguoinop", nguoinop)
        html = html.Replace("$nocu", tien(nocu))
        html = html.Replace("$doanhthu", tien(doanhthu))
        html = html.Replace("$sotienthu", tien(sotienthu))
        html = html.Replace("$conno", tien(conno))
        html = html.Replace("$bangchu", doc(so(sotienthu)))
        inhtml(ketthuc(html), filetemplate, xemtruocin, sobanin)
    End Sub
#End Region

#Region "In lưới"
    ''' <summary>
    ''' Prints the visible columns and rows of a grid under a title (preview when
    ''' setting.xemtruocin is on). The page is also written to print\baocao.html.
    ''' </summary>
    Public Sub print_dgv(ByVal dgv As DataGridView, ByVal tieude As String)
        Dim sb As New System.Text.StringBuilder
        sb.Append("<html><body><h2>" & mahoa(setting.tennhanghi) & "</h2><h3>" & mahoa(tieude) & "</h3><table><tr>")
        Dim cot As New List(Of DataGridViewColumn)
        For Each c As DataGridViewColumn In dgv.Columns
            If c.Visible And Not TypeOf c Is DataGridViewImageColumn Then cot.Add(c)
        Next
        cot.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
        For Each c As DataGridViewColumn In cot
            sb.Append("<th>" & mahoa(c.HeaderText) & "</th>")
        Next
        sb.Append("</tr>")
        For Each r As DataGridViewRow In dgv.Rows
            If r.IsNewRow Or Not r.Visible Then Continue For
            sb.Append("<tr>")
            For Each c As DataGridViewColumn In cot
                Dim o As Object = r.Cells(c.Index).FormattedValue
                sb.Append("<td>" & mahoa(If(o Is Nothing, "", o.ToString)) & "</td>")
            Next
            sb.Append("</tr>")
        Next
        sb.Append("</table></body></html>")
        ' Wide grids go on a landscape page.
        inhtml(sb.ToString, "baocao.html", setting.xemtruocin, 1, cot.Count > 6)
    End Sub
#End Region

#Region "Đọc mẫu"
    ''' <summary>
    ''' Reads a template (UTF-8). With chisophu the most specific name is tried first: the base
    ''' name plus "_" and each suffix, dropping suffixes from the end. Returns "" when no file is
    ''' found.
    ''' </summary>
    Public Function docfile(ByVal filetemplate As String, ByVal ParamArray chisophu() As Object) As String
        Dim duoi As String = System.IO.Path.GetExtension(filetemplate)
        Dim ten As String = filetemplate.Substring(0, filetemplate.Length - duoi.Length)
        Dim phu As New List(Of String)
        If chisophu IsNot Nothing Then
            For Each s As Object In chisophu
                If s Is Nothing OrElse IsDBNull(s) Then Continue For
                If s.ToString.Trim = "" Then Continue For
                phu.Add(s.ToString.Trim)
            Next
        End If
        For k As Integer = phu.Count To 0 Step -1
            Dim tenfile As String = ten
            For j As Integer = 0 To k - 1
                tenfile &= "_" & phu(j)
            Next
            Dim duongdan As String = timmau(tenfile & duoi)
            If duongdan <> "" Then Return System.IO.File.ReadAllText(duongdan, System.Text.Encoding.UTF8)
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Looks in theme\template first, then in template, beside the program.
    ''' </summary>
    Private Function timmau(ByVal filetemplate As String) As String
        For Each thumuc As String In {System.IO.Path.Combine(Application.StartupPath, "theme", "template"), System.IO.Path.Combine(Application.StartupPath, "template")}
            Dim duongdan As String = System.IO.Path.Combine(thumuc, filetemplate)
            If System.IO.File.Exists(duongdan) Then Return duongdan
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Service lines, one row fragment (filechitiet, e.g. "dichvu_hoadon1.html") per row of
    ''' dtdichvu: name, price, quantity, amount, unit by position. $stt continues after the
    ''' solieutt rows printed before them. Without the fragment a plain table row is used.
    ''' </summary>
    Public Function readdichvu(ByVal dtdichvu As DataTable, ByVal filechitiet As String, ByVal chisophu() As Object, ByVal solieutt As Integer) As String
        If dtdichvu Is Nothing OrElse dtdichvu.Rows.Count = 0 OrElse dtdichvu.Columns.Count < 4 Then Return ""
        Dim mau As String = docfile(filechitiet, chisophu)
        If mau = "" Then mau = "<tr><td>$tendichvu</td><td>$dongia</td><td>$soluong $donvi</td><td>$thanhtien</td></tr>"
        Dim kq As New System.Text.StringBuilder
        For i As Integer = 0 To dtdichvu.Rows.Count - 1
            Dim r As DataRow = dtdichvu.Rows(i)
            Dim tam As String = mau
            tam = tam.Replace("$stt", (solieutt + i + 1).ToString)
            tam = tam.Replace("$tendichvu", r.Item(0).ToString)
            tam = tam.Replace("$dongia", tien(r.Item(1)))
            tam = tam.Replace("$soluong", sothuc(r.Item(2)).ToString)
            tam = tam.Replace("$thanhtien", tien(r.Item(3)))
            If dtdichvu.Columns.Count > 4 Then tam = tam.Replace("$donvi", r.Item(4).ToString) Else tam = tam.Replace("$donvi", "")
            kq.Append(tam)
        Next
        Return kq.ToString
    End Function
#End Region

#Region "Điền chung"
    Private Function thongtinks(ByVal html As String) As String
        html = html.Replace("../inthuong_files", System.IO.Path.Combine(Application.StartupPath, "inthuong_files"))
        html = html.Replace("$tenks", setting.tennhanghi)
        html = html.Replace("$diachiks", setting.diachinn)
        html = html.Replace("$sdt", setting.sdt)
        html = html.Replace("$camon", setting.camon)
        html = html.Replace("$cauchao", setting.cauchao)
        html = html.Replace("$loaitien", setting.loaitien)
        Return html
    End Function
    Private Function thongtinkhach(ByVal html As String, ByVal kh As khach) As String
        If kh Is Nothing Then kh = New khach(dich("Khách lẻ"), "", "", "", "")
        html = html.Replace("$tenkh", kh.hoten)
        html = html.Replace("$hoten", kh.hoten)
        html = html.Replace("$diachi", kh.diachi)
        html = html.Replace("$sogiayto", kh.cmnd)
        html = html.Replace("$nghenghiep", kh.nghenghiep)
        html = html.Replace("$sodienthoai", kh.dienthoai)
        Return html
    End Function
    ''' <summary>
    ''' Fields every slip shares, filled last.
    ''' </summary>
    Private Function ketthuc(ByVal html As String) As String
        Dim tennd As String = ""
        Try
            tennd = tennguoidung(asset.taikhoan)
        Catch ex As Exception
        End Try
        html = html.Replace("$tennguoidung", tennd)
        html = html.Replace("$ngaytao", frmMAIN.ngaygio.ToString("HH:mm dd/MM/yy"))
        Return html
    End Function
    Private Function tennguoidung(ByVal nd As nguoidung) As String
        If nd Is Nothing Then Return ""
        If nd.tennguoidung <> "" Then Return nd.tennguoidung
        Return nd.taikhoan
    End Function
    ''' <summary>
    ''' Writes the amount and sets "$css" plus the name to "view", or to "hide" for zero, so the
    ''' template can hide empty lines.
    ''' </summary>
    Private Sub thay(ByVal text As String, ByVal sotien As Integer, ByRef html As String)
        html = html.Replace("$" & text, themdau(sotien))
        If Not (sotien = 0) Then html = html.Replace("$css" & text, "view") Else html = html.Replace("$css" & text, "hide")
    End Sub
    Private Sub thay(ByVal text As String, ByVal ghichu As String, ByRef html As String)
        If ghichu Is Nothing Then ghichu = ""
        html = html.Replace("$" & text, ghichu)
        If Not (ghichu = "") Then html = html.Replace("$css" & text, "view") Else html = html.Replace("$css" & text, "hide")
    End Sub
    Private Function sothuc(ByVal o As Object) As Double
        If o Is Nothing OrElse IsDBNull(o) Then Return 0
        ' The forms' bill tables hold numbers as text in the program's culture (vi-VN: "0,5").
        If TypeOf o Is String Then Return strtodouble(CStr(o))
        Try
            Return CDbl(o)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Private Function so(ByVal o As Object) As Integer
        Return CInt(Math.Round(sothuc(o)))
    End Function
    Private Function tien(ByVal o As Object) As String
        Return themdau(CLng(Math.Round(sothuc(o))).ToString)
    End Function
    Private Function ngay(ByVal o As Object) As String
        If o Is Nothing OrElse IsDBNull(o) Then Return ""
        Try
            Return CDate(o).ToString("HH:mm dd/MM/yy")
        Catch ex As Exception
            Return o.ToString
        End Try
    End Function
    Private Function tongcot(ByVal dt As DataTable, ByVal cot As Integer) As Integer
        Dim tong As Double = 0
        If dt Is Nothing OrElse dt.Columns.Count <= cot Then Return 0
        For Each r As DataRow In dt.Rows
            tong += sothuc(r.Item(cot))
        Next
        Return CInt(Math.Round(tong))
    End Function
    Private Function mahoa(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")
    End Function
#End Region

#Region "In"
    ''' <summary>
    ''' Writes the filled page to print\&lt;filetemplate&gt; beside the program, then previews it
    ''' or prints it sobanin times (setting.sobanin when sobanin is below 1).
    ''' </summary>
    Private Sub inhtml(ByVal html As String, ByVal filetemplate As String, ByVal xemtruocin As Boolean, ByVal sobanin As Integer, Optional ByVal ngang As Boolean = False)
        If html = "" Then
            thongbaoloi("Không tìm thấy file mẫu " & filetemplate)
            Exit Sub
        End If
        Try
            Dim thumuc As String = System.IO.Path.Combine(Application.StartupPath, "print")
            If Not System.IO.Directory.Exists(thumuc) Then System.IO.Directory.CreateDirectory(thumuc)
            System.IO.File.WriteAllText(System.IO.Path.Combine(thumuc, System.IO.Path.GetFileName(filetemplate)), html, New System.Text.UTF8Encoding(False))
        Catch ex As Exception
            Debug.WriteLine(ex.ToString)
        End Try
        Dim trang As New trangin(html)
        If sobanin < 1 Then sobanin = setting.sobanin
        If sobanin < 1 Then sobanin = 1
        Using pd As New System.Drawing.Printing.PrintDocument
            pd.DocumentName = filetemplate
            pd.DefaultPageSettings.Landscape = ngang
            AddHandler pd.BeginPrint, AddressOf trang.batdau
            AddHandler pd.PrintPage, AddressOf trang.ve
            If xemtruocin Then
                If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                    Using xem As New PrintPreviewDialog
                        xem.Document = pd
                        xem.WindowState = FormWindowState.Maximized
                        xem.ShowDialog()
                    End Using
                Else
                    ' Mono's print preview needs an installed printer; without one the pages are
                    ' drawn here on bitmaps and shown in a plain window.
                    xemtrang(trang, pd)
                End If
            Else
                Try
                    For i As Integer = 1 To sobanin
                        pd.Print()
                    Next
                Catch ex As Exception
                    ' No printer here: the filled page stays in the print folder.
                    Debug.WriteLine(ex.ToString)
                End Try
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Draws every page of the document on a bitmap (page size from the document's default page,
    ''' A4 when it has none) and shows them one under another.
    ''' </summary>
    Private Sub xemtrang(ByVal trang As trangin, ByVal pd As System.Drawing.Printing.PrintDocument)
        Dim ps As System.Drawing.Printing.PageSettings = Nothing
        Dim khungtrang As New Rectangle(0, 0, 827, 1169)
        Dim khungin As New Rectangle(50, 50, 727, 1069)
        Try
            ps = pd.DefaultPageSettings
            If ps.Bounds.Width > 0 And ps.Bounds.Height > 0 Then
                ' Both from the page or neither: without a printer Mono gives bounds but its
                ' margins throw.
                Dim ktrang As New Rectangle(0, 0, ps.Bounds.Width, ps.Bounds.Height)
                Dim kin As New Rectangle(ps.Margins.Left, ps.Margins.Top, ps.Bounds.Width - ps.Margins.Left - ps.Margins.Right, ps.Bounds.Height - ps.Margins.Top - ps.Margins.Bottom)
                khungtrang = ktrang : khungin = kin
            End If
        Catch ex As Exception
            ps = Nothing
        End Try
        Dim cactrang As New List(Of Bitmap)
        trang.batdau(Nothing, Nothing)
        Dim tiep As Boolean = True
        Do While tiep And cactrang.Count < 100
            Dim bmp As New Bitmap(khungtrang.Width, khungtrang.Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Dim e As New System.Drawing.Printing.PrintPageEventArgs(g, khungin, khungtrang, ps)
                trang.ve(Nothing, e)
                tiep = e.HasMorePages
            End Using
            cactrang.Add(bmp)
        Loop
        xemanh(cactrang, pd.DocumentName)
    End Sub

    ''' <summary>
    ''' Shows pages already drawn on bitmaps one under another in a window, then frees them.
    ''' </summary>
    Public Sub xemanh(ByVal cactrang As List(Of Bitmap), ByVal tieude As String)
        Using f As New Form
            f.Text = dich("Xem trước") & " - " & tieude
            f.WindowState = FormWindowState.Maximized
            ' Without a window manager the maximized state is not applied; the size still is.
            f.Size = Screen.PrimaryScreen.WorkingArea.Size
            Dim pn As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
            For Each bmp As Bitmap In cactrang
                pn.Controls.Add(New PictureBox With {.Image = bmp, .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(10)})
            Next
            f.Controls.Add(pn)
            f.ShowDialog()
        End Using
        For Each bmp As Bitmap In cactrang
            bmp.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' A filled page laid out as lines: text blocks become lines, table rows become lines of
    ''' cells. Bold for b, strong, th and h1-h3; centred for center, h1-h3 and align=center.
    ''' </summary>
    Private Class trangin
        Private Class dong
            Public o As New List(Of String)
            Public dam As Boolean
            Public giua As Boolean
            Public ke As Boolean
        End Class
        Private cacdong As New List(Of dong)
        Private vitri As Integer = 0

        Public Sub New(ByVal html As String)
            Dim s As String = html
            s = System.Text.RegularExpressions.Regex.Replace(s, "<(head|style|script|title)[^>]*>.*?</\1\s*>", "", System.Text.RegularExpressions.RegexOptions.Singleline Or System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            s = System.Text.RegularExpressions.Regex.Replace(s, "<!--.*?-->", "", System.Text.RegularExpressions.RegexOptions.Singleline)
            ' Elements marked hide (empty amounts) are left out.
            s = System.Text.RegularExpressions.Regex.Replace(s, "<(tr|div|p|span|table|li)\b[^>]*class\s*=\s*[""']?[^""'>]*\bhide\b[^>]*>.*?</\1\s*>", "", System.Text.RegularExpressions.RegexOptions.Singleline Or System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim dam As Integer = 0, giua As Integer = 0, tronghang As Boolean = False
            Dim ngan As New Stack(Of String())
            Dim hang As dong = Nothing, o As New System.Text.StringBuilder, chu As New System.Text.StringBuilder
            Dim hangdam As Boolean = False, hanggiua As Boolean = False
            Dim xongchu = Sub()
                              Dim t As String = chu.ToString.Trim
                              If t <> "" Then cacdong.Add(New dong With {.o = New List(Of String) From {t}, .dam = hangdam Or dam > 0, .giua = hanggiua Or giua > 0})
                              chu.Clear() : hangdam = False : hanggiua = False
                          End Sub
            For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(s, "<(/?)([a-zA-Z0-9]+)([^>]*)>|([^<]+)")
                If m.Groups(4).Success Then
                    Dim t As String = System.Text.RegularExpressions.Regex.Replace(System.Net.WebUtility.HtmlDecode(m.Groups(4).Value.Replace("&nbsp", " ")), "\s+", " ")
                    If tronghang Then
                        o.Append(t)
                        If dam > 0 And t.Trim <> "" And hang IsNot Nothing Then hang.dam = True
                    Else
                        chu.Append(t)
                        If dam > 0 And t.Trim <> "" Then hangdam = True
                        If giua > 0 And t.Trim <> "" Then hanggiua = True
                    End If
                    Continue For
                End If
                Dim dongthe As Boolean = m.Groups(1).Value = "/"
                Dim the As String = m.Groups(2).Value.ToLower
                Dim thuoctinh As String = m.Groups(3).Value.ToLower
                Select Case the
                    Case "tr"
                        If Not dongthe Then
                            xongchu() : tronghang = True : hang = New dong With {.dam = dam > 0, .giua = giua > 0} : o.Clear()
                        ElseIf hang IsNot Nothing Then
                            If o.ToString.Trim <> "" Then hang.o.Add(o.ToString.Trim)
                            If hang.o.Count > 0 AndAlso hang.o.Exists(Function(x) x <> "") Then cacdong.Add(hang)
                            hang = Nothing : tronghang = False : o.Clear()
                        End If
                    Case "td", "th"
                        If hang Is Nothing Then Continue For
                        If Not dongthe Then
                            o.Clear()
                            If the = "th" Then hang.dam = True
                        Else
                            hang.o.Add(o.ToString.Trim) : o.Clear()
                        End If
                    Case "br"
                        If tronghang Then o.Append(" ") Else xongchu()
                    Case "hr"
                        xongchu() : cacdong.Add(New dong With {.ke = True})
                    Case "p", "div", "table", "h1", "h2", "h3", "h4", "h5", "h6", "center", "li", "ul", "ol", "b", "strong", "span", "font", "tbody", "thead"
                        Dim khoi As Boolean = the <> "b" And the <> "strong" And the <> "span" And the <> "font"
                        If khoi And Not tronghang Then xongchu()
                        Dim lamdam As Boolean = the = "b" Or the = "strong" Or the = "h1" Or the = "h2" Or the = "h3"
                        Dim lamgiua As Boolean = the = "center" Or the = "h1" Or the = "h2" Or the = "h3" Or thuoctinh.Contains("center")
                        If Not dongthe Then
                            If thuoctinh.EndsWith("/") Then Continue For
                            ngan.Push({the, If(lamdam, "1", "0"), If(lamgiua, "1", "0")})
                            If lamdam Then dam += 1
                            If lamgiua Then giua += 1
                        Else
                            ' Close back to the matching open tag.
                            Do While ngan.Count > 0
                                Dim tren As String() = ngan.Pop
                                If tren(1) = "1" Then dam -= 1
                                If tren(2) = "1" Then giua -= 1
                                If tren(0) = the Then Exit Do
                            Loop
                        End If
                End Select
            Next
            xongchu()
        End Sub

        Public Sub batdau(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
            vitri = 0
        End Sub

        Public Sub ve(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
            Dim khung As Rectangle = e.MarginBounds
            Dim y As Single = khung.Top
            Using thuong As New Font("Arial", 9), dam As New Font("Arial", 9, FontStyle.Bold)
                Do While vitri < cacdong.Count
                    Dim d As dong = cacdong(vitri)
                    Dim f As Font = If(d.dam, dam, thuong)
                    If d.ke Then
                        e.Graphics.DrawLine(Pens.Black, khung.Left, y + 4, khung.Right, y + 4)
                        y += 9 : vitri += 1 : Continue Do
                    End If
                    ' Column widths: the first of three or more cells takes twice a share.
                    Dim n As Integer = d.o.Count
                    Dim phan As Single = If(n >= 3, n + 1, n)
                    Dim rong(n - 1) As Single
                    For i As Integer = 0 To n - 1
                        rong(i) = khung.Width * If(i = 0 And n >= 3, 2, 1) / phan
                    Next
                    Dim cao As Single = f.GetHeight(e.Graphics)
                    For i As Integer = 0 To n - 1
                        cao = Math.Max(cao, e.Graphics.MeasureString(d.o(i), f, CInt(rong(i))).Height)
                    Next
                    If y + cao > khung.Bottom And y > khung.Top Then
                        e.HasMorePages = True
                        Exit Sub
                    End If
                    Dim x As Single = khung.Left
                    For i As Integer = 0 To n - 1
                        Using dd As New StringFormat
                            If n = 1 And d.giua Then
                                dd.Alignment = StringAlignment.Center
                            ElseIf i > 0 AndAlso System.Text.RegularExpressions.Regex.IsMatch(d.o(i), "^[-\d.,\s%]+[^\s]{0,4}$") Then
                                dd.Alignment = StringAlignment.Far
                            End If
                            e.Graphics.DrawString(d.o(i), f, Brushes.Black, New RectangleF(x, y, rong(i), cao), dd)
                        End Using
                        x += rong(i)
                    Next
                    y += cao + 2
                    vitri += 1
                Loop
            End Using
            e.HasMorePages = False
        End Sub
    End Class
#End Region

End Module
