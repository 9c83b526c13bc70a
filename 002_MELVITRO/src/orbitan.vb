' Wraps the native CLock.dll card encoder. Each method calls dv_connect(1) only while
' khoathetu.initkhoathetu is 0, pauses 200 ms, and sets the flag to 1 on success. MFDLL and thlock
' check the same flag, so a connection made through one class is treated as already open by the
' others. A non-zero status from a card call shows its code and triggers another dv_connect, with
' the flag left at 1.
Option Compare Text
Imports System.Text

Public Class orbitan

#Region "đầu đọc thẻ"


    Public Declare Function dv_connect Lib "CLock.dll" (ByVal beep As Short) As Short
    Public Declare Function dv_read_card Lib "CLock.dll" (ByVal pass As String, ByVal cardno As StringBuilder, ByVal building As StringBuilder, ByVal sophong As StringBuilder, ByVal commdoors As StringBuilder, ByVal nhanphong As StringBuilder, ByVal traphong As StringBuilder) As Short
    Public Declare Function dv_write_card Lib "CLock.dll" (ByVal pass As String, ByVal building As String, ByVal sophong As String, ByVal commdoors As String, ByVal nhanphong As String, ByVal traphong As String) As Short
    Public Declare Function dv_delete_card Lib "CLock.dll" (ByVal room As StringBuilder) As Short

    Public Shared Function readcard(ByRef pas As String, ByRef mathe As String) As Boolean
        If khoathetu.initkhoathetu = 0 Then
            Dim res As Short = dv_connect(1)
            Application.DoEvents()
            Threading.Thread.Sleep(200)
            If Not res = 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & res, MsgBoxStyle.Critical)
                Return False
            Else
                khoathetu.initkhoathetu = 1
            End If
        End If
        ' dv_read_card fills these six buffers by argument position; each starts with a capacity
        ' of 100.
        Dim nhanphong As New StringBuilder(100)
        Dim traphong As New StringBuilder(100)
        Dim cardno As New StringBuilder(100)
        Dim building As New StringBuilder(100)
        Dim sophong As New StringBuilder(100)
        Dim substring As New StringBuilder(100)

        Dim res1 As Short = dv_read_card(pas, nhanphong, traphong, cardno, building, sophong, substring)
        If res1 = 0 Then
            ' mathe is the first four characters of cardno followed by all of sophong. A cardno
            ' shorter than four characters makes Substring throw.
            mathe = cardno.ToString.Substring(0, 4) & sophong.ToString
            Return True
        Else
            MsgBox("Lỗi code : " & res1)
            If Not dv_connect(1) = 0 Then MsgBox("Không thể kết nối đầu ghi")
            Return False
        End If
    End Function

    Public Shared Function writecard(ByVal pas As String, ByVal building As String, ByVal phong As String, ByVal daia As String, ByVal begintime As DateTime, ByVal endtime As DateTime, ByRef mathe As String) As Boolean
        If khoathetu.initkhoathetu = 0 Then
            Dim res As Short = dv_connect(1)
            Application.DoEvents()
            Threading.Thread.Sleep(200)
            If Not res = 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & res, MsgBoxStyle.Critical)
                Return False
            Else
                khoathetu.initkhoathetu = 1
            End If
        End If

        ' Both times go to the DLL as yyyy-MM-dd HH:mm:ss text.
        Dim begin As String = begintime.ToString("yyyy-MM-dd HH:mm:ss")
        Dim [end] As String = endtime.ToString("yyyy-MM-dd HH:mm:ss")
        Dim res1 As Short = dv_write_card(pas, building, phong, daia, begin, [end])
        If res1 = 0 Then
            ' mathe is built locally from the first four characters of phong and the formatted
            ' begin time, not read back from the card. A phong shorter than four characters
            ' throws.
            mathe = phong.Substring(0, 4) & begintime.ToString("yyyy-MM-dd HH:mm:ss")
            Return True
        Else
            MsgBox("Lỗi ghi thẻ code : " & res1)
            If Not dv_connect(1) = 0 Then MsgBox("Không thể kết nối đầu ghi")
            Return False
        End If
    End Function

    Public Shared Function DeleteCard() As Boolean
        If khoathetu.initkhoathetu = 0 Then
            Dim res As Short = dv_connect(1)
            Application.DoEvents()
            Threading.Thread.Sleep(200)
            If Not res = 0 Then
                MsgBox("Không thể kết nối đầu đọc. mã lỗi : " & res, MsgBoxStyle.Critical)
                Return False
            Else
                khoathetu.initkhoathetu = 1
            End If
        End If
        ' dv_delete_card receives an empty buffer with a capacity of 100; its contents are not
        ' read afterwards.
        Dim building As New StringBuilder(100)
        If dv_delete_card(building) = 0 Then
            Return True
        Else
            MsgBox("Không thể xóa thẻ")
            If Not dv_connect(1) = 0 Then MsgBox("Không thể kết nối đầu ghi")
            Return False
        End If
    End Function
#End Region
End Class
