Option Compare Text

Imports System.Threading
Public Class thuedo
    ''' <summary>
    ''' The fields mirror the thuedo columns, and mathue is set by Insert and then used as the key
    ''' by Update.
    ''' </summary>
    Public mathue As Integer
    Public madichvu As Integer
    Public dongia As Integer
    Public thanhtien As Integer
    Public makho As Integer
    Public tinhtrang As Integer
    Public makhach As Integer
    Public soluong As Double
    Public giavon As Double
    Public tendichvu As String
    Public donvi As String
    Public mathuephong As String
    Public batdau As Date
    Public ketthuc As Date
    ''' <summary>
    ''' Pending-upload counter used as in theloaihanghoa: each change adds one, and Update_online
    ''' resets it to the number of unsynced rows and subtracts each success.
    ''' </summary>
    Public Shared runonline = 1
    Public Sub New(mathue As Integer, madichvu As Integer, soluong As Double, dongia As Integer, makho As Integer, tendichvu As String, donvi As String, mathuephong As String, batdau As Date, ketthuc As Date, tinhtrang As Integer, makhach As Integer, thanhtien As Integer, giavon As Double)
        Me.mathue = mathue
        Me.madichvu = madichvu
        Me.soluong = soluong
        Me.dongia = dongia
        Me.thanhtien = thanhtien
        Me.makho = makho
        Me.tendichvu = tendichvu
        Me.donvi = donvi
        Me.mathuephong = mathuephong
        Me.batdau = batdau
        Me.ketthuc = ketthuc
        Me.tinhtrang = tinhtrang
        Me.makhach = makhach
        Me.giavon = giavon
    End Sub
    Sub Insert()
        ' The value returned by queryinsertreturnID is stored in mathue, and online = 0 marks the
        ' row for a remote insert.
        mathue = queryinsertreturnID("insert into thuedo ( madichvu, tendichvu, tinhtrang, mathuephong, makho, donvi, dongia, thanhtien, makhach,  batdau, ketthuc,soluong, giavon, online) values (" & madichvu & ", @str1 , " & tinhtrang & ", @str2, " & makho & ", @str3, " & dongia & ", " & thanhtien & ", " & makhach & ", @datetime1, @datetime2, " & doubletostring(soluong) & ", " & giavon & ", 0 )", {tendichvu, mathuephong, donvi}, {batdau, ketthuc})
        runonline += 1
        Upload()
    End Sub
    Sub Update()
        ' This rewrites the editable columns of the row keyed by mathue, so mathue must already
        ' hold a stored key. online becomes 1 unless it is 0, in which case it stays 0 because the
        ' row was never uploaded.
        runquery("update thuedo set  dongia = " & dongia & ", thanhtien = " & thanhtien & ", batdau = @datetime1, ketthuc = @datetime2, tinhtrang = " & tinhtrang & ", online = iif(online=0,0,1), soluong = " & doubletostring(soluong) & " where mathue = " & mathue, {batdau, ketthuc})
        runonline += 1
        Upload()
    End Sub

    Public Shared Sub Update_traphong(mathuephong As String)
        ' This closes every open rental (tinhtrang = 0) of the booking at frmMAIN.ngaygio, and
        ' rows already closed keep their ketthuc.
        runquery("update thuedo set ketthuc = @datetime, tinhtrang = 1, online = iif(online=0,0,1) where mathuephong = '" & mathuephong & "' and tinhtrang = 0", frmMAIN.ngaygio)
        runonline += 1
        Upload()
    End Sub

    Public Shared Function tongthuedo(mathuephong As String) As Integer
        Dim kq As Integer = 0
        Dim tb As DataTable = filltb("select madichvu, tendichvu, soluong, dongia, donvi, thanhtien, batdau, ketthuc, tinhtrang, mathue, makho from thuedo where mathuephong = '" & mathuephong & "'")
        If tb.Rows.Count > 0 Then
            For i As Integer = 0 To tb.Rows.Count - 1
                ' Column 8 is tinhtrang. Closed rows add their stored thanhtien from column 5, and
                ' open rows add the result of giachothue for madichvu and batdau up to
                ' frmMAIN.ngaygio. For example, a closed row of 20000 plus an open one priced at
                ' 15000 gives 35000.
                If tb.Rows(i)(8) = 1 Then
                    kq += tb.Rows(i)(5)
                Else
                    kq += giachothue(tb.Rows(i)(0), tb.Rows(i)(6), frmMAIN.ngaygio)
                End If
            Next

        End If
        Return kq
    End Function

    Public Shared Function kiemtratrado(mathuephong As String) As Boolean
        Dim kq As Boolean = True
        ' True means no open rental remains for the booking, and a booking with no rows also
        ' returns True.
        Dim tb As DataTable = filltb("select madichvu from thuedo where mathuephong = '" & mathuephong & "' and tinhtrang = 0")
        If tb.Rows.Count > 0 Then
            kq = False
        End If
        Return kq
    End Function

    Public Shared Function tinhtienthuedo(mathuephong As String) As Integer
        ' This sums only closed rows, unlike tongthuedo, which also prices the open ones.
        Dim tb As DataTable = filltb("select sum(thanhtien) from thuedo where mathuephong = '" & mathuephong & "' and tinhtrang = 1")
        Return strtoint(tb.Rows(0).Item(0).ToString)
    End Function
    Public Shared Sub Delete(mathuephong As String)
        runquery("Delete from thuedo where mathuephong = '" & mathuephong & "'")
        ' After the local delete, the table name and the same where clause are recorded with
        ' xoa.Insert.
        xoa.Insert(" thuedo ", " where mathuephong = '" & mathuephong & "'")
    End Sub
    Public Shared Sub Update_online()
        Dim ma As Integer = 0
        Try


            ' This is the same pass as in theloaihanghoa: rows with online <> 2 are sent newest
            ' first, with online = 1 sent as a remote update and 0 as a remote insert. Each
            ' success sets the local row to 2.
            If runonline > 0 Then
                Dim tb As DataTable = filltb("select * from thuedo where online <> 2 order by mathue desc")
                ' After this reset and the decrements, runonline equals the number of failed rows.
                ' For example, 5 pending rows with 2 failures leave 2, so the next Upload tries
                ' those rows again.
                runonline = tb.Rows.Count
                If tb.Rows.Count > 0 Then
                    For i As Integer = 0 To tb.Rows.Count - 1
                        ma = tb.Rows(i).Item("mathue")
                        Dim madichvu As Integer = tb.Rows(i).Item("madichvu")
                        Dim soluong As Double = tb.Rows(i).Item("soluong")
                        Dim dongia As Integer = tb.Rows(i).Item("dongia")
                        Dim thanhtien As Integer = tb.Rows(i).Item("thanhtien")
                        Dim makho As Integer = tb.Rows(i).Item("makho")
                        Dim tendichvu As String = tb.Rows(i).Item("tendichvu").ToString
                        Dim donvi As String = tb.Rows(i).Item("donvi").ToString
                        Dim mathuephong As String = tb.Rows(i).Item("mathuephong").ToString
                        Dim batdau As Date = tb.Rows(i).Item("batdau")
                        Dim ketthuc As Date = tb.Rows(i).Item("ketthuc")
                        ' tinhtrang, makhach and giavon are kept as Object and joined into the SQL
                        ' text as they are.
                        Dim tinhtrang As Object = tb.Rows(i).Item("tinhtrang")
                        Dim makhach As Object = tb.Rows(i).Item("makhach")
                        Dim giavon As Object = tb.Rows(i).Item("giavon")
                        If tb.Rows(i).Item("online") = 1 Then
                            ' An empty string array is passed because only the two dates are
                            ' parameters, and the remote row is matched by mathue together with
                            ' online = license.lic.idonline.
                            If runquery_online("update " & license.lic.idonline & "_thuedo set  dongia = " & dongia & ", thanhtien = " & thanhtien & ", batdau = @datetime1, ketthuc = @datetime2, tinhtrang = " & tinhtrang & ", soluong = " & doubletostring(soluong) & " where mathue = " & ma & " and online = " & license.lic.idonline, New String() {}, {batdau, ketthuc}) Then
                                runquery("update thuedo set online = 2 where mathue = " & ma)
                                runonline -= 1
                            End If
                        Else
                            ' The insert includes mathue, so the remote row keeps the local key
                            ' that later remote updates match on.
                            If runquery_online("insert into " & license.lic.idonline & "_thuedo ( mathue, madichvu, tendichvu, tinhtrang, mathuephong, makho, donvi, dongia, thanhtien, makhach,  batdau, ketthuc,soluong, giavon, online) values (" & ma & "," & madichvu & ", @str1 , " & tinhtrang & ", @str2, " & makho & ", @str3, " & dongia & ", " & thanhtien & ", " & makhach & ", @datetime1, @datetime2, " & doubletostring(soluong) & " , " & giavon & ", " & license.lic.idonline & " )", {tendichvu, mathuephong, donvi}, {batdau, ketthuc}) Then
                                runquery("update thuedo set online = 2 where mathue = " & ma)
                                runonline -= 1
                            End If
                        End If
                    Next
                End If
                tb = Nothing
            End If
        Catch ex As Exception
            ' The log records the mathue of the row that threw, and that row and the ones after it
            ' stay unsynced for a later pass.
            ghilog(" Lỗi upload thuedo mathue : " & ma)
        End Try

    End Sub

    Public Shared Sub Upload()
        If kiemtraupload Then
            ' Each call starts its own thread to run Update_online.
            Dim tload As New Thread(AddressOf Update_online)
            tload.Start()
        End If
    End Sub
End Class
