''' <summary>
''' Holds one service line of a booking and writes it to the service table. Insert sends the two
''' numeric fields as literal SQL and binds the two strings and the date as parameters. The shared
''' Delete removes every row of a booking number without needing an instance.
''' </summary>
Public Class dbservice

    Public madatphong, soluong As Int32
    Public dichvu, mathuephong As String
    Public ngay As Date

    Sub New(madatphong As Int32, soluong As Int32, dichvu As String, ngay As Date, mathuephong As String)

        Me.madatphong = madatphong

        Me.soluong = soluong
        Me.dichvu = dichvu
        Me.ngay = ngay

        Me.mathuephong = mathuephong
    End Sub

    Sub Insert()

        Dim sql As String = "insert into service (madatphong, soluong, dichvu, mathuephong, [ngay]) values (" _
            & madatphong & "," & soluong & ", @str1, @str2, @datetime1 )"

        ' Array order must match the @str1 and @str2 placeholders; the date goes separately, into
        ' @datetime1.
        Dim strar(1) As String
        strar(0) = dichvu
        strar(1) = mathuephong

        Dim datetime() As Date = {ngay}

        runquery(sql, strar, datetime)

    End Sub

    Shared Sub Delete(madatphong As Int32)

        runquery("delete from service where madatphong = " & madatphong)

    End Sub
End Class
