' Keeps the nhomkhach table of guest groups, each with a name and a magg code. Rows are keyed by a
' manhomkhach the caller supplies rather than one the database generates, so kiemtra can check a
' key before Insert.
Option Compare Text
Imports System.Data
Public Class nhomkhach
    Shared Sub Update(tennhomkhach As String, manhomkhach As Integer, magg As String)
        db.runquery("update nhomkhach set tennhomkhach = @str1, magg = @str2 where manhomkhach = " & manhomkhach, New String() {tennhomkhach, magg})
    End Sub
    Shared Sub Insert(tennhomkhach As String, manhomkhach As Integer, magg As String)
        db.runquery("insert into nhomkhach (manhomkhach, tennhomkhach, magg) values (" & manhomkhach & ", @str1, @str2 )", New String() {tennhomkhach, magg})
    End Sub
    Shared Function kiemtra(manhomkhach As Integer) As Boolean
        Dim dt As DataTable
        dt = db.filltb("select manhomkhach from nhomkhach where manhomkhach = " & manhomkhach)
        If dt.Rows.Count > 0 Then
            Return True
        Else : Return False
        End If
    End Function
    Shared Function magg(manhomkhach As Integer) As String
        Dim dt As DataTable
        dt = db.filltb("select magg from nhomkhach where manhomkhach = " & manhomkhach)
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)(0).ToString
        Else
            ' A missing group yields an empty string rather than an error.
            Return ""
        End If
    End Function
    Shared Sub Delete(manhomkhach As Integer)
        ' Only the local row is removed; nothing here raises an upload counter.
        db.runquery("delete from nhomkhach where manhomkhach = " & manhomkhach)
    End Sub
End Class
