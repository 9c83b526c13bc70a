' A settings form edits three text fields and a logo image, and saves them locally and, in online
' mode, to a remote `khach_san` row. Load copies the shared variables into TextBox1–3 and shows
' the logo from `src`. Saving writes the fields back, refreshes the shared variables and the main
' form's label, then updates or inserts the online row keyed by `lic.idonline`. The logo file
' stays locked while shown, so every replace or close disposes the image first.
Option Compare Text
Imports System.ComponentModel
Public Class frmthongtinks
    ''' <summary>
    ''' Filled only by the online lookup on save; just its row count is read.
    ''' </summary>
    Dim dt As New DataTable
#Region "phần xử lý giao diện"
    Private Sub frmThong_tin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = tennhanghi
        TextBox2.Text = diachinn
        TextBox3.Text = sdt
        ' `Image.FromFile` keeps the file locked until the image is disposed. An undecodable file
        ' is deleted so later loads skip it.
        If (IO.File.Exists(src)) Then
            Try
                piclogo.Image = Image.FromFile(src)
            Catch ex As Exception
                IO.File.Delete(src)
            End Try
        End If
        piclogo.SizeMode = PictureBoxSizeMode.StretchImage
        dich(Me)
    End Sub

    Private Sub btnthoat_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmthongtinks_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing here releases the lock on logo.jpg so the file can be replaced or deleted
        ' later.
        Dim img As Image = piclogo.Image
        If img IsNot Nothing Then
            piclogo.Image = Nothing
            img.Dispose()
        End If
    End Sub

    Private Sub btnluu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnluu.Click
        ' The text fields are saved in order under keys 10, 11 and 12.
        Update_value1(10, TextBox1.Text)
        Update_value1(11, TextBox2.Text)
        Update_value1(12, TextBox3.Text)
        Update_dk2(74, "iif( dk = '2', '1', '0' )")
        Me.Close()

        ' A value of 2 becomes 1; any other value becomes 0.
        If upload_tenks = 2 Then
            upload_tenks = 1
        Else
            upload_tenks = 0
        End If

        tennhanghi = TextBox1.Text
        sdt = TextBox3.Text
        diachinn = TextBox2.Text
        ' With the values A, 0123 and B, the label reads "A - Điện thoại: 0123 - Địa chỉ: B".
        frmMAIN.lblThong_tin_nha_nghi.Text = tennhanghi & " - Điện thoại: " & sdt & " - Địa chỉ: " & diachinn
        If chedoonline Then
            ' If the lookup succeeds and finds a row, that row is updated. If it finds none, a row
            ' is inserted. A failed lookup shows the same message as a failed insert.
            If filltbonline(dt, "select * from khach_san where online = " & lic.idonline) = True Then
                If dt.Rows.Count > 0 Then
                    ' The array values bind in order to @str1..@str3. The id is concatenated into
                    ' the text.
                    If runquery_online("update khach_san set tenks = @str1, diachi = @str2, sdt = @str3 where online = " & lic.idonline, {tennhanghi, diachinn, sdt}) = True Then
                        MsgBox("Update KS Online thành công.")
                        kiemtraphienbanonline()
                    Else
                        MsgBox("Update KS thất bại.")
                    End If
                Else
                    ' Six values bind in order to @str1..@str6, and `phienban` starts at 0.
                    If runquery_online("insert into khach_san (`online`, `tenks`, `ipremote`, `iplocal`, `conn`, `phienban`, `diachi`, `sdt`) values (" & lic.idonline & ",@str1,@str2,@str3, @str4, 0, @str5, @str6 )", {tennhanghi, getIPremote(), GetIPlocal(), connstr_mysql, diachinn, sdt}) = True Then
                        MsgBox("Thêm KS Online thành công.")
                        kiemtraphienbanonline()
                    Else
                        MsgBox("Thêm KS Online thất bại.")
                    End If
                End If
            Else
                MsgBox("Thêm KS Online thất bại.")
            End If
        End If

    End Sub
#End Region
#Region "Phần xử lý hình ảnh"
    ''' <summary>
    ''' Set when the form is built, so it is ready before Load runs.
    ''' </summary>
    Dim src = Application.StartupPath + "\inthuong_files\logo.jpg"

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        OpenFileDialog1.Filter = "Image files (*.jpg, *.jpeg, *.png) |*.jpg; *.jpeg; *.png"
        OpenFileDialog1.FileName = "Chọn logo ..."
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim sourceFilePath As String = OpenFileDialog1.FileName
            ' The old image is disposed before the delete because of the `FromFile` lock.
            ' `File.Copy` without overwrite throws if the target still exists.
            If (IO.File.Exists(src)) Then
                piclogo.Image.Dispose()
                IO.File.Delete(src)
            End If

            IO.File.Copy(sourceFilePath, src)
            Try
                ' If the copy can't be decoded, it is removed so the next load won't retry it.
                piclogo.Image = Image.FromFile(src)
            Catch ex As Exception
                IO.File.Delete(src)
            End Try

        End If

    End Sub
    Private Sub piclogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles piclogo.Click
        If (IO.File.Exists(src)) Then
            ' Passing a file path to `Process.Start` opens it with its associated program.
            Process.Start(src)
        End If
    End Sub
#End Region

    Private Sub frmthongtinks_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' Online, the page is chosen by `quanlychinh`: 1, 2, or any other value. Offline, it tries
        ' `help<quanlychinh>.pdf`, for example help2.pdf, then help.pdf, then shows a message.
        If IsConnectedToInternet() Then
            If quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://help.example/hdbida/index.htm?#rhsyns=%20&t=T%E1%BA%A1o_kh%C3%A1ch_s%E1%BA%A1n.htm")
            ElseIf quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://help.example/hdkara/index.htm?#rhsyns=%20&t=T%E1%BA%A1o_kh%C3%A1ch_s%E1%BA%A1n.htm")
            Else
                System.Diagnostics.Process.Start("https://help.example/hdhotel/index.htm?#rhsyns=%20&t=T%E1%BA%A1o_kh%C3%A1ch_s%E1%BA%A1n.htm&rhsearch=c%C3%B4ng%20n%E1%BB%A3")
            End If

        Else
            If System.IO.File.Exists(Application.StartupPath + "/help" & quanlychinh & ".pdf") = True Then
                System.Diagnostics.Process.Start(Application.StartupPath + "/help" & quanlychinh & ".pdf")
            ElseIf System.IO.File.Exists(Application.StartupPath + "/help.pdf") = True Then
                System.Diagnostics.Process.Start(Application.StartupPath + "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If

        End If
    End Sub
End Class
