' Keeps a ledger of loyalty point movements in the tichdiem table: earning and spending each
' insert one row, with heso 1 or -1, and diemcuakhach sums the rows into a balance. Each action
' does nothing while the point feature is off in settings.
Option Compare Text
Public Class tichdiem
    Public thoigian As DateTime, makhach As Integer, sotien As Integer, heso As Integer, loai As Integer, sohoadon As String, noidung As String
    Public Sub New(ByVal thoigian As DateTime, ByVal makhach As Integer, ByVal sotien As Integer, ByVal heso As Integer, ByVal loai As Integer, ByVal sohoadon As String, ByVal noidung As String)
        Me.thoigian = thoigian : Me.makhach = makhach : Me.sotien = sotien : Me.heso = heso : Me.loai = loai : Me.sohoadon = sohoadon : Me.noidung = noidung
    End Sub
    Public Function Insert() As Boolean
        ' The numbers are joined into the text, while the two strings and the time go in as
        ' parameters. Every new row starts with online 0.
        Dim sqlstr As String = "Insert into tichdiem ( makhach, sotien, heso , loai ,  online, noidung , sohoadon, thoigian) values (" & makhach & ", " & sotien & ", " & heso & ", " & loai & ",  0, @str1, @str2 , @datetime1 )"
        Return db.runquery(sqlstr, New String() {noidung, sohoadon}, New DateTime() {thoigian})
    End Function
    Public Shared Function diemcuakhach(ByVal makhach As Integer) As Integer
        If setting.chucnang(setting.type_chucnang.tichdiem) And makhach > 0 Then
            ' Balance is the sum of sotien times heso. For example, earning 50 and then using 20
            ' gives 50*1 + 20*(-1) = 30.
            Return strtoint(db.filltb("select sum(sotien * heso) from tichdiem where makhach = " & makhach).Rows(0)(0).ToString)
        Else
            Return 0
        End If
    End Function

    Public Shared Sub tichdiem(ByVal hdtp As hoadontraphong)
        If setting.chucnang(setting.type_chucnang.tichdiem) And hdtp.makhach > 0 Then
            Dim sotien As Integer = 0
            ' chuoitichdiem holds a mode and a value split by ";". Mode 1 is a percent: with
            ' "1;2", a total of 500000 gives 500000*2 \ 100 = 10000. Mode 2 gives one point per
            ' value: with "2;10000", it gives 500000 \ 10000 = 50. Any other mode leaves 0, so no
            ' row is written.
            Dim chuoi As String() = Text.RegularExpressions.Regex.Split(setting.chuoitichdiem, ";")
            If chuoi(0) = 1 Then
                sotien = hdtp.tongtien * strtodouble(chuoi(1)) \ 100
            ElseIf chuoi(0) = 2 Then
                sotien = hdtp.tongtien \ strtoint(chuoi(1))
            End If

            If sotien > 0 Then
                Dim td As New tichdiem(frmMAIN.ngaygio, hdtp.makhach, sotien, 1, 2, hdtp.sohoadon, "Tích điểm")
                td.Insert()
            End If

        End If
    End Sub
    Public Shared Sub sudungdiem(ByVal hdtp As hoadontraphong, ByVal sotien As Integer)
        If setting.chucnang(setting.type_chucnang.tichdiem) And sotien > 0 Then
            ' heso -1 makes this amount count against the balance in diemcuakhach.
            Dim td As New tichdiem(frmMAIN.ngaygio, hdtp.makhach, sotien, -1, 3, hdtp.sohoadon, "Sử dụng")
            td.Insert()
        End If
    End Sub
End Class
