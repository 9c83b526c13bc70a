''' <summary>
''' Holds one magiamgia row keyed by magg, with four integer values and a start and end date, and
''' copies it to and from that table; the key is quote-escaped by chuoisql wherever it is placed
''' into SQL text.
''' </summary>
Public Class magiamgia
    Public magg As String
    Public pttienphong As Integer
    Public tienphong As Integer
    Public pttiendv As Integer
    Public tiendv As Integer
    Public batdau As Date
    Public ketthuc As Date
    Public Sub New(magg As String, pttienphong As Integer, tienphong As Integer, pttiendv As Integer, tiendv As Integer,
                   batdau As Date, ketthuc As Date)
        Me.magg = magg
        Me.pttienphong = pttienphong
        Me.tienphong = tienphong
        Me.pttiendv = pttiendv
        Me.tiendv = tiendv
        Me.batdau = batdau
        Me.ketthuc = ketthuc
    End Sub

    ''' <summary>
    ''' Reads columns by position 1 to 6, so it depends on the table's column order; Rows(0) throws
    ''' when no row has this magg.
    ''' </summary>
    Public Sub New(magg As String)
        Dim tb As DataTable = db.filltb("select * from magiamgia where magg = '" & chuoisql(magg) & "'")
        Me.magg = magg
        pttienphong = tb.Rows(0)(1)
        tienphong = tb.Rows(0)(2)
        pttiendv = tb.Rows(0)(3)
        tiendv = tb.Rows(0)(4)
        batdau = tb.Rows(0)(5)
        ketthuc = tb.Rows(0)(6)
    End Sub

    Public Sub Insert()
        db.runquery("Insert into magiamgia (magg, pttienphong, tienphong, pttiendv, tiendv, batdau, ketthuc ) values ('" & chuoisql(magg) & "'," & pttienphong & ", " & tienphong & "," & pttiendv & "," & tiendv & ", @datetime1, @datetime2 )", {batdau, ketthuc})
    End Sub
    Public Sub Update()
        ' Matches on magg, so the key itself cannot be changed here; batdau and ketthuc bind to
        ' @datetime1 and @datetime2 in that order.
        db.runquery("update magiamgia set pttienphong = " & pttienphong & ", tienphong = " & tienphong & ", pttiendv = " & pttiendv & ", tiendv = " & tiendv & ", batdau = @datetime1, ketthuc = @datetime2  where magg = '" & chuoisql(magg) & "'", {batdau, ketthuc})
    End Sub

    Public Shared Sub Delete(magg As String)
        db.runquery("delete from magiamgia where magg = @str1", {magg})
    End Sub

    ''' <summary>
    ''' True when at least one row has this magg.
    ''' </summary>
    Public Shared Function kiemtra(magg As String) As Boolean
        Dim ck As Boolean
        Dim tb As DataTable = db.filltb("select magg from magiamgia where magg = '" & chuoisql(magg) & "'")
        If tb.Rows.Count > 0 Then ck = True Else ck = False
        Return ck
    End Function

    Private Shared Function chuoisql(s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("'", "''")
    End Function

End Class
