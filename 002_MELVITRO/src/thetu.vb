Option Compare Text

Public Class thetu
    Public Shared Sub Insert(mathuephong As String, mathe As String, makhoaphong As String, ngaybatdau As Date, hansudung As Date)
        ' The trailing 0 sets xoa, so a new card starts active, and the other methods treat xoa =
        ' 0 as a card still in use.
        runquery("Insert into thetu values (@str1, @str2, @str3, @datetime1, @datetime2, 0)", {mathuephong, mathe, makhoaphong}, {ngaybatdau, hansudung})
    End Sub
    Public Shared Sub Update_xoathe(mathe As String, mathuephong As String)
        ' This marks the card removed (xoa = 1) and ends its validity at frmMAIN.ngaygio, changing
        ' only rows that are still active.
        runquery("update thetu set hansudung = @datetime, xoa = 1 where mathuephong = '" & mathuephong & "' and mathe = '" & mathe & "' and xoa = 0", frmMAIN.ngaygio)
    End Sub
    Public Shared Sub Update_xoathe(mathe As String)
        runquery("update thetu set hansudung = @datetime, xoa = 1 where mathe = '" & mathe & "' and xoa = 0", frmMAIN.ngaygio)
    End Sub
    Public Shared Sub Update_matthe(mathuephong As String)
        ' xoa = 2 sets apart every active card of the booking and leaves hansudung as it is.
        runquery("update thetu set xoa = 2 where mathuephong = '" & mathuephong & "' and xoa = 0")
    End Sub
    Public Shared Function taomathehune() As Integer
        Dim ma As Integer = 1

        ' DBtype 0 uses CInt and other types use CAST ... UNSIGNED, so mathe is compared as a
        ' number. For example, with '9' and '41' stored the max is 41 and the result is 42,
        ' whereas the text maximum would be '9'.
        If DBtype = 0 Then
            Dim tb As DataTable = filltb("select max(CInt(mathe)) from thetu")
            ma = strtoint(tb.Rows(0).Item(0).ToString) + 1
        Else
            Dim tb As DataTable = filltb("select max(CAST(mathe as UNSIGNED)) from thetu")
            ma = strtoint(tb.Rows(0).Item(0).ToString) + 1
        End If

        Return ma
    End Function
    Public Shared Function kiemtra_tongsothe(mathuephong As String) As Integer
        ' This counts every card of the booking, removed or not, while kiemtra_tongsothe_condung
        ' counts only rows with xoa = 0.
        Dim tb As DataTable = filltb("select * from thetu where mathuephong = '" & mathuephong & "'")
        Return tb.Rows.Count
    End Function
    Public Shared Function kiemtra_tongsothe_condung(mathuephong As String) As Integer
        Dim tb As DataTable = filltb("select * from thetu where mathuephong = '" & mathuephong & "' and xoa = 0")
        Return tb.Rows.Count
    End Function
    Public Shared Function kiemtra_thecuaphong(mathe As String, mathuephong As String) As Boolean
        Dim tb As DataTable = filltb("select * from thetu where mathuephong = '" & mathuephong & "' and xoa = 0 and mathe = '" & mathe & "'")
        If tb.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Sub Delete(mathuephong As String)
        runquery("Delete from thetu where mathuephong = '" & mathuephong & "'")
    End Sub
    Public Shared Function maphong(mathe As String) As Integer
        Dim kq As Integer = 0
        ' Only an active card on a room whose trang_thai is 1 or 4 matches, and with no match the
        ' result stays 0.
        Dim tb As DataTable = filltb("select ma_phong from phong inner join thetu on phong.ma_hd = thetu.mathuephong where xoa = 0 and ( trang_thai = 1 or trang_thai = 4 ) and mathe = '" & mathe & "'")
        If tb.Rows.Count > 0 Then
            kq = strtoint(tb.Rows(0).Item(0).ToString)
        End If
        Return kq
    End Function
End Class
