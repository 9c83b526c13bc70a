' Runs a webcam capture form. It shows a live camera feed, captures a still, saves it as a JPEG in
' a subfolder of the application's startup folder, and lets the user browse, open, delete or
' import the images there. Load reads fordel, lists the cameras and lists the folder's images.
' Choosing a camera starts capture, whose frames fill PictureBox1. Capture hands the current frame
' to PictureBox2, and save writes that frame out. Every change to the folder rebuilds the files
' array and resets dem, the browse index into it. The browsed image sits in PictureBox3.
Option Compare Text
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Drawing.Imaging

Public Class frmwebcam
    ''' <summary>
    ''' Subfolder under the startup folder that holds this form's images. It must be set before the
    ''' form loads, because Load reads it to build every path.
    ''' </summary>
    Public fordel As String = ""
    Dim cams As FilterInfoCollection
    Dim cam As VideoCaptureDevice
    Dim files() As String
    ''' <summary>
    ''' Index into files of the image shown in PictureBox3. Every rebuild of the list resets it to
    ''' 0.
    ''' </summary>
    Dim dem As Integer = 0
    ''' <summary>
    ''' A path built with "\" written with this system's separator: images are saved and read by
    ''' GDI+ itself, which does not map "\" the way the framework's file calls do under Mono.
    ''' </summary>
    Private Function duongdan(ByVal s As String) As String
        Return s.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
    End Function
    Private Sub frmwebcam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "File in folder App/" & fordel
        cams = New FilterInfoCollection(FilterCategory.VideoInputDevice)
        For Each cam As FilterInfo In cams
            cbbchonwebcam.Items.Add(cam.Name)
        Next
        Try
            ' Setting index 0 raises SelectedIndexChanged, which starts that camera. With no
            ' cameras the assignment throws, and the Catch shows a placeholder instead.
            cbbchonwebcam.SelectedIndex = 0
        Catch ex As Exception
            cbbchonwebcam.WatermarkText = "Không thấy webcam"
        End Try

        ' The two temp folders are wiped on every load, so each opening starts with no images.
        ' Option Compare Text makes these comparisons ignore case.
        If System.IO.Directory.Exists(Application.StartupPath & "\" & fordel) And (fordel = "tp/temp" Or fordel = "kh/temp") Then
            System.IO.Directory.Delete(Application.StartupPath & "\" & fordel, True)
        End If
        files = New String() {}
        If System.IO.Directory.Exists(Application.StartupPath & "\" & fordel) Then
            ' The format string has only a {0} slot, so the search pattern is "*.jpg". Each
            ' returned path is passed through duongdan.
            files = Array.ConvertAll(IO.Directory.GetFiles(Application.StartupPath & "\" & fordel, String.Format("*.{0}", "jpg", "png", "jpeg")), AddressOf duongdan)
        End If

        If files.Length = 0 Or files Is Nothing Then
            lblanh.Text = "Không có ảnh"
            btnback.Enabled = False
            btnnext.Enabled = False
            lblxoa.Enabled = False
        Else
            btnback.Enabled = True
            btnnext.Enabled = True
            lblxoa.Enabled = True
            ' dem starts at 0, so the label reads "1/N" for N images.
            lblanh.Text = dem + 1 & "/" & files.Length

            PictureBox3.Image = System.Drawing.Image.FromFile((files(0)))
        End If
    End Sub
    ''' <summary>
    ''' Attached to each device created in cbbchonwebcam_SelectedIndexChanged.
    ''' </summary>
    Private Sub Cam_NewFrame(ByVal sender As Object, ByVal eventArgs As NewFrameEventArgs)
        ' AForge reuses the frame bitmap after this handler returns, so a copy is kept instead of
        ' the frame itself. The handler runs on the capture thread, so the copy is shown on the form's.
        Dim anh As Bitmap = CType(eventArgs.Frame.Clone(), Bitmap)
        BeginInvoke(Sub()
                        Dim cu As Image = PictureBox1.Image
                        PictureBox1.Image = anh
                        ' The replaced frame is freed unless the capture button gave it to PictureBox2.
                        If cu IsNot Nothing AndAlso cu IsNot PictureBox2.Image Then cu.Dispose()
                    End Sub)
    End Sub
    Private Sub btnchuphinh_Click(sender As Object, e As EventArgs) Handles btnchuphinh.Click
        ' Both boxes now hold the same Bitmap. The next frame replaces only PictureBox1, and the
        ' NewFrame handler skips disposing an image that PictureBox2 still holds.
        PictureBox2.Image = PictureBox1.Image

    End Sub
    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If Not System.IO.Directory.Exists(Application.StartupPath & "\" & fordel) Then
            System.IO.Directory.CreateDirectory(Application.StartupPath & "\" & fordel)
        End If
        Try
            ' If nothing was captured, PictureBox2.Image is Nothing and the Catch shows the
            ' message. "hh" is the 12-hour hour, so a capture at 15:05:09 is named with the suffix
            ' _030509.
            PictureBox2.Image.Save(duongdan(Application.StartupPath & "\" & fordel & "\" & Date.Now.ToString("yyMMdd_hhmmss") & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
            files = New String() {}
            If System.IO.Directory.Exists(Application.StartupPath & "\" & fordel) Then
                files = Array.ConvertAll(IO.Directory.GetFiles(Application.StartupPath & "\" & fordel, String.Format("*.{0}", "jpg", "png", "jpeg")), AddressOf duongdan)
            End If

            If files.Length = 0 Or files Is Nothing Then
                lblanh.Text = "Không có ảnh"
                btnback.Enabled = False
                btnnext.Enabled = False
                lblxoa.Enabled = False
            Else
                btnback.Enabled = True
                btnnext.Enabled = True
                lblxoa.Enabled = True
                dem = 0
                lblanh.Text = dem + 1 & "/" & files.Length

                ' Image.FromFile keeps its file locked until the image is disposed. The old image
                ' is therefore freed only after the new one is shown.
                Dim cu As Image = PictureBox3.Image
                PictureBox3.Image = System.Drawing.Image.FromFile((files(0)))
                If cu IsNot Nothing Then cu.Dispose()
            End If
        Catch ex As Exception
            MsgBox("Không có ảnh")
        End Try


    End Sub
    Private Sub btnstop_Click(sender As Object, e As EventArgs) Handles btnstop.Click
        Try
            ' cam is Nothing until a camera has been selected, and the empty Catch absorbs that
            ' case.
            cam.Stop()
        Catch ex As Exception
        End Try

    End Sub

    Protected Overrides Sub OnClosed(e As EventArgs)
        MyBase.OnClosed(e)
        Try
            ' Stops the capture thread so it raises no more frames for a closed form.
            cam.Stop()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub cbbchonwebcam_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonwebcam.SelectedIndexChanged
        If cbbchonwebcam.SelectedIndex >= 0 Then
            Try
                ' The previous device is stopped before a new one is built, so two devices never
                ' feed the same handler.
                cam.Stop()
            Catch ex As Exception
            End Try
            Try
                If cbbchonwebcam.Items.Count > 0 Then
                    ' Combo items were added in the same order as cams, so the selected index maps
                    ' to the same device.
                    cam = New VideoCaptureDevice(cams(cbbchonwebcam.SelectedIndex).MonikerString)
                    AddHandler cam.NewFrame, New NewFrameEventHandler(AddressOf Cam_NewFrame)
                    cam.Start()
                End If
            Catch ex As Exception
                MsgBox(ex.ToString())
            End Try
        End If
    End Sub
    Private Sub btnchuphinhvaluu_Click(sender As Object, e As EventArgs) Handles btnchuphinhvaluu.Click
        btnchuphinh_Click(sender, e)
        btnluu_Click(sender, e)
    End Sub

    Private Sub btnnext_Click(sender As Object, e As EventArgs) Handles btnnext.Click
        ' Wraps around: with 3 files, dem 2 goes back to 0.
        If dem < files.Length - 1 Then dem = dem + 1 Else dem = 0
        lblanh.Text = dem + 1 & "/" & files.Length
        Dim cu As Image = PictureBox3.Image
        PictureBox3.Image = System.Drawing.Image.FromFile((files(dem)))
        If cu IsNot Nothing Then cu.Dispose()

    End Sub

    Private Sub btnback_Click(sender As Object, e As EventArgs) Handles btnback.Click
        ' Wraps backwards: with 3 files, dem 0 goes to 2.
        If dem = 0 Then dem = files.Length - 1 Else dem = dem - 1
        lblanh.Text = dem + 1 & "/" & files.Length
        Dim cu As Image = PictureBox3.Image
        PictureBox3.Image = System.Drawing.Image.FromFile((files(dem)))
        If cu IsNot Nothing Then cu.Dispose()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        ' Opens the shown file with the shell's default program for its type.
        If files.Length > 0 Then Process.Start(files(dem))
    End Sub

    Private Sub LabelX1_Click(sender As Object, e As EventArgs) Handles lblxoa.Click
        If MsgBox("Bạn chắc chắn muốn xóa hình này", vbYesNo, "Xóa ảnh") = MsgBoxResult.Yes Then
            ' Releases the FromFile lock on the shown file so the delete can succeed.
            PictureBox3.Image.Dispose()
            Try
                My.Computer.FileSystem.DeleteFile(files(dem))
                files = New String() {}
                If System.IO.Directory.Exists(Application.StartupPath & "\" & fordel) Then
                    files = Array.ConvertAll(IO.Directory.GetFiles(Application.StartupPath & "\" & fordel, String.Format("*.{0}", "jpg", "png", "jpeg")), AddressOf duongdan)
                End If

                If files.Length = 0 Or files Is Nothing Then
                    lblanh.Text = "Không có ảnh"
                    btnback.Enabled = False
                    btnnext.Enabled = False
                    lblxoa.Enabled = False
                    PictureBox3.Image = Nothing
                Else
                    btnback.Enabled = True
                    btnnext.Enabled = True
                    lblxoa.Enabled = True
                    ' After a delete, browsing restarts at the first remaining image.
                    dem = 0
                    lblanh.Text = dem + 1 & "/" & files.Length
                    PictureBox3.Image = System.Drawing.Image.FromFile((files(0)))
                End If
            Catch ex As Exception
                MsgBox("Lỗi")
            End Try
        End If
    End Sub

    Private Sub btnupload_Click(sender As Object, e As EventArgs) Handles btnupload.Click
        Dim ofd As New OpenFileDialog

        ofd.Filter = "Image files (*.jpg, *.jpeg, *.png) |*.jpg; *.jpeg; *.png"
        ofd.Multiselect = True

        Dim dlgrs As DialogResult = ofd.ShowDialog

        If dlgrs = Windows.Forms.DialogResult.OK Then
            For Each Str As String In ofd.FileNames
                Try
                    If Not System.IO.Directory.Exists(Application.StartupPath & "\" & fordel) Then
                        System.IO.Directory.CreateDirectory(Application.StartupPath & "\" & fordel)
                    End If
                    ' Copy does not overwrite, so a file whose name already exists in the folder
                    ' throws. The error is shown and the loop continues with the next file.
                    System.IO.File.Copy((Str), Application.StartupPath & "\" & fordel & "\" & System.IO.Path.GetFileName((Str)))
                Catch ex As Exception
                    MsgBox(ex.ToString())
                End Try
            Next

            ' The list is rebuilt once after all copies, whether or not any of them failed.
            files = New String() {}
            If System.IO.Directory.Exists(Application.StartupPath & "\" & fordel) Then
                files = Array.ConvertAll(IO.Directory.GetFiles(Application.StartupPath & "\" & fordel, String.Format("*.{0}", "jpg", "png", "jpeg")), AddressOf duongdan)
            End If

            If files.Length = 0 Or files Is Nothing Then
                lblanh.Text = "Không có ảnh"
                btnback.Enabled = False
                btnnext.Enabled = False
                lblxoa.Enabled = False
            Else
                btnback.Enabled = True
                btnnext.Enabled = True
                lblxoa.Enabled = True
                dem = 0
                lblanh.Text = dem + 1 & "/" & files.Length
                Dim cu As Image = PictureBox3.Image
                PictureBox3.Image = System.Drawing.Image.FromFile((files(0)))
                If cu IsNot Nothing Then cu.Dispose()
            End If
        End If
    End Sub

End Class
