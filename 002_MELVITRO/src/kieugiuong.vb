' Holds one kieugiuong row tied to a madatphong and writes it to the kieugiuong table; rows are
' deleted per madatphong, not one by one.
Option Compare Text

Public Class kieugiuong
    Public madatphong As Integer
    Public soluong As Integer
    Public loaiphong As String
    Public kieu As String
    Public Sub New(ByVal madatphong As Integer, ByVal soluong As Integer, ByVal loaiphong As String, ByVal kieu As String)
        Me.madatphong = madatphong
        Me.soluong = soluong
        Me.loaiphong = loaiphong
        Me.kieu = kieu
    End Sub
    Public Sub Insert()
        ' loaiphong and kieu are passed as @str1 and @str2; the two integers are placed in the SQL
        ' text.
        db.runquery("insert into kieugiuong (madatphong, soluong, loaiphong, kieu) values (" & madatphong & "," & soluong & ",@str1, @str2)", {Me.loaiphong, kieu})
    End Sub
    Public Shared Sub Delete(ByVal madatphong As Integer)
        db.runquery("delete from kieugiuong where madatphong = " & madatphong)
    End Sub
End Class
