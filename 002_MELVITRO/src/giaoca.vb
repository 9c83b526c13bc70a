' Records shift handovers: time, giving and receiving employee, amount, fund, remainder, and two
' settlement flags, tt1 for the giver and tt2 for the receiver. An instance carries one handover
' and Insert writes it; shared methods query by receiver, date range or unsettled side, mark rows
' settled, and mirror pending rows to an online table prefixed with license.lic.idonline. The
' online column uses 0 for new, 1 for changed after upload and 2 for synced, and the handover date
' identifies a row both locally and remotely. Writes raise runonline and call Upload, which starts
' Update_online on a new thread when setting.kiemtraupload is True.
Option Compare Text
Imports Raltavik
Public Class giaoca
    Public Shared runonline As Object = 1
    Public thoigian As DateTime
    Public nvgiao As String
    Public nvnhan As String
    Public sotien As Double
    Public quy As Double
    Public con As Double
    Public tt1 As Boolean = False
    Public tt2 As Boolean = False
    Public Shared _thoigian As Object = "Thời gian"
    Sub New(thoigian As DateTime, nvgiao As String, nvnhan As String, sotien As Double, quy As Double, con As Double)
        Me.thoigian = thoigian
        Me.nvgiao = nvgiao
        Me.nvnhan = nvnhan
        Me.sotien = sotien
        Me.quy = quy
        Me.con = con
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a name can sit inside a quoted SQL literal, and Nothing becomes an
    ''' empty string, e.g. a'b becomes a''b.
    ''' </summary>
    Private Shared Function chuoisql(giatri As String) As String
        Return If(giatri, "").Replace("'", "''")
    End Function

    Shared Function filltb(nhanviennhan As String) As DataTable
        ' Returns only the dates of handovers the given employee received, newest first.
        filltb = db.filltb("select date as [" & _thoigian & "] from giao_ca where nv_nhan = '" & chuoisql(nhanviennhan) & "' order by date desc")
    End Function
    Shared Function filltb(datetime1 As DateTime, datetime2 As DateTime) As DataTable
        ' Both bounds are inclusive and passed as parameters rather than concatenated.
        filltb = db.filltb("select date as [Thời gian], nv_giao as [Nhân viên giao], nv_nhan as [Nhân viên nhận], quy as [Quỹ], so_tien as [Số tiền giao], con as [Còn], tt1 as [Thanh khoản NV giao], tt2 as [Thanh khoản NV nhận] from giao_ca where date >= @datetime1 and date <= @datetime2 order by date desc", datetime1, datetime2)
    End Function
    ' thanh toán 2 ==0
    Shared Function filltb_nhancatruoc(nv As String) As DataTable
        ' An empty name returns rows for all employees; otherwise only those received by nv.
        If nv = "" Then
            filltb_nhancatruoc = db.filltb("select date as [Thời gian], nv_giao as [Nhân viên giao], nv_nhan as [Nhân viên nhận], so_tien as [Số tiền], tt1 as [Thanh khoản NV giao], tt2 as [Thanh khoản NV nhận] from giao_ca where tt2 = 0  order by date desc")
        Else
            filltb_nhancatruoc = db.filltb("select date as [Thời gian], nv_giao as [Nhân viên giao], nv_nhan as [Nhân viên nhận], so_tien as [Số tiền], tt1 as [Thanh khoản NV giao], tt2 as [Thanh khoản NV nhận] from giao_ca where tt2 = 0 and nv_nhan = '" & chuoisql(nv) & "'  order by date desc")
        End If
    End Function
    Shared Function filltb_giaocasau(nv As String) As DataTable
        ' Mirrors filltb_nhancatruoc but for the giving side: tt1 = 0 and, when nv is given, only
        ' rows nv handed over.
        If nv = "" Then
            filltb_giaocasau = db.filltb("select date as [Thời gian], nv_giao as [Nhân viên giao], nv_nhan as [Nhân viên nhận], so_tien as [Số tiền], tt1 as [Thanh khoản NV giao], tt2 as [Thanh khoản NV nhận] from giao_ca where tt1 = 0  order by date desc")
        Else
            filltb_giaocasau = db.filltb("select date as [Thời gian], nv_giao as [Nhân viên giao], nv_nhan as [Nhân viên nhận], so_tien as [Số tiền], tt1 as [Thanh khoản NV giao], tt2 as [Thanh khoản NV nhận] from giao_ca where tt1 = 0 and nv_giao = '" & chuoisql(nv) & "' order by date desc")
        End If
    End Function
    ''' <summary>
    ''' Finds the first handover the employee gave after the time they received, which ends their
    ''' shift. For example, received at 08:00 with handovers given at 16:00 and 23:00, it returns
    ''' 16:00. With no later handover it returns frmMAIN.ngaygio.
    ''' </summary>
    Shared Function thoigianhetca(nhanvien As String, thoigiannhan As DateTime) As DateTime
        Dim dt As DataTable
        Dim thoigian As DateTime = frmMAIN.ngaygio
        dt = db.filltb("select date as [" & _thoigian & "] from giao_ca where nv_giao = '" & chuoisql(nhanvien) & "' and date > @datetime order by date asc", thoigiannhan)
        If dt.Rows.Count > 0 Then
            thoigian = dt.Rows(0)(0)
        End If
        Return thoigian
    End Function
    Public Sub Insert()

        ' Numbers and the two flags are concatenated as text, the names and the date go as
        ' parameters, and online starts at 0 so the next upload inserts the row remotely.
        Dim sql As String = "insert into giao_ca (nv_giao, so_tien, nv_nhan, tt1, tt2, quy, con , [date], online) values (@str1," & sotien & ",@str2, " & tt1 & ", " & tt2 & ", " & quy & ", " & con & ", @datetime1, 0)"
        ' Array order must match the placeholders: nvgiao for @str1, nvnhan for @str2, thoigian
        ' for @datetime1.
        Dim _strings As String() = {nvgiao, nvnhan}
        Dim _datetimes As DateTime() = {thoigian}
        db.runquery(sql, _strings, _datetimes)
        runonline += 1
        Upload()
    End Sub

    Shared Sub Updatett()
        ' Settles both sides of every open handover at once; iif leaves never-uploaded rows at 0.
        db.runquery("update giao_ca set tt1=1, tt2=1, online = iif(online=0,0,1) where tt1=0 or tt2= 0")
        runonline += 1
        Upload()
    End Sub
    Shared Sub Updatett(nv As String)
        ' Uses two statements because one employee settles tt1 on handovers they gave and tt2 on
        ' those they received.
        db.runquery("update giao_ca set tt1=1, online = iif(online=0,0,1) where nv_giao = @str and tt1=0", nv)
        db.runquery("update giao_ca set tt2=1, online = iif(online=0,0,1) where nv_nhan = @str and tt2=0", nv)
        runonline += 1
        Upload()
    End Sub

    Shared Sub Update_online()
        Dim _date As New DateTime
        Try
            If runonline > 0 Then
                ' The ordinal reads below assume the column order date, nv_giao, so_tien, nv_nhan,
                ' tt1, tt2, quy, con.
                Dim dt As DataTable = db.filltb("select * from giao_ca where online <> 2 order by date desc")
                ' The counter is reset to the pending count and decremented per success, leaving
                ' the number of failures.
                runonline = dt.Rows.Count
                If dt.Rows.Count > 0 Then
                    For i = 0 To dt.Rows.Count - 1
                        _date = dt.Rows(i)(0)
                        Dim nv_giao = dt.Rows(i)(1).ToString
                        Dim so_tien = dt.Rows(i)(2)
                        Dim nv_nhan = dt.Rows(i)(3).ToString
                        Dim tt1 = dt.Rows(i)(4)
                        Dim tt2 = dt.Rows(i)(5)
                        Dim quy = dt.Rows(i)(6)
                        Dim con = dt.Rows(i)(7)
                        If dt.Rows(i)("online") = 1 Then
                            ' The remote row is found by date alone, and the flags are written as
                            ' quoted text.
                            If dbonline.runquery_online("UPDATE `" & license.lic.idonline & "_giao_ca` SET `nv_giao`=@str1,`so_tien`=" & so_tien & ",`nv_nhan`=@str2,`tt1`='" & tt1 & "',`tt2`='" & tt2 & "',`quy`=" & quy & ",`con`=" & con & ",`online`=" & license.lic.idonline & " WHERE `date`= @datetime1", {nv_giao, nv_nhan}, {_date}) = True Then
                                ' The row is marked synced by its date, the same key used
                                ' remotely.
                                db.runquery("update giao_ca set online = 2 where date = @datetime", _date)
                                runonline -= 1
                            End If
                        Else
                            If dbonline.runquery_online("INSERT INTO `" & license.lic.idonline & "_giao_ca`(`date`, `nv_giao`, `so_tien`, `nv_nhan`, `tt1`, `tt2`, `quy`, `con`, `online`) VALUES (@datetime1,@str1," & so_tien & ",@str2,'" & tt1 & "','" & tt2 & "'," & quy & "," & con & "," & license.lic.idonline & ")", {nv_giao, nv_nhan}, {_date}) = True Then

                                db.runquery("update giao_ca set online = 2 where date = @datetime", _date)
                                runonline -= 1
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' The log carries the date of the row being processed and the exception text; later
            ' rows wait for the next run.
            ghilog(" Lỗi upload giao_ca date : " & _date.ToString & ex.ToString)
        End Try
    End Sub
    Shared Sub Upload()
        If setting.kiemtraupload = True Then
            Dim t2 As New Threading.Thread(AddressOf Update_online)
            t2.Start()
        End If
    End Sub

End Class
