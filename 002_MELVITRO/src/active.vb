' Holds one row of the online `active` table, found by `key`. The row is either loaded from the
' database or built from supplied values. Update_key_new and Update_key_active write this object's
' fields back to that row, and save_license stores them in local files. Every string spliced into
' SQL goes through sqlreplace first.
Imports System.IO
Imports Raltavik

Public Class active

    Public key, idmay, loaiquanly, mamay, ghichu, custom As String
    Public ngay As DateTime
    Public idonline, sophong, solanactive, block, thoihan, phancung, time, server, khoatu As Integer

    ''' <summary>
    ''' Reads columns by ordinal 0 to 15, so it depends on the table's column order. No matching row
    ''' sets key to "". A failed query leaves every field at its default, with key as Nothing.
    ''' </summary>
    Public Sub New(ByVal key As String)
        Dim tb As DataTable = New DataTable
        If filltbonline(tb, "select * from `active` where `key` = '" & sqlreplace(key) & "'") Then
            If tb.Rows.Count > 0 Then
                Me.key = tb.Rows(0).Item(0).ToString
                idmay = tb.Rows(0).Item(1).ToString
                idonline = strtoint(tb.Rows(0).Item(2).ToString)
                ' An unparseable value leaves ngay as DateTime.MinValue.
                Date.TryParseExact(tb.Rows(0).Item(3).ToString, "yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, ngay)
                sophong = strtoint(tb.Rows(0).Item(4).ToString)
                loaiquanly = tb.Rows(0).Item(5).ToString
                solanactive = strtoint(tb.Rows(0).Item(6).ToString)
                block = strtoint(tb.Rows(0).Item(7).ToString)
                thoihan = strtoint(tb.Rows(0).Item(8).ToString)
                phancung = strtoint(tb.Rows(0).Item(9).ToString)
                time = strtoint(tb.Rows(0).Item(10).ToString)
                server = strtoint(tb.Rows(0).Item(11).ToString)
                khoatu = strtoint(tb.Rows(0).Item(12).ToString)
                mamay = tb.Rows(0).Item(13).ToString
                ghichu = tb.Rows(0).Item(14).ToString
                custom = tb.Rows(0).Item(15).ToString
            Else
                Me.key = ""
            End If
        End If
    End Sub

    Public Sub New(ByVal key As String, ByVal idmay As String, ByVal idonline As String, ByVal ngay As String, ByVal sophong As Integer, ByVal loaiquanly As String, ByVal solanactive As Integer, _
                   ByVal block As Integer, ByVal thoihan As Integer, ByVal phancung As Integer, ByVal time As Integer, ByVal server As Integer, ByVal khoatu As Integer, ByVal mamay As String, ByVal ghichu As String, ByVal custom As String)
        Me.key = key
        Me.idmay = idmay
        Me.idonline = idonline
        Date.TryParseExact(ngay, "yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Me.ngay)
        Me.sophong = sophong
        Me.loaiquanly = loaiquanly
        Me.solanactive = solanactive
        Me.block = block
        Me.thoihan = thoihan
        Me.phancung = phancung
        Me.time = time
        Me.server = server
        Me.khoatu = khoatu
        Me.mamay = mamay
        Me.ghichu = ghichu
        Me.custom = custom
    End Sub

    Public Function Update_key_new() As Boolean
        ' Sets ngay to the server's NOW() plus this object's thoihan in days, then zeroes thoihan
        ' in the row. For example, thoihan 30 gives NOW()+30 days.
        Return runquery_online("update active set solanactive = 1, thoihan = 0, ngay = DATE_ADD(NOW(),INTERVAL '" & thoihan & "' DAY ), idmay = '" & sqlreplace(idmay) & "' where `key` =  '" & sqlreplace(key) & "'")
    End Function
    Public Function Update_key_active() As Boolean
        ' Only solanactive and idmay change; ngay and thoihan are left as they are.
        Return runquery_online("update active set solanactive = 1, idmay = '" & sqlreplace(idmay) & "' where `key` =  '" & sqlreplace(key) & "'")
    End Function

    Public Sub save_license()
        Dim mh As New mahoa
        ' Seventeen semicolon-separated fields, with ngay as dd/MM/yyyy and fixed values in
        ' positions 7–9 and 11–12. Reordering them changes the stored layout.
        Dim sear As String = ngay.ToString("dd/MM/yyyy") & ";" & phancung.ToString & ";" & time.ToString() & ";" & idmay & ";" & sophong & ";" & idonline & ";0;0;1;" & server & ";1;0;" & loaiquanly & ";" & key & ";" & mamay & ";" & Me.khoatu & ";" & custom
        If File.Exists(Application.StartupPath + "\license.lic") Then
            File.Delete(Application.StartupPath + "\license.lic")
        End If
        ' license.lic receives the text returned by mh.MaHoa, while key.txt receives the key as
        ' plain text.
        File.WriteAllText(Application.StartupPath + "\license.lic", mh.MaHoa(sear, 2129, 6667))
        File.WriteAllText(Application.StartupPath + "\key.txt", key)
    End Sub

    ''' <summary>
    ''' Backslashes are doubled first, so the backslashes added by later replacements are not
    ''' doubled again. For example, O'Brien becomes O\'Brien. &amp; and = become the literal text
    ''' char(38) and char(61).
    ''' </summary>
    Public Shared Function sqlreplace(ByVal sql As String) As String
        sql = sql.Replace("\", "\\")
        sql = sql.Replace("'", "\'")
        sql = sql.Replace("""", "\""")
        sql = sql.Replace(")", "\)")
        sql = sql.Replace("(", "\(")
        sql = sql.Replace("&", "char(38)")
        sql = sql.Replace("=", "char(61)")
        Return sql
    End Function
End Class
