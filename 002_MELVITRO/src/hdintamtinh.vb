' Option Compare Text makes string comparisons in this file case-insensitive. Each instance holds
' one line item for a mathuephong and computes thanhtien from soluong and dongia. Insert writes
' the item to the local hdintamtinh table with online = 0 and then calls Upload, which runs
' Update_online on a new thread. When kiemtra_upload returns true, Update_online copies each
' online = 0 row to the idonline-prefixed table through dbonline.runquery_online. It marks the
' local row online = 2 only after that copy succeeds.
Option Compare Text
Imports MySql.Data.MySqlClient

Public Class hdintamtinh
    Public madichvu As Integer
    Public dongia, thanhtien As Integer
    Public soluong As Double
    Public tendichvu, donvi, mathuephong As String
    Public timetext As String
    Public thoigian As Date
    Public Sub New(ByVal mathuephong As String, ByVal thoigian As Date, ByVal madichvu As Integer,
                   ByVal tendichvu As String, ByVal soluong As Double, ByVal donvi As String, ByVal dongia As Integer)
        Me.madichvu = madichvu
        Me.soluong = soluong
        Me.dongia = dongia
        ' soluong * dongia is a Double and is converted to Integer with VB rounding to even. For
        ' example, 1.5 * 3 = 4.5 becomes 4, and 2.5 * 3 = 7.5 becomes 8.
        thanhtien = soluong * dongia
        Me.tendichvu = tendichvu
        Me.donvi = donvi
        Me.mathuephong = mathuephong
        Me.thoigian = thoigian
        ' Gives a 12-digit text stamp to the second. Update_online uses it with the other key
        ' columns to find this row again.
        timetext = thoigian.ToString("yyMMddHHmmss")
    End Sub

    Public Sub Insert()
        ' String values bind in order to @str1 to @str4, and thoigian binds to @datetime1. soluong
        ' is formatted through doubletostring. online = 0 marks the row as not yet uploaded.
        runquery("insert into hdintamtinh (mathuephong, timetext, madichvu, tendichvu, soluong , donvi, dongia, thanhtien, online, thoigian) values (@str1, @str2, " & madichvu & ", @str3, " & doubletostring(soluong) & " , @str4  , " & dongia & ", " & thanhtien & ",  0 , @datetime1)", {mathuephong, timetext, tendichvu, donvi}, {thoigian})
        ' Every insert starts an upload pass, so rows left unsent by earlier passes are retried
        ' here too.
        Upload()
    End Sub

    Public Shared Sub Update_gopmahang(ByVal mahang As Integer, mahang2 As Integer)
        ' Repoints every row whose madichvu is mahang2 to mahang.
        runquery("update hdintamtinh set madichvu = " & mahang & " where madichvu = " & mahang2)
    End Sub

    Public Shared Sub Update_online()
        Dim mathuephong As String = ""
        Dim madichvu As Integer = 0
        Try
            If kiemtra_upload() Then
                ' Rows already marked 2 are excluded. Of the rest, only rows with online = 0 are
                ' sent, at the check below.
                Dim tb As DataTable = filltb("select * from hdintamtinh where online <> 2  order by mathuephong desc")
                If tb.Rows.Count > 0 Then
                    For i = 0 To tb.Rows.Count - 1
                        mathuephong = tb.Rows(i)("mathuephong")
                        Dim timetext = tb.Rows(i)("timetext")
                        Dim thoigian = tb.Rows(i)("thoigian")
                        madichvu = tb.Rows(i)("madichvu")
                        Dim soluong = tb.Rows(i)("soluong")
                        Dim dongia = tb.Rows(i)("dongia")
                        Dim thanhtien = tb.Rows(i)("thanhtien")
                        Dim tendichvu = tb.Rows(i)("tendichvu")
                        Dim donvi = tb.Rows(i)("donvi")
                        If tb.Rows(i)("online") = 0 Then
                            ' The remote row stores idonline in its online column, not 0 or 2.
                            If dbonline.runquery_online("insert into " & Global.MELVITRO.license.lic.idonline & "_hdintamtinh (`mathuephong`, `timetext`, `thoigian`, `madichvu`, `tendichvu`, `soluong`, `donvi`, `dongia`, `thanhtien`, `online`) values (@str1, @str2, @datetime1, " & madichvu & ", @str3, " & soluong & ", @str4  , " & dongia & ", " & thanhtien & ",  " & Global.MELVITRO.license.lic.idonline & " )", {mathuephong, timetext, tendichvu, donvi}, {thoigian}) Then
                                ' Matches on mathuephong, timetext, madichvu, tendichvu and
                                ' dongia, so all local rows that are equal on these columns are
                                ' marked together.
                                runquery("update hdintamtinh set online = 2 where mathuephong = @str1 and timetext = @str2 and madichvu = " & madichvu & " and tendichvu = @str3 and dongia = " & dongia, New String() {mathuephong, timetext, tendichvu})
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' One exception ends the whole loop. Rows after it keep online = 0 and are picked up
            ' by the next pass.
            ghilog(" Lỗi upload hdintamtinh mathuephong : " & mathuephong & " , madichvu : " & madichvu)
        End Try
    End Sub

    ''' <summary>
    ''' Each call starts its own thread, so Insert returns without waiting for the upload.
    ''' </summary>
    Public Shared Sub Upload()
        Dim t As New Threading.Thread(AddressOf Update_online)
        t.Start()
    End Sub
End Class
