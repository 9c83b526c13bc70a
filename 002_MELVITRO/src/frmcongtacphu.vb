' Shows up to three auxiliary-switch buttons for room p, one per channel 1 to 3, and toggles each
' one through relay hardware. Load reads the congtacphu row for each channel of p.maphong, hides a
' button that has no row, and captions it "Bật" or "Tắt" plus the row's ten. Each click handler
' uses the caption prefix to choose SetRelay or ResetRelay on p.bomach and p.cong. Only if that
' call succeeds does it store the new state with congtacphu.Update and flip the caption. p must be
' assigned before the form loads.
Option Compare Text
Public Class frmcongtacphu
    Public p As phong
    Private Sub frmcongtacphu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tb As DataTable = db.filltb("select * from congtacphu where maphong = " & p.maphong & " and kenh = 1")
        If tb.Rows.Count > 0 Then
            Button1.Visible = True
            ' A trangthai of 0 gives the "Bật" caption, and any other value gives "Tắt". Only the
            ' first matching row is used.
            If tb.Rows(0).Item("trangthai") = 0 Then
                Button1.Text = "Bật " & tb.Rows(0).Item("ten")
            Else
                Button1.Text = "Tắt " & tb.Rows(0).Item("ten")
            End If
        Else
            Button1.Visible = False
        End If

        tb = db.filltb("select * from congtacphu where maphong = " & p.maphong & " and kenh = 2")
        If tb.Rows.Count > 0 Then
            Button2.Visible = True
            If tb.Rows(0).Item("trangthai") = 0 Then
                Button2.Text = "Bật " & tb.Rows(0).Item("ten")
            Else
                Button2.Text = "Tắt " & tb.Rows(0).Item("ten")
            End If
        Else
            Button2.Visible = False
        End If
        tb = db.filltb("select * from congtacphu where maphong = " & p.maphong & " and kenh = 3")
        If tb.Rows.Count > 0 Then
            Button3.Visible = True
            If tb.Rows(0).Item("trangthai") = 0 Then
                Button3.Text = "Bật " & tb.Rows(0).Item("ten")
            Else
                Button3.Text = "Tắt " & tb.Rows(0).Item("ten")
            End If
        Else
            Button3.Visible = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The first three characters of the caption decide the action, and Option Compare Text
        ' makes this a text comparison. For example, "Bật X" calls SetRelay and stores state 1.
        If sender.Text.Substring(0, 3) = "Bật" Then
            If HW.SetRelay(p.bomach, p.cong, 1) Then
                congtacphu.Update(p.maphong, 1, 1)
                ' Everything after the three-character prefix is kept, so "Bật X" becomes "Tắt X".
                sender.Text = "Tắt" & sender.Text.Substring(3, sender.Text.Length - 3)
            Else
                ' On a hardware failure neither the database nor the caption changes, so the next
                ' click retries the same action.
                Cac_ham_dung_chung.MsgBox(sender.Text & " thất bại")
            End If
        Else
            If HW.ResetRelay(p.bomach, p.cong, 1) Then
                congtacphu.Update(p.maphong, 1, 0)
                sender.Text = "Bật" & sender.Text.Substring(3, sender.Text.Length - 3)
            Else
                Cac_ham_dung_chung.MsgBox(sender.Text & " thất bại")
            End If
        End If
    End Sub

    ''' <summary>
    ''' This works like Button1_Click, but for channel 2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If sender.Text.Substring(0, 3) = "Bật" Then
            If HW.SetRelay(p.bomach, p.cong, 2) Then
                congtacphu.Update(p.maphong, 2, 1)
                sender.Text = "Tắt" & sender.Text.Substring(3, sender.Text.Length - 3)
            Else
                Cac_ham_dung_chung.MsgBox(sender.Text & " thất bại")
            End If
        Else
            If HW.ResetRelay(p.bomach, p.cong, 2) Then
                congtacphu.Update(p.maphong, 2, 0)
                sender.Text = "Bật" & sender.Text.Substring(3, sender.Text.Length - 3)
            Else
                Cac_ham_dung_chung.MsgBox(sender.Text & " thất bại")
            End If
        End If
    End Sub

    ''' <summary>
    ''' This works like Button1_Click, but for channel 3.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If sender.Text.Substring(0, 3) = "Bật" Then
            If HW.SetRelay(p.bomach, p.cong, 3) Then
                congtacphu.Update(p.maphong, 3, 1)
                sender.Text = "Tắt" & sender.Text.Substring(3, sender.Text.Length - 3)
            Else
                Cac_ham_dung_chung.MsgBox(sender.Text & " thất bại")
            End If
        Else
            If HW.ResetRelay(p.bomach, p.cong, 3) Then
                congtacphu.Update(p.maphong, 3, 0)
                sender.Text = "Bật" & sender.Text.Substring(3, sender.Text.Length - 3)
            Else
                Cac_ham_dung_chung.MsgBox(sender.Text & " thất bại")
            End If
        End If
    End Sub
End Class
