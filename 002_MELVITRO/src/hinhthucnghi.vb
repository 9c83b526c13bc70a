' Reads and edits the hinhthucnghi table of hinhthuc codes and noidung text. The wheresql overload
' appends the caller's text to the query and passes each noidung through dich, while the
' parameterless overload returns the text as stored. Code 7 is checked, added and removed by its
' own three methods.
Option Compare Text
Imports MySql.Data.MySqlClient

Public Class hinhthucnghi
    ''' <summary>
    ''' Column names used as row item keys in filltb.
    ''' </summary>
    Public Shared _hinhthuc = "hinhthuc"
    Public Shared _noidung = "noidung"
    Public Shared Function filltb() As DataTable
        Return db.filltb("select * from hinhthucnghi")
    End Function

    Public Shared Function filltb(ByVal wheresql As String) As DataTable
        Dim tb As DataTable = db.filltb("select * from hinhthucnghi " & wheresql)
        For i = 0 To tb.Rows.Count - 1
            ' Rewrites the value in the returned DataTable only, not in the database.
            tb.Rows(i).Item(_noidung) = dich(tb.Rows(i).Item(_noidung))
        Next


        Return tb
    End Function

    Public Shared Function returnnoidung(ByVal hinhthuc As Integer) As String
        ' Rows(0) throws when no row has this hinhthuc.
        Return db.filltb("select noidung from hinhthucnghi where hinhthuc = " & hinhthuc).Rows(0)(0)
    End Function

    Public Shared Function kiemtragiahopdong() As Boolean
        Dim hientai As Boolean = False

        ' True when at least one row has code 7.
        If db.filltb("select * from hinhthucnghi where hinhthuc = 7").Rows.Count > 0 Then
            hientai = True
        End If
        Return hientai
    End Function

    Public Shared Sub Insert_giahopdong()
        runquery("insert into hinhthucnghi (hinhthuc, noidung) values (7,'Hợp đồng')")
    End Sub

    Public Shared Sub Delete_giahopdong()
        runquery("delete from hinhthucnghi where hinhthuc = 7")

    End Sub


End Class
