' Manages room types in loai_phong and computes free-room counts per day. Insert and the Update
' methods write locally, raise runonline and call Upload; Update_online then pushes rows whose
' online is not 2 to a remote table named from license.lic.idonline. It inserts rows at 0, updates
' rows at 1, and marks them 2.
Option Compare Text
Imports System.Threading

Public Class loaiphong
    Public maloaiphong As Integer
    Public theloai As Integer
    Public tenloaiphong As String
    Public chuoigia As String
    ''' <summary>
    ''' Column headers used by both filltb overloads; theloaiphong reads theloai back by the
    ''' _theloai header, so the two must stay in step.
    ''' </summary>
    Public Shared _maloaiphong = "Mã Loại Phòng"
    Public Shared _tenloaiphong = "Tên Loại Phòng"
    Public Shared _chuoigia = "Chuỗi giá"
    Public Shared _theloai = "Cách tính tiền"
    Public Sub New(ByVal maloaiphong As Integer, ByVal theloai As Integer, ByVal tenloaiphong As String, ByVal chuoigia As String)
        Me.maloaiphong = maloaiphong
        Me.theloai = theloai
        Me.tenloaiphong = tenloaiphong
        Me.chuoigia = chuoigia
    End Sub
    Public Sub New(ByVal maloaiphong As Integer)
        ' Fields are read by position (1 name, 2 chuoi_gia, 3 theloai), so the column order of
        ' loai_phong matters; with no matching row, Rows(0) throws.
        Dim dt = db.filltb("select * from loai_phong where ma_loai_phong = " & maloaiphong)
        Me.maloaiphong = maloaiphong
        theloai = dt.Rows(0)(3)
        Me.tenloaiphong = dt.Rows(0)(1)
        chuoigia = dt.Rows(0)(2)
    End Sub
    Public Shared Function filltb() As DataTable
        Return db.filltb("select ma_loai_phong as [" & _maloaiphong & "], ten_loai_phong as [" & _tenloaiphong & "],chuoi_gia as [" & _chuoigia & "], theloai as [" & _theloai & "] from loai_phong")
    End Function
    ''' <summary>
    ''' Pending-upload counter used as in khuvuc: starts at 1, is raised by each local write and
    ''' lowered by each successful remote write.
    ''' </summary>
    Public Shared runonline = 1
    Public Shared Function filltb(ByVal wheresql As String) As DataTable
        ' wheresql is appended after FROM as given, so it must be empty or a whole clause such as
        ' "where ma_loai_phong = 3".
        Return db.filltb("select ma_loai_phong as [" & _maloaiphong & "], ten_loai_phong as [" & _tenloaiphong & "],chuoi_gia as [" & _chuoigia & "], theloai as [" & _theloai & "] from loai_phong " & wheresql)
    End Function
    Public Sub Insert()
        ' Values are positional and follow the table's column order; the trailing 0 is the online
        ' state that makes Update_online insert the row remotely.
        db.runquery("insert into loai_phong values (" & maloaiphong & ", @str1, @str2, " & theloai & ", 0)", {tenloaiphong, chuoigia})
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Update(ByVal maloaiphong As Integer, ByVal theloai As Integer, ByVal tenloaiphong As String)
        ' The iif keeps 0 for a row never uploaded and turns any other state into 1, so the next
        ' upload sends it as a remote update.
        db.runquery("update loai_phong set ten_loai_phong = @str1, theloai = " & theloai & ", online = iif(online=0,0,1) where  ma_loai_phong = " & maloaiphong, {tenloaiphong})
        runonline += 1
        Upload()
    End Sub
    Public Sub Update_chuoigia()
        db.runquery("update loai_phong set chuoi_gia = @str1, online = iif(online=0,0,1) where  ma_loai_phong = " & maloaiphong, {chuoigia})
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Update(ByVal maloaiphong As Integer, ByVal chuoigia As String)
        db.runquery("update loai_phong set chuoi_gia = @str1, online = iif(online=0,0,1) where  ma_loai_phong = " & maloaiphong, {chuoigia})
        runonline += 1
        Upload()
    End Sub
    Public Shared Function kiemtra(ByVal maloaiphong As Integer) As Boolean
        If filltb("where ma_loai_phong = " & maloaiphong).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Function theloaiphong(ByVal maloaiphong As Integer) As Integer
        ' Throws when no loai_phong row has the key, since Rows(0) needs a row.
        Dim rw = filltb("where ma_loai_phong = " & maloaiphong).Rows(0)
        Return rw.Item(_theloai)
    End Function
    ''' <summary>
    ''' Returns rows of ngay, soluong and ngay2; each row is a run of consecutive days from ngay to
    ''' ngay2 with the same number of rooms of this type still free.
    ''' </summary>
    Public Shared Function return_sophongtrong_ota(ByVal maloaiphong As Integer, ByVal date1 As Date, ByVal date2 As Date) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ngay", GetType(Date))
        dt.Columns.Add("soluong", GetType(Integer))
        ' Every day starts from the number of phong rows with this type.
        Dim tongso = strtoint(db.filltb("select count(ma_phong) from phong where ma_loai_phong = " & maloaiphong).Rows(0)(0).ToString)
        Dim d = date1
        ' One row per day from date1 to date2 inclusive; each step adds exactly one day.
        While d <= date2
            dt.Rows.Add(d, tongso)
            d = d + New TimeSpan(1, 0, 0, 0)
        End While
        ' Both queries keep only stays overlapping the window: starting before the day after date2
        ' and ending after date1's date.
        Dim dl As DataTable = db.filltb("select soluong, batdau, ketthuc from datloaiphong where maloaiphong = " & maloaiphong & " and  batdau < @datetime1 and ketthuc > @datetime2 ", date2.Date + (New TimeSpan(1, 0, 0, 0)), date1.Date)
        Dim dl2 As DataTable = db.filltb("select nhan_phong, du_kien_tra from thue_phong inner join phong on phong.ma_phong = thue_phong.ma_phong where ma_loai_phong = " & maloaiphong & " and nhan_phong < @datetime1 and du_kien_tra > @datetime2 ", date2.Date + (New TimeSpan(1, 0, 0, 0)), date1.Date)
        Dim nhanphong, dukientra, databatdau1, ketthuc1 As Date
        Dim i = 0
        For i = 0 To dt.Rows.Count - 1
            nhanphong = dt.Rows(i).Item(0)
            For j = 0 To dl.Rows.Count - 1
                databatdau1 = dl.Rows(j).Item(1)
                ketthuc1 = dl.Rows(j).Item(2)
                ' A stay occupies a day if it starts that day or spans it; its end day is free.
                ' Example: 5 rooms and a datloaiphong row of soluong 2 from day 1 to day 3 leave 3
                ' on days 1 and 2 and 5 on day 3.
                If databatdau1.Date = nhanphong.Date Or (databatdau1.Date < nhanphong.Date And ketthuc1.Date > nhanphong.Date) Then
                    dt.Rows(i).Item(1) -= dl.Rows(j).Item(0)
                End If
            Next
            For j = 0 To dl2.Rows.Count - 1
                databatdau1 = dl2.Rows(j).Item(0)
                ketthuc1 = dl2.Rows(j).Item(1)
                If databatdau1.Date = nhanphong.Date Or (databatdau1.Date < nhanphong.Date And ketthuc1.Date > nhanphong.Date) Then
                    ' Each thue_phong row takes one room.
                    dt.Rows(i).Item(1) -= 1
                End If
            Next
            ' Overlapping stays can push the count below zero, so it is floored at 0.
            If dt.Rows(i).Item(1) < 0 Then
                dt.Rows(i).Item(1) = 0
            End If
        Next

        ' ngay2 starts equal to ngay, so every row is a one-day range before merging.
        dt.Columns.Add("ngay2", GetType(Date))
        For i = 0 To dt.Rows.Count - 1
            dt.Rows(i).Item(2) = dt.Rows(i).Item(0)
        Next
        Dim ngay As Date
        Dim ngay2 As Date
        i = 0
        While i < dt.Rows.Count - 1
            ngay = dt.Rows(i).Item(2)
            ngay2 = dt.Rows(i + 1).Item(0)
            ' Merge when the next row has the same count and falls on the day after this range
            ' ends. In the example, days 1 and 2 become one row with 3, and day 3 stays alone with
            ' 5.
            If dt.Rows(i).Item(1) = dt.Rows(i + 1).Item(1) And ngay2 = (ngay + New TimeSpan(1, 0, 0, 0)) Then
                dt.Rows(i).Item(2) = ngay2
                dt.Rows.RemoveAt(i + 1)
            Else
                ' i advances only when nothing merged, so one row can absorb several following
                ' days.
                i = i + 1
            End If
        End While
        Return dt
    End Function

    Public Shared Sub Delete(ByVal maloaiphong As Integer)
        db.runquery("delete from loai_phong where ma_loai_phong = " & maloaiphong)
        xoa.Insert(" loai_phong ", " where ma_loai_phong = " & maloaiphong)
    End Sub
