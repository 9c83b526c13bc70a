Option Compare Text
Option Strict Off
Option Explicit On

Module Doc_so

    ''' <summary>
    ''' Words for the digits 0 through 9, indexed by digit value; docso looks each digit up with
    ''' so(Val(digit)).
    ''' </summary>
    Private so() As String = {"KHÔNG", "MỘT", "HAI", "BA", "BỐN", "NĂM", "SÁU", "BẢY", "TÁM", "CHÍN"}
    ''' <summary>
    ''' Reads an Integer aloud in Vietnamese currency words. It splits the decimal digits into
    ''' groups of three from the right: ng_3 holds the last three, tr_4 the thousands, nho_hon_trieu
    ''' the millions and ty the billions, which is one digit at most because an Integer has ten
    ''' digits at most. Example: 1234567 gives nho_hon_trieu "1", tr_4 "234" and ng_3 "567", read as
    ''' docso("1") TRIỆU docso("234") NGHÌN docso("567") ĐỒNG.
    ''' </summary>
    Public Function doc(ByVal tien As Integer) As String
        Dim xau As String = tien.ToString
        Dim cs_am As String = ""
        ' The minus sign is part of the text, so it is cut off here and ÂM is put back in front at
        ' the end; Integer.MinValue still leaves ten digits after the cut.
        If Convert.ToInt64(xau) < 0 Then
            cs_am = "ÂM "
            xau = xau.Substring(1, xau.Length - 1)
        End If
        Dim ng_3, tr_4, nho_hon_trieu, ty As String
        ng_3 = ""
        ty = ""
        tr_4 = ""
        nho_hon_trieu = ""
        If Len(xau) = 4 Then
            tr_4 = xau.Substring(0, 1)
            ng_3 = xau.Substring(1, 3)
        ElseIf Len(xau) = 5 Then
            tr_4 = xau.Substring(0, 2)
            ng_3 = xau.Substring(2, 3)
        ElseIf Len(xau) = 6 Then
            tr_4 = xau.Substring(0, 3)
            ng_3 = xau.Substring(3, 3)
        ElseIf Len(xau) = 7 Then
            nho_hon_trieu = xau.Substring(0, 1)
            tr_4 = xau.Substring(1, 3)
            ng_3 = xau.Substring(4, 3)
        ElseIf Len(xau) = 8 Then
            nho_hon_trieu = xau.Substring(0, 2)
            tr_4 = xau.Substring(2, 3)
            ng_3 = xau.Substring(5, 3)
        ElseIf Len(xau) = 9 Then
            nho_hon_trieu = xau.Substring(0, 3)
            tr_4 = xau.Substring(3, 3)
            ng_3 = xau.Substring(6, 3)
        ElseIf Len(xau) = 10 Then
            ty = xau.Substring(0, 1)
            nho_hon_trieu = xau.Substring(1, 3)
            tr_4 = xau.Substring(4, 3)
            ng_3 = xau.Substring(7, 3)
        Else
            ' Values of one to three digits land here and are read as a single group; only zero
            ' returns early.
            If tien = 0 Then
                doc = "KHÔNG ĐỒNG"
                Exit Function
            End If
            ng_3 = xau
        End If
        Dim A As String

        ' tr_4 is empty only below 1000. When the last group is 000 it is not read, so 5000 ends
        ' with NGHÌN ĐỒNG.
        If (tr_4 = "") Then
            A = docso(ng_3, "don_vi") + " ĐỒNG"
        ElseIf (ng_3 = "000") Then
            A = docso(tr_4, "nghin") + " NGHÌN ĐỒNG"
        Else
            A = docso(tr_4, "nghin") + " NGHÌN " + docso(ng_3, "don_vi") + " ĐỒNG"

        End If
        ' A is rebuilt from scratch when lower groups are zero so that they are not read aloud:
        ' 5000000 becomes docso("5") TRIỆU ĐỒNG, and 5000123 skips the NGHÌN part.
        If (nho_hon_trieu <> "") Then
            If (ng_3 = "000") And (tr_4 = "000") Then
                A = docso(nho_hon_trieu, "trieu") + " TRIỆU ĐỒNG"
            ElseIf (tr_4 = "000") Then
                A = docso(nho_hon_trieu, "trieu") + " TRIỆU " + docso(ng_3, "don_vi") + " ĐỒNG"
            Else
                A = docso(nho_hon_trieu, "trieu") + " TRIỆU " + A
            End If
        End If

        ' After TỶ only ĐỒNG follows when all nine lower digits are zero; otherwise the text built
        ' above follows.
        If (ty <> "") Then A = docso(ty, "ty") + " TỶ " + If(xau.Substring(1) = "000000000", "ĐỒNG", A)
        A = cs_am + A
        Return (A)
    End Function
    ''' <summary>
    ''' Reads one group of one to three digit characters; any other length gives an empty string.
    ''' Under Option Strict Off the Integer locals take the digit characters, and the comparisons
    ''' with "0" and "1" compare numerically.
    ''' </summary>
    Private Function docso(ByVal s As String, ByVal nhom As String) As String
        Dim A As String = ""
        Dim tr_5, ch_5, u_5 As Integer
        If Len(s) = 3 Then
            tr_5 = s.Substring(0, 1)
            ch_5 = s.Substring(1, 1)
            u_5 = s.Substring(2, 1)
            ' A three-digit group always gets its hundreds word, so a padded group such as "045"
            ' starts with KHÔNG TRĂM.
            A = A + so(Val(tr_5)) + " TRĂM "
            ' Tens 0 reads the unit after LINH, and tens 1 uses MƯỜI. Any other tens digit is
            ' followed by MƯƠI, except that a unit of 1 gives MỐT on its own: "221" reads HAI TRĂM
            ' HAI MỐT.
            If ch_5 = "0" Then
                If u_5 <> "0" Then
                    A = A + " LINH " + so(Val(u_5))
                End If
            ElseIf ch_5 = "1" Then
                A = A + " MƯỜI "
                If u_5 <> "0" Then
                    A = A + so(Val(u_5))
                End If
            Else
                A = A + so(Val(ch_5))
                If u_5 = "0" Then
                    A = A + " MƯƠI "
                ElseIf u_5 = "1" Then
                    A = A + " MỐT "
                Else
                    A = A + " MƯƠI " + so(Val(u_5))
                End If
            End If
        Else
            ' Two-digit groups use the same tens rules, without the hundreds word or LINH.
            If Len(s) = 2 Then
                tr_5 = s.Substring(0, 1)
                u_5 = s.Substring(1, 1)
                If tr_5 = "1" Then
                    A = A + " MƯỜI "
                    If u_5 <> "0" Then
                        A = A + so(Val(u_5))
                    End If
                Else
                    A = A + so(Val(tr_5)) + " MƯƠI "
                    If u_5 = "0" Then
                    ElseIf u_5 = "1" Then
                        A = A + " MỐT "
                    Else
                        A = A + so(Val(u_5))
                    End If
                End If
            Else
                If Len(s) = 1 Then
                    u_5 = CInt(s)
                    A = A + so(Val(u_5))
                End If
            End If
        End If
        Return A
    End Function

    ''' <summary>
    ''' Adds a dot before every three digits counted from the right: "1234567" becomes "1.234.567"
    ''' and "-1234" becomes "-1.234". An empty string counts as 0, and text that Convert.ToInt64
    ''' cannot parse throws.
    ''' </summary>
    Public Function themdau(ByVal tien As String) As String
        Dim kieuGia As String = ""
        If tien = "" Then tien = 0
        If Convert.ToInt64(tien) < 0 Then
            kieuGia = "-"
            tien = tien.Substring(1, tien.Length - 1)
        End If
        Dim gt As Long = Val(tien)
        Dim f As String = CStr(IIf(gt < 0, -1 * gt, gt))
        Dim chuoi As String = ""
        Dim dem As Integer = 0

        ' Walks from the last digit to the first and prepends each one. After every third digit a
        ' dot is prepended unless that digit is the first, so no leading dot appears.
        For p As Integer = Len(f) - 1 To 0 Step -1
            chuoi = f(p) + chuoi
            dem += 1
            If (dem Mod 3 = 0) And (p <> 0) Then
                chuoi = "." + chuoi
            End If
        Next
        Return kieuGia + chuoi
    End Function
    ''' <summary>
    ''' Reverses themdau: it strips the dots and returns a Long, so "-1.234" gives -1234.
    ''' </summary>
    Public Function loai_dau_cham(ByVal tien As String) As Long
        Dim kieuGia As String = ""
        ' The sign test parses the text with its dots removed, because Convert.ToInt64 rejects the
        ' separators.
        If Convert.ToInt64(tien.Replace(".", "")) < 0 Then
            kieuGia = "-"
            tien = tien.Substring(1, tien.Length - 1)
        End If
        Dim f As String = ""
        For i As Integer = 0 To Len(tien) - 1 Step 1
            If (tien(i) <> ".") Then f = f + tien.Substring(i, 1)
        Next
        Return Val(kieuGia + f)
    End Function
End Module
