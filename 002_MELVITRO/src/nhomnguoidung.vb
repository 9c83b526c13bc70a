' Represents one user group, with its name, phanquyen text and dangnhap flag, and reads and writes
' it in the nhomnguoidung table. The shared strings are display captions that filltb uses as
' column aliases, and the id constructor reads fields back by those same captions, so changing a
' caption changes both the grid header and the lookup. Insert fills manhomnguoidung from the
' generated id, which Update then uses.
Option Compare Text
Imports System.Data
Public Class nhomnguoidung
    Public manhomnguoidung As Integer
    Public tennhom As String
    Public phanquyen As String
    Public dangnhap As Boolean
    Public Shared _manhomnguoidung = "Mã nhóm người dùng"
    Public Shared _tennhom = "Tên nhóm"
    Public Shared _phanquyen = "Phân quyền"
    Public Shared _dangnhap = "Đăng nhập"
    Sub New(manhomnguoidung As Integer, tennhom As String, phanquyen As String, dangnhap As Boolean)
        Me.manhomnguoidung = manhomnguoidung
        Me.tennhom = tennhom
        Me.phanquyen = phanquyen
        Me.dangnhap = dangnhap
    End Sub
    Sub New(manhomnguoidung As Integer)
        Dim dt As DataTable
        ' With no matching row, Rows(0) throws, so callers should check kiemtra first.
        dt = filltb("where manhomnguoidung = " & manhomnguoidung)
        Me.manhomnguoidung = manhomnguoidung
        Me.tennhom = dt.Rows(0).Item(_tennhom)
        Me.phanquyen = dt.Rows(0).Item(_phanquyen)
        Me.dangnhap = dt.Rows(0).Item(_dangnhap)
    End Sub
    Shared Function filltb() As DataTable
        Return db.filltb("Select manhomnguoidung as [" & _manhomnguoidung & "], tennhom as [" & _tennhom & "], phanquyen as [" & _phanquyen & "], dangnhap as [" & _dangnhap & "] from nhomnguoidung")
    End Function
    ''' <summary>
    ''' wheresql is appended verbatim after the table name, so it must carry its own where keyword,
    ''' as in "where manhomnguoidung = 3".
    ''' </summary>
    Shared Function filltb(wheresql As String) As DataTable
        Return db.filltb("Select manhomnguoidung as [" & _manhomnguoidung & "], tennhom as [" & _tennhom & "], phanquyen as [" & _phanquyen & "], dangnhap as [" & _dangnhap & "] from nhomnguoidung " & wheresql)
    End Function
    Shared Function kiemtra(manhomnguoidung As Integer) As Boolean
        Dim dt As DataTable
        dt = filltb("where manhomnguoidung = " & manhomnguoidung)
        If dt.Rows.Count > 0 Then
            Return True
        Else : Return False
        End If
    End Function
    Function Insert() As Integer
        ' dangnhap is concatenated into the SQL as the Boolean text True or False rather than
        ' bound as a parameter.
        Me.manhomnguoidung = db.queryinsertreturnID("insert into nhomnguoidung (tennhom, phanquyen, dangnhap) values ('" & Replace(tennhom, "'", "''") & "','" & Replace(phanquyen, "'", "''") & "', " & dangnhap & ")")
        Return manhomnguoidung
    End Function
    Sub Update()
        db.runquery("update nhomnguoidung set tennhom = @str1, phanquyen = @str2, dangnhap = " & dangnhap & " where manhomnguoidung = " & manhomnguoidung, New String() {tennhom, phanquyen})
    End Sub
    Shared Sub Delete(manhomnguoidung As Integer)
        db.runquery("delete from nhomnguoidung where manhomnguoidung = " & manhomnguoidung)
    End Sub


End Class
