Option Compare Text
Imports System.Data
''' <summary>
''' Holds one row of nguoi_dung and the shared helpers that read, change and upload that table. Each
''' shared or instance method that changes a row also sets its online flag so Update_online can push
''' it to the server copy later.
''' </summary>
Public Class nguoidung

    ''' <summary>
    ''' Count of local changes not yet confirmed online. It starts at 1 so the first upload pass
    ''' also looks for rows left pending from earlier, and Update_online does nothing while it is 0
    ''' or less.
    ''' </summary>
    Public Shared runonline As Object = 1
    ''' <summary>
    ''' khoaupload lets only one Update_online pass run at a time, even though each Upload starts a
    ''' new thread; khoadem guards every change to runonline.
    ''' </summary>
    Private Shared ReadOnly khoaupload As New Object
    Private Shared ReadOnly khoadem As New Object

    Public taikhoan As String
    Public matkhau As String
    Public tennguoidung As String
    Public phanquyen As String
    Public chotcongno As DateTime
    Public conno As Integer
    Public manhomnguoidung As Integer

    ''' <summary>
    ''' Display captions that filltb uses as column aliases, so the returned DataTable carries them
    ''' as headers.
    ''' </summary>
    Public Shared _taikhoan As Object = "Tài khoản"
    Public Shared _matkhau As Object = "Mật khẩu"
    Public Shared _tennguoidung As Object = "Tên người dùng"
    Public Shared _phanquyen As Object = "Phân quyền"
    Public Shared _chotcongno As Object = "Mốc chốt nợ"
    Public Shared _conno As Object = "Còn nợ"
    Public Shared _manhomnguoidung As Object = "Mã nhóm người dùng"
    Public Sub New(ByVal taikhoan As String, ByVal matkhau As String, ByVal tenguoidung As String, ByVal phanquyen As String, ByVal chotcongno As DateTime, ByVal conno As Integer, ByVal manhomnguoidung As Integer)
        Me.taikhoan = taikhoan
        Me.matkhau = matkhau
        Me.tennguoidung = tenguoidung
        Me.phanquyen = phanquyen
        Me.chotcongno = chotcongno
        Me.conno = conno
        Me.manhomnguoidung = manhomnguoidung
    End Sub

    ''' <summary>
    ''' Sum of con_lai over all users. An aggregate without GROUP BY returns one row, so Rows(0)
    ''' exists even when no rows match; the cell is then DBNull, whose ToString is an empty string
    ''' handed to strtodouble.
    ''' </summary>
    Public Shared Function tinhtonno() As Double
        Return strtodouble(db.filltb("select sum(con_lai) from nguoi_dung").Rows(0)(0).ToString)
    End Function

    Public Shared Function tinhtonno(ByVal taikhoan As String) As Double
        Return strtodouble(db.filltb("select sum(con_lai) from nguoi_dung where tai_khoan = '" & chuoisql(taikhoan) & "'").Rows(0)(0).ToString)
    End Function

    ''' <summary>
    ''' Clears every user's balance and stamps the cut-off date. The iif keeps rows never uploaded
    ''' at 0, so they are still inserted online, and turns synced rows (2) into 1, so they are
    ''' updated online.
    ''' </summary>
    Public Shared Sub Settonno(ByVal datetime As Date)
        runquery("update nguoi_dung set con_lai = 0 , chot_cong_no = @datetime, online = iif(online=0,0,1)", datetime)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    ''' <summary>
    ''' Same as above for a single account, setting its balance to conno instead of 0.
    ''' </summary>
    Public Shared Sub Settonno(ByVal taikhoan As String, ByVal conno As Integer, ByVal datetime As Date)
        runquery("update nguoi_dung set con_lai = " & conno & " , chot_cong_no = @datetime , online = iif(online=0,0,1) where tai_khoan = '" & chuoisql(taikhoan) & "'", datetime)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub

    ''' <summary>
    ''' Returns True only when account and password both match and the group from the first matching
    ''' row's manhomnguoidung allows login through nhomnguoidung.dangnhap; with a wrong password no
    ''' group is built.
    ''' </summary>
    Public Shared Function kiemtra(ByVal taikhoan As String, ByVal matkhau As String) As Boolean
        Dim result As Boolean = False
        ' chuoisql doubles single quotes so each value stays inside its quoted literal, e.g. a'b
        ' becomes a''b.
        Dim dt As DataTable = db.filltb("select manhomnguoidung from nguoi_dung where tai_khoan = '" & chuoisql(taikhoan) & "' and mat_khau = '" & chuoisql(matkhau) & "'")
        If dt.Rows.Count > 0 Then
            Dim nhomnd As New nhomnguoidung(CInt(dt.Rows(0)(0)))
            result = nhomnd.dangnhap
        End If
        Return result
    End Function
    Public Shared Function kiemtra(ByVal taikhoan As String) As Boolean
        Dim result As Boolean = False
        If db.filltb("select * from nguoi_dung where tai_khoan = '" & chuoisql(taikhoan) & "'").Rows.Count > 0 Then result = True
        Return result
    End Function
    ''' <summary>
    ''' The account must exist, since with no matching row Rows(0) raises. con_lai and
    ''' manhomnguoidung go through ToString then CInt, so a null cell there also raises.
    ''' </summary>
    Public Sub New(ByVal taikhoan As String)
        Dim dt As DataTable = db.filltb("select * from nguoi_dung where tai_khoan = '" & chuoisql(taikhoan) & "'")
        Me.taikhoan = dt.Rows(0)("tai_khoan").ToString
        Me.matkhau = dt.Rows(0)("mat_khau").ToString
        Me.tennguoidung = dt.Rows(0)("ten_nguoi_dung").ToString
        Me.phanquyen = dt.Rows(0)("phanquyen").ToString
        Me.chotcongno = CDate(dt.Rows(0)("chot_cong_no"))
        Me.conno = CInt(dt.Rows(0)("con_lai").ToString)
        Me.manhomnguoidung = CInt(dt.Rows(0)("manhomnguoidung").ToString)
    End Sub

    Public Shared Function filltb() As DataTable
        Return db.filltb("select tai_khoan as [" & _taikhoan & "], ten_nguoi_dung as [" & _tennguoidung & "], manhomnguoidung as [" & _manhomnguoidung & "] from nguoi_dung")
    End Function

    Public Sub Insert()
        runquery("insert into nguoi_dung values ('" & chuoisql(taikhoan) & "','" & chuoisql(matkhau) & "', '" & chuoisql(tennguoidung) & "', @datetime , " & conno & ",'" & chuoisql(phanquyen) & "'," & manhomnguoidung & ", 0 )", chotcongno)
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub

    Public Shared Sub Update(ByVal taikhoan As String, ByVal phanquyen As String)
        runquery("update nguoi_dung set phanquyen = @str1, online = iif(online=0,0,1) where tai_khoan = @str2", {phanquyen, taikhoan})
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub
    ''' <summary>
    ''' Rewrites every field except tai_khoan, which identifies the row and cannot be changed here.
    ''' </summary>
    Public Sub Update()
        runquery("update nguoi_dung set mat_khau = @str1, ten_nguoi_dung = @str2, con_lai = " & conno & ", phanquyen = @str3, manhomnguoidung = " & manhomnguoidung & ", chot_cong_no = @datetime1, online = iif(online=0,0,1) where tai_khoan = '" & chuoisql(taikhoan) & "'", {matkhau, tennguoidung, phanquyen}, {chotcongno})
        SyncLock khoadem
            runonline += 1
        End SyncLock
        Upload()
    End Sub

    ''' <summary>
    ''' Removes the row locally and passes the table name and where clause to xoa.Insert; it neither
    ''' bumps runonline nor starts an upload.
    ''' </summary>
    Public Shared Sub Delete(ByVal taikhoan As String)
        runquery("delete from nguoi_dung where tai_khoan = @str1", {taikhoan})
        Call xoa.Insert(" nguoi_dung ", " where tai_khoan = '" & chuoisql(taikhoan) & "'")
    End Sub

    ''' <summary>
    ''' Nothing passes through unchanged, and concatenating Nothing into the SQL text yields an
    ''' empty string.
    ''' </summary>
    Private Shared Function chuoisql(ByVal giatri As String) As String
        If giatri Is Nothing Then Return giatri
        Return giatri.Replace("'", "''")
    End Function


    '//--------------------------------------------------------------------------
    '//Copy dữ liệu lên server
    '//--------------------------------------------------------------------------

    Public Shared Sub Update_online()
        ' Holds the tai_khoan of the row being sent, so the log line can name it if the pass
        ' fails.
        Dim sql As String = ""
        SyncLock khoaupload
        Try
            If runonline > 0 Then
                ' Collects every row not yet synced: online 0 leads to an insert online, 1 to an
                ' update.
                Dim dtb As DataTable = db.filltb("select * from nguoi_dung where online <> 2 order by chot_cong_no desc")
                SyncLock khoadem
                    ' Resets the counter to the pending row count. Each success below takes one
                    ' off, so after the pass it equals the rows that failed and are retried next
                    ' time.
                    runonline = dtb.Rows.Count
                End SyncLock
                If dtb.Rows.Count > 0 Then
                    Dim time As DateTime
                    Dim matkhau, tennguoidung, phanquyen, conno, manhomnguoidung As String
                    For i As Integer = 0 To dtb.Rows.Count - 1

                        sql = dtb.Rows(i)("tai_khoan").ToString
                        matkhau = dtb.Rows(i)("mat_khau").ToString
                        tennguoidung = dtb.Rows(i)("ten_nguoi_dung").ToString
                        phanquyen = dtb.Rows(i)("phanquyen").ToString
                        time = CDate(dtb.Rows(i)("chot_cong_no"))
                        conno = dtb.Rows(i)("con_lai").ToString
                        manhomnguoidung = dtb.Rows(i)("manhomnguoidung").ToString
                        ' Only 1 selects the UPDATE; any other value below 2, in practice 0, takes
                        ' the INSERT branch.
                        If dtb.Rows(i)("online") = 1 Then
                            ' The server table name is prefixed with lic.idonline and its online
                            ' column holds that same id, so the WHERE touches only this
                            ' installation's row for the account.
                            If dbonline.runquery_online(("UPDATE `" & lic.idonline & "_nguoi_dung` SET `mat_khau`= @str1,`Ten_nguoi_dung`= @str2,`chot_cong_no`= @datetime1,`con_lai`=" & conno & ",`phanquyen`= @str3,`manhomnguoidung`= " & manhomnguoidung & " WHERE tai_khoan = @str4 and online = " & lic.idonline), {matkhau, tennguoidung, phanquyen, sql}, {time}) Then
                                ' Marked 2 only after the server accepts the statement; a False
                                ' result leaves the row pending for a later pass.
                                runquery("update nguoi_dung set online = 2 where tai_khoan = @str1", {sql})
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        Else
                            If dbonline.runquery_online("INSERT INTO `" & lic.idonline & "_nguoi_dung`(`Tai_khoan`, `mat_khau`, `Ten_nguoi_dung`, `chot_cong_no`, `con_lai`, `phanquyen`, `manhomnguoidung`, `online`) VALUES (@str1, @str2, @str3, @datetime1 ," & conno & ", @str4," & manhomnguoidung & "," & lic.idonline & ") ", {sql, matkhau, tennguoidung, phanquyen}, {time}) Then
                                runquery("update nguoi_dung set online = 2 where tai_khoan = @str1", {sql})
                                SyncLock khoadem
                                    runonline -= 1
                                End SyncLock
                            End If
                        End If
                    Next
                End If
                dtb = Nothing
            End If
        Catch ex As Exception
            ' Any exception ends the whole pass, so rows after the failing one wait for the next
            ' Upload.
            ghilog(" Lỗi upload nguoi_dung tai_khoan = '" & sql & "'")
        End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' Starts a background pass only when kiemtraupload is true; otherwise changes stay pending
    ''' with their online flags until a later call.
    ''' </summary>
    Public Shared Sub Upload()
        If kiemtraupload Then
            Dim t As New System.Threading.Thread(AddressOf Update_online)
            t.Start()
        End If
    End Sub
End Class
