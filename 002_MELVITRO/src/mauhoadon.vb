''' <summary>
''' Manages mauhoadon rows of kyhieu, ngonngu and a macdinh flag; the two-step Update_defaul leaves
''' at most one row flagged, and filltb lists the flagged row first.
''' </summary>
Public Class mauhoadon
    Public kyhieu As String
    Public ngonngu As String
    Public macdinh As Boolean

    ''' <summary>
    ''' These shared values become the column headers of filltb's result, so changing them relabels
    ''' the columns.
    ''' </summary>
    Public Shared _kyhieu As Object = "Ký hiệu"
    Public Shared _ngonngu As Object = "Mẫu hóa đơn"

    Public Sub New(kyhieu As String, ngonngu As String, macdinh As Boolean)
        Me.kyhieu = kyhieu
        Me.ngonngu = ngonngu
        Me.macdinh = macdinh
    End Sub

    Public Shared Sub Insert(kyhieu As String, ngonngu As String)
        ' Values are positional, so the table's columns must be kyhieu, ngonngu, macdinh in that
        ' order; new rows start with macdinh 0.
        db.runquery("insert into mauhoadon values (@str1, @str2, 0)", {kyhieu, ngonngu})
    End Sub
    Public Shared Sub Update(kyhieu As String, ngonngu As String)
        db.runquery("update mauhoadon set ngonngu = @str1 where kyhieu = @str2", {ngonngu, kyhieu})
    End Sub
    Public Shared Sub Update_defaul(kyhieu As String)
        ' Clearing every other row first means that, when kyhieu exists, it ends as the only row
        ' with macdinh 1; when it does not, no row is flagged.
        db.runquery("update mauhoadon set macdinh = 0 where kyhieu <> @str1", {kyhieu})
        db.runquery("update mauhoadon set macdinh = 1 where kyhieu = @str1", {kyhieu})
    End Sub

    Public Shared Function filltb() As DataTable
        Dim tb As DataTable
        tb = db.filltb("select kyhieu as [" & _kyhieu & "], ngonngu as [" & _ngonngu & "] from mauhoadon order by macdinh desc")
        Return tb
    End Function
    Public Shared Function kiemtra(kyhieu As String) As Boolean
        Dim tb As DataTable = db.filltb("select * from mauhoadon where kyhieu = '" & chuoisql(kyhieu) & "'")
        If tb.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Shared Function chuoisql(s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("'", "''")
    End Function
    Public Shared Sub Delete(kyhieu As String)
        db.runquery("delete from mauhoadon where kyhieu = @str1", {kyhieu})
    End Sub

End Class