#Region "UPLOAD"
    Public Shared Sub Update_online()
        Dim maloaiphong = 0
        Try

            If runonline > 0 Then
                Dim dt = db.filltb("select * from loai_phong where online <> 2 order by ma_loai_phong desc")
                ' Reset to the pending count; it falls to 0 only if every row's remote write and
                ' local mark succeed.
                runonline = dt.Rows.Count
                If dt.Rows.Count > 0 Then
                    Dim giaphong, tenloaiphong, theloai As Object
                    For i = 0 To dt.Rows.Count - 1
                        maloaiphong = dt.Rows(i).Item("ma_loai_phong")
                        theloai = dt.Rows(i).Item("theloai")
                        tenloaiphong = dt.Rows(i).Item("ten_loai_phong")
                        giaphong = dt.Rows(i).Item("chuoi_gia")

                        If dt.Rows(i).Item("online") = 1 Then
                            ' Here @str1 is chuoi_gia and @str2 the name, the reverse of the
                            ' insert below; the remote update only touches rows whose online
                            ' equals license.lic.idonline.
                            If dbonline.runquery_online("update " & license.lic.idonline & "_loai_phong set chuoi_gia = @str1, ten_loai_phong = @str2, theloai = " & theloai & " where  ma_loai_phong = " & maloaiphong & " and online = " & license.lic.idonline, {giaphong, tenloaiphong}) Then
                                ' The local row becomes 2 only after the remote call returns True;
                                ' a False return leaves it pending.
                                db.runquery("update loai_phong set online = 2 where ma_loai_phong = " & maloaiphong)
                                runonline -= 1
                            End If
                        Else
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_loai_phong (`ma_loai_phong`, `Ten_loai_phong`, `chuoi_gia`, `theloai`, `online`) values (" & maloaiphong & ", @str1, @str2, " & theloai & ", " & license.lic.idonline & ")", {tenloaiphong, giaphong}) Then
                                db.runquery("update loai_phong set online = 2 where ma_loai_phong = " & maloaiphong)
                                runonline -= 1
                            End If
                        End If
                    Next
                End If
                dt = Nothing
            End If
        Catch ex As Exception
            ' An exception stops the loop and leaves unreached rows pending; the log gives the
            ' last ma_loai_phong read.
            ghilog(" Lỗi upload loaiphong maloaiphong : " & maloaiphong)
        End Try
    End Sub
    Public Shared Sub Upload()
        If kiemtraupload = True Then
            Dim t As New Thread(AddressOf loaiphong.Update_online)
            t.Start()
        End If
    End Sub
#End Region
End Class
