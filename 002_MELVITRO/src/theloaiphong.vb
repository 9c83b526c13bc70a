Option Compare Text

Public Class theloaiphong

    Public Shared Function filltb() As DataTable
        Dim tb As DataTable = db.filltb("select matheloai, tentheloai from theloaiphong order by matheloai asc")
        For i As Integer = 0 To tb.Rows.Count - 1
            ' Each tentheloai in column 1 is replaced by the result of dich before the table is
            ' returned.
            tb.Rows(i).Item(1) = dich(tb.Rows(i).Item(1))

        Next

        Return tb
    End Function
    Public Shared Function filltb(wheresql As String) As DataTable
        ' wheresql sits between the table name and order by, so it must be empty or a full clause
        ' that starts with where.
        Dim tb As DataTable = db.filltb("select matheloai, tentheloai from theloaiphong " & wheresql & " order by matheloai asc")
        For i As Integer = 0 To tb.Rows.Count - 1
            tb.Rows(i).Item(1) = dich(tb.Rows(i).Item(1))

        Next

        Return tb
    End Function

End Class
