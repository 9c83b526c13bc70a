' Keeps the chi_phi table of income and expense entries. An instance holds one row, built field by
' field or loaded by id, and saves it with Insert or Update. Shared methods list rows, total them
' per category, mark them paid or delete them. Insert, Update and both Updatett overloads leave
' each touched row's online column at 0 (never sent) or 1 (sent before, changed since), raise the
' shared runonline counter and call Upload. Upload runs Update_online on a new thread, which
' pushes every row not at online = 2 to a remote table and then sets it to 2.
Option Compare Text
Public Class chiphi
    Public thoigian As Date
    Public nv As String
    Public noidung As String
    Public mathuephong As String
    Public chi As Integer
    Public id As Integer
    Public malohang As Integer
    Public maloaichiphi As Integer
    Public manhacungcap As Integer
    Public conno As Integer
    Public thu As Integer
    Public tt As Boolean
    ''' <summary>
    ''' Count of pending upload work, declared without a type. Any value above zero makes
    ''' Update_online run a pass. Callers add 1 after each change, and Update_online resets it and
    ''' recounts.
    ''' </summary>
    Public Shared runonline = 1
    ''' <summary>
    ''' Shared lock so only one Update_online pass runs at a time, however many Upload threads are
    ''' started.
    ''' </summary>
    Private Shared ReadOnly khoaupload As New Object
    ''' <summary>
    ''' These captions serve both as column aliases in every select and as the keys used to read
    ''' values back from the rows. A query and its reader must therefore use the same field.
    ''' </summary>
    Public Shared _thoigian = dich("Thời gian")
    Public Shared _tt = dich("Đã thanh toán")
    Public Shared _nv = dich("Nhân viên")
    Public Shared _noidung = dich("Nội dung")
    Public Shared _mathuephong = dich("Mã thuê phòng")
    Public Shared _thu = dich("Thu chi")
    Public Shared _chi = dich("Số tiền")
    Public Shared _id = dich("Mã chi phí")
    Public Shared _malohang = dich("Mã lô hàng")
    Public Shared _maloaichiphi = dich("Mã loại chi phí")
    Public Shared _manhacungcap = dich("Nhà cung cấp")
    Public Shared _conno = dich("Còn nợ")

    Public Sub New(ByVal thoigian As Date, ByVal nv As String, ByVal noidung As String, ByVal chi As Integer, ByVal id As Integer, ByVal malohang As Integer, ByVal maloaichiphi As Integer, ByVal manhacungcap As Integer, conno As Integer, ByVal tt As Boolean, ByVal mathuephong As String, ByVal thu As Integer)
        Me.thoigian = thoigian
        Me.nv = nv
        Me.chi = chi
        Me.id = id
        Me.malohang = malohang
        Me.maloaichiphi = maloaichiphi
        Me.noidung = noidung
        Me.manhacungcap = manhacungcap
        Me.conno = conno
        Me.tt = tt
        Me.thu = thu
        Me.mathuephong = mathuephong
    End Sub

    ''' <summary>
    ''' Loads the row with this id through filltb. If no row matches, Rows(0) throws, so the id must
    ''' exist.
    ''' </summary>
    Public Sub New(id As Integer)
        Dim tb = filltb("where id = " & id)
        Me.id = id
        Me.thoigian = tb.Rows(0).Item(_thoigian)
        Me.nv = tb.Rows(0).Item(_nv)
        Me.noidung = tb.Rows(0).Item(_noidung)
        Me.chi = tb.Rows(0).Item(_chi)
        Me.malohang = tb.Rows(0).Item(_malohang)
        Me.maloaichiphi = tb.Rows(0).Item(_maloaichiphi)
        Me.manhacungcap = tb.Rows(0).Item(_manhacungcap)
        Me.conno = tb.Rows(0).Item(_conno)
        Me.tt = tb.Rows(0).Item(_tt)
        Me.mathuephong = tb.Rows(0).Item(_mathuephong)
        Me.thu = tb.Rows(0).Item(_thu)
    End Sub
    ''' <summary>
    ''' Returns all rows with raw numeric codes plus the unaliased online column that Update_online
    ''' reads.
    ''' </summary>
    Public Shared Function filltb() As DataTable

        Dim query As String = "select id as [" & _id & "], date as [" & _thoigian & "], nv as [" & _nv & "], thungoai as [" & _thu & "], chiphi as [" & _chi & "], noi_dung as [" & _noidung & "], tt as [" & _tt & "], malohang as [" & _malohang & "], maloaichiphi as [" & _maloaichiphi & "], manhacungcap as [" & _manhacungcap & "], conno as [" & _conno & "], mathuephong as [" & _mathuephong & "], online from chi_phi  "
        Return db.filltb(query)

    End Function
    ''' <summary>
    ''' wheresql is appended unchanged after the table name, so it must begin with a keyword such as
    ''' where or order by. Any quoting is left to the caller.
    ''' </summary>
    Public Shared Function filltb(wheresql As String) As DataTable

        Dim query As String = "select id as [" & _id & "], date as [" & _thoigian & "], nv as [" & _nv & "], thungoai as [" & _thu & "], chiphi as [" & _chi & "], noi_dung as [" & _noidung & "], tt as [" & _tt & "], malohang as [" & _malohang & "], maloaichiphi as [" & _maloaichiphi & "], manhacungcap as [" & _manhacungcap & "], conno as [" & _conno & "], mathuephong as [" & _mathuephong & "], online from chi_phi  " & wheresql
        Return db.filltb(query)

    End Function
    ''' <summary>
    ''' thuchi selects the filter. -2 and 0 give all rows in the date range; -1 gives that range for
    ''' one staff member or all staff; any other value ignores the dates and returns unpaid rows.
    ''' These results show the category name and the customer hoten under the code captions.
    ''' </summary>
    Public Shared Function filltb(datetime1 As Date, datetime2 As Date, thuchi As Integer, nv As String) As DataTable
        If thuchi = -2 Then
            ' The inner join drops rows whose maloaichiphi has no loaichiphi row. The left join
            ' keeps rows without a matching khach, with an empty name. Both date bounds are
            ' exclusive.
            Return db.filltb("select id as [" & _id & "], date as [" & _thoigian & "], nv as [" & _nv & "], thungoai as [" & _thu & "], chiphi as [" & _chi & "], noi_dung as [" & _noidung & "], tt as [" & _tt & "], malohang as [" & _malohang & "], loaichiphi as [" & _maloaichiphi & "], hoten as [" & _manhacungcap & "], conno as [" & _conno & "], mathuephong as [" & _mathuephong & "] from  ( chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi ) left join khach on chi_phi.manhacungcap = khach.makhach  where date > @datetime1 and date < @datetime2", datetime1, datetime2)
        ElseIf thuchi = -1 Then
            ' Without permission 25 the caller's nv is replaced by the signed-in account, so such
            ' a user only ever sees their own rows.
            If phanquyen2(25) = False Then
                nv = asset.taikhoan.taikhoan
            End If
            If nv = "" Then
                Return db.filltb("select id as [" & _id & "], date as [" & _thoigian & "], nv as [" & _nv & "], thungoai as [" & _thu & "], chiphi as [" & _chi & "], noi_dung as [" & _noidung & "], tt as [" & _tt & "], malohang as [" & _malohang & "], loaichiphi as [" & _maloaichiphi & "], hoten as [" & _manhacungcap & "], conno as [" & _conno & "], mathuephong as [" & _mathuephong & "] from  ( chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi ) left join khach on chi_phi.manhacungcap = khach.makhach   where date > @datetime1 and date < @datetime2", datetime1, datetime2)

            Else
                ' Doubling single quotes keeps a name such as O'Hara inside the literal as
                ' 'O''Hara'.
                Return db.filltb("select id as [" & _id & "], date as [" & _thoigian & "], nv as [" & _nv & "], thungoai as [" & _thu & "], chiphi as [" & _chi & "], noi_dung as [" & _noidung & "], tt as [" & _tt & "], malohang as [" & _malohang & "], loaichiphi as [" & _maloaichiphi & "], hoten as [" & _manhacungcap & "], conno as [" & _conno & "], mathuephong as [" & _mathuephong & "] from ( chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi ) left join khach on chi_phi.manhacungcap = khach.makhach  where date > @datetime1 and date < @datetime2 and nv = '" & nv.Replace("'", "''") & "'", datetime1, datetime2)
            End If

        ElseIf thuchi = 0 Then
            Return db.filltb("select id as [" & _id & "], date as [" & _thoigian & "], nv as [" & _nv & "], thungoai as [" & _thu & "], chiphi as [" & _chi & "], noi_dung as [" & _noidung & "], tt as [" & _tt & "], malohang as [" & _malohang & "], loaichiphi as [" & _maloaichiphi & "], hoten as [" & _manhacungcap & "], conno as [" & _conno & "], mathuephong as [" & _mathuephong & "] from ( chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi ) left join khach on chi_phi.manhacungcap = khach.makhach  where date > @datetime1 and date < @datetime2", datetime1, datetime2)
        Else

            ' In this mode the dates are ignored and only unpaid rows (tt = 0) are returned. No
            ' permission check is made, so an empty nv lists every staff member's unpaid rows.
            If nv = "" Then
                Return db.filltb("select id as [" & _id & "], date as [" & _thoigian & "], nv as [" & _nv & "], thungoai as [" & _thu & "], chiphi as [" & _chi & "], noi_dung as [" & _noidung & "], tt as [" & _tt & "], malohang as [" & _malohang & "], loaichiphi as [" & _maloaichiphi & "], hoten as [" & _manhacungcap & "], conno as [" & _conno & "], mathuephong as [" & _mathuephong & "] from ( chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi ) left join khach on chi_phi.manhacungcap = khach.makhach  where tt= 0")
            Else
                Return db.filltb("select id as [" & _id & "], date as [" & _thoigian & "], nv as [" & _nv & "], thungoai as [" & _thu & "], chiphi as [" & _chi & "], noi_dung as [" & _noidung & "], tt as [" & _tt & "], malohang as [" & _malohang & "], loaichiphi as [" & _maloaichiphi & "], hoten as [" & _manhacungcap & "], conno as [" & _conno & "], mathuephong as [" & _mathuephong & "] from ( chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi ) left join khach on chi_phi.manhacungcap = khach.makhach  where tt = 0 and nv = '" & nv.Replace("'", "''") & "'")

            End If

        End If
    End Function
    ''' <summary>
    ''' Groups the same filters by category name and sums chiphi per group. Rows without a category
    ''' are left out by the inner join.
    ''' </summary>
    Public Shared Function filltbchi(datetime1 As Date, datetime2 As Date, thuchi As Integer, nv As String) As DataTable
        If thuchi = -2 Then
            Return db.filltb("select loaichiphi as [Loại chi phí] , sum(chiphi) as [" & _chi & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi  where date > @datetime1 and date < @datetime2 group by loaichiphi", datetime1, datetime2)
        ElseIf thuchi = -1 Then
            If phanquyen2(25) = False Then
                nv = asset.taikhoan.taikhoan
            End If
            If nv = "" Then
                Return db.filltb("select loaichiphi as [Loại chi phí] ,sum(chiphi) as [" & _chi & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi  where date > @datetime1 and date < @datetime2 group by loaichiphi", datetime1, datetime2)
            Else
                Return db.filltb("select loaichiphi as [Loại chi phí] ,sum(chiphi) as [" & _chi & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi   where date > @datetime1 and date < @datetime2 and nv = '" & nv.Replace("'", "''") & "' group by loaichiphi", datetime1, datetime2)
            End If

        ElseIf thuchi = 0 Then
            Return db.filltb("select loaichiphi as [Loại chi phí] ,sum(chiphi) as [" & _chi & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi    where date > @datetime1 and date < @datetime2 group by loaichiphi", datetime1, datetime2)
        Else

            If nv = "" Then
                Return db.filltb("select loaichiphi as [Loại chi phí] ,sum(chiphi) as [" & _chi & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi    where tt= 0 group by loaichiphi")
            Else
                Return db.filltb("select loaichiphi as [Loại chi phí] ,sum(chiphi) as [" & _chi & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi    where tt = 0 and nv = '" & nv.Replace("'", "''") & "' group by loaichiphi")

            End If

        End If
    End Function

    ''' <summary>
    ''' Same as filltbchi but sums thungoai. The two tables can be shown side by side for the same
    ''' filter.
    ''' </summary>
    Public Shared Function filltbthu(datetime1 As Date, datetime2 As Date, thuchi As Integer, nv As String) As DataTable
        If thuchi = -2 Then
            Return db.filltb("select loaichiphi as [Loại chi phí] , sum(thungoai) as [" & _thu & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi  where date > @datetime1 and date < @datetime2 group by loaichiphi", datetime1, datetime2)
        ElseIf thuchi = -1 Then
            If phanquyen2(25) = False Then
                nv = asset.taikhoan.taikhoan
            End If
            If nv = "" Then
                Return db.filltb("select loaichiphi as [Loại chi phí]  , sum(thungoai) as [" & _thu & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi  where date > @datetime1 and date < @datetime2 group by loaichiphi", datetime1, datetime2)
            Else
                Return db.filltb("select loaichiphi as [Loại chi phí]  , sum(thungoai) as [" & _thu & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi   where date > @datetime1 and date < @datetime2 and nv = '" & nv.Replace("'", "''") & "' group by loaichiphi", datetime1, datetime2)
            End If

        ElseIf thuchi = 0 Then
            Return db.filltb("select loaichiphi as [Loại chi phí] ,  sum(thungoai) as [" & _thu & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi    where date > @datetime1 and date < @datetime2 group by loaichiphi", datetime1, datetime2)
        Else

            If nv = "" Then
                Return db.filltb("select loaichiphi as [Loại chi phí]  , sum(thungoai) as [" & _thu & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi    where tt= 0 group by loaichiphi")
            Else
                Return db.filltb("select loaichiphi as [Loại chi phí]  , sum(thungoai) as [" & _thu & "] from chi_phi inner join loaichiphi on chi_phi.maloaichiphi = loaichiphi.maloaichiphi    where tt = 0 and nv = '" & nv.Replace("'", "''") & "' group by loaichiphi")

            End If

        End If
    End Function

    Public Function Insert() As Integer
        ' Text fields and the date go in as parameters, and the numbers are concatenated. online =
        ' 0 marks the row as never uploaded, so Update_online will insert it remotely. The
        ' returned new id is stored on the instance before it is returned.
        id = db.queryinsertreturnID("insert into chi_phi " _
                                    & "( [nv], [chiphi], [noi_dung], [tt], [malohang], [maloaichiphi], [manhacungcap], [conno], [mathuephong] , [thungoai], [online] ,[date]) " _
                               & "values ( @str1, " & chi & ", @str2,  " & tt & ",  " & malohang & ", " _
                                & "" & maloaichiphi & ", " & manhacungcap & ", " & conno & ", @str3, " & thu & ", 0 , @datetime1)", {nv, noidung, mathuephong}, {thoigian})
        ' Raised before Upload so the background pass sees pending work even if it was idle.
        runonline += 1
        Upload()
        Return id
    End Function
    Public Sub Update()
        ' The date is not rewritten here. The iif keeps 0 at 0 so a never-sent row is still
        ' inserted remotely, and turns 1 or 2 into 1 so the remote copy gets updated.
        db.runquery("update chi_phi set nv = @str1, chiphi = " & chi & ", noi_dung = @str2, tt = " & tt & ", malohang = " & malohang & ", maloaichiphi = " & maloaichiphi & ", manhacungcap = " & manhacungcap & ", conno = " & conno & ", thungoai = " & thu & ", mathuephong = @str3, online = iif(online=0,0,1) where id = " & id, {nv, noidung, mathuephong})
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Update_gopkhach(makhcu As Integer, makhmoi As Integer)
        ' Moves every row from the old supplier code to the new one. Only the local rows change:
        ' online and runonline are left as they were, so this does not trigger an upload.
        db.runquery("update chi_phi set manhacungcap = " & makhmoi & " where manhacungcap = " & makhcu)

    End Sub
    Public Shared Sub Updatett(nv As String)
        ' Marks all unpaid rows of one staff member as paid, and flags them for a remote update by
        ' the same iif rule as Update.
        db.runquery("update chi_phi set tt=1, online = iif(online=0,0,1) where nv = @str1 and tt=0", {nv})
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Updatett()
        ' Marks every unpaid row as paid, for all staff.
        db.runquery("update chi_phi set tt=1, online = iif(online=0,0,1) where tt=0")
        runonline += 1
        Upload()
    End Sub
    Public Shared Sub Delete(mathuchi As Integer)
        ' Removes the local row first, then passes the same id to phanbothuchi.Delete. The table
        ' name and where clause are recorded through xoa.Insert. runonline is not changed here.
        db.runquery("delete from chi_phi where id = " & mathuchi)
        phanbothuchi.Delete(mathuchi)
        xoa.Insert(" chi_phi ", " where id = " & mathuchi)
    End Sub
    Public Shared Sub Update_online()
        Dim makho As Integer = 0
        ' Concurrent Upload threads queue here. A later thread then usually finds runonline raised
        ' again by the callers, or back at zero.
        SyncLock khoaupload
        Try
            ' Reset before the read, so any change a caller makes during the pass raises the
            ' counter again and is not lost.
            If runonline > 0 Then
                runonline = 0
                ' Newest rows are sent first.
                Dim tb = filltb(" where online <> 2 order by id desc")
                ' Adds the true number of pending rows to whatever the callers added since the
                ' reset, then counts down once per success.
                runonline += tb.Rows.Count
                ' For example, with 3 pending rows and one Insert during the pass, runonline
                ' reaches 4. If 2 uploads succeed it ends at 2, so the next Upload runs another
                ' pass.
                If tb.Rows.Count > 0 Then
                    For i = 0 To tb.Rows.Count - 1
                        ' Column 0 is the id, because id is selected first. It is kept outside the
                        ' loop so the catch can log which row failed.
                        makho = strtoint(tb.Rows(i).Item(0).ToString)

                        Dim thoigian = tb.Rows(i).Item(_thoigian)
                        Dim nv As String = tb.Rows(i).Item(_nv).ToString
                        Dim noidung As String = tb.Rows(i).Item(_noidung).ToString
                        Dim chiphi As Integer = strtoint(tb.Rows(i).Item(_chi).ToString)
                        Dim malohang As Integer = strtoint(tb.Rows(i).Item(_malohang).ToString)
                        Dim maloaichiphi As Integer = strtoint(tb.Rows(i).Item(_maloaichiphi).ToString)
                        Dim manhacungcap As Integer = strtoint(tb.Rows(i).Item(_manhacungcap).ToString)
                        Dim conno As Integer = strtoint(tb.Rows(i).Item(_conno).ToString)
                        ' tt is kept as the raw column value and concatenated straight into the
                        ' remote SQL.
                        Dim tt = tb.Rows(i).Item(_tt)
                        Dim mathuephong As String = tb.Rows(i).Item(_mathuephong).ToString
                        Dim thu As Integer = strtoint(tb.Rows(i).Item(_thu).ToString)

                        ' online 1 means the remote copy exists and is updated. Otherwise the row
                        ' is inserted remotely under its local id.
                        If tb.Rows(i).Item("online") = 1 Then
                            ' The remote table name is prefixed with license.lic.idonline. The
                            ' update only touches remote rows whose online column holds that same
                            ' value, which is what the insert branch writes there.
                            If dbonline.runquery_online("update " & license.lic.idonline & "_chi_phi set date = @datetime1, nv = @str1, chiphi = " & chiphi & ", noi_dung = @str2, tt = " & tt & ", malohang = " & malohang & ", maloaichiphi = " & maloaichiphi & ", manhacungcap = " & manhacungcap & ", conno = " & conno & ", thungoai = " & thu & ", mathuephong = @str3 where id = " & makho & " and online = " & license.lic.idonline, {nv, noidung, mathuephong}, New Date() {CDate(thoigian)}) Then
                                ' Set to 2 only after the remote call reports success. A failed
                                ' row keeps 0 or 1 and is picked up again on a later pass.
                                db.runquery("update chi_phi set online = 2 where id = " & makho)
                                runonline -= 1

                            End If
                        Else
                            ' Sends the local id as the remote id and stores license.lic.idonline
                            ' in the remote online column. Later updates from this side match on
                            ' that value.
                            If dbonline.runquery_online("insert into " & license.lic.idonline & "_chi_phi ( `id`, `nv`, `chiphi`, `noi_dung`, `tt`, `malohang`, `maloaichiphi`, `manhacungcap`, `conno`, `mathuephong` , `thungoai`, `online` ,`date`) values ( " & makho & " , @str1, " & chiphi & ", @str2,  " & tt & ",  " & malohang & ", " & maloaichiphi & ", " & manhacungcap & ", " & conno & ", @str3, " & thu & ", " & license.lic.idonline & " , @datetime1)", {nv, noidung, mathuephong}, New Date() {CDate(thoigian)}) Then
                                db.runquery("update chi_phi set online = 2 where id = " & makho)
                                runonline -= 1
                            End If

                        End If

                    Next i

                End If
                tb = Nothing
            End If
        Catch ex As Exception
            ' Any exception ends the whole pass at the row being handled. runonline still holds
            ' the rows not yet counted down, so the next Upload retries them.
            ghilog(" Lỗi upload chiphi mã : " & makho)
        End Try
        End SyncLock



    End Sub
    Public Shared Sub Upload()
        ' Uploads only when setting.kiemtraupload is on. Otherwise rows stay pending with
        ' runonline raised until a later call.
        If setting.kiemtraupload = True Then
            ' Each call starts its own thread and returns at once, so callers never wait for the
            ' remote server. Overlapping threads are serialised by khoaupload.
            Dim thread1 As New System.Threading.Thread(AddressOf Update_online)
            thread1.Start()

        End If

    End Sub
End Class
