' Prints barcode stickers for the rows listed in the grid. Each row holds a barcode, a name, a
' price and a count of stickers. When manhaphang is non-zero at load, the grid is filled from that
' shipment's line items. The print button asks for one page at a time, and each page draws up to
' sotem1lanin stickers side by side. Drawing a sticker lowers the count cell in its grid row, so
' those counts are the state shared between the button loop and the page handler. With no printer
' installed, vetrang draws the same pages onto bitmaps instead.
Option Compare Text
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports BarcodeLib
Imports System.IO
Public Class frmInMaVach
    ''' <summary>
    ''' Must be set before the form loads; any non-zero value triggers the grid fill in the Load
    ''' handler.
    ''' </summary>
    Public manhaphang = 0
    Private printDialog As PrintDialog
    Private printDocument As PrintDocument
    Private sotem1lanin = 1
    Private chieucao = 29
    Private chieurong = 50
    Private tyle = 3.78

    Private Sub frmInMaVach_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbchonloaitem.SelectedIndex = 0
        printDialog = New PrintDialog()
        printDocument = New PrintDocument()
        AddHandler printDocument.PrintPage, AddressOf PrintDocument_PrintPage
        For Each item As String In PrinterSettings.InstalledPrinters
            cbbchonmayin.Items.Add(item)
        Next
        If cbbchonmayin.Items.Count > 0 Then cbbchonmayin.SelectedIndex = 0
        If manhaphang <> 0 Then
            ' CLng turns the value into a number before it is concatenated into the SQL text.
            Dim tb = db.filltb("select dich_vu.ten_dich_vu, mavach, dich_vu.don_gia, NH.so_luong from ( SELECT ma_dich_vu, so_luong from chi_tiet_lo_hang where ma_lo_hang = " & CLng(manhaphang) & " ) as NH  inner join dich_vu on NH.ma_dich_vu = dich_vu.ma_dich_vu")
            If tb.Rows.Count > 0 Then
                For i As Integer = 0 To tb.Rows.Count - 1
                    dgv.Rows.Add(tb.Rows(i)(0), tb.Rows(i)(1), tb.Rows(i)(2), tb.Rows(i)(3))
                Next
            End If
        End If

    End Sub

    Private Sub PrintDocument_PrintPage(sender As Object, e As PrintPageEventArgs)
        Dim barcode As New BarcodeLib.Barcode
        Dim size As Integer
        Dim x As Integer = 0
        ' Example for sticker type 0 with both checkbox groups ticked: y = 29*3.78 = 109.62, which
        ' is stored as 110, minus 15 and 10 gives 85. Then w = 50*3.78/1 = 189.
        Dim y As Integer = chieucao * tyle
        Dim w As Integer = (chieurong * tyle) / sotem1lanin
        ' Space is taken from the barcode's height for each text line printed below it.
        If ckbintenhanghoa.Checked Or ckbingiaban.Checked Then
            y = y - 15
        End If
        If ckbmavach.Checked Then
            y = y - 10
        End If
        size = 0
        Dim centerFormat As New StringFormat()
        centerFormat.LineAlignment = StringAlignment.Center
        centerFormat.Alignment = StringAlignment.Center
        For i As Integer = 0 To dgv.RowCount - 1
            ' Rows with no barcode, or with a count of zero or less, are skipped; once a row's
            ' count reaches zero the loop moves past it.
            If dgv.Rows(i).Cells(1).Value.ToString <> "" And dgv.Rows(i).Cells(3).Value > 0 Then
                Dim b_ten_hang_hoa = dgv.Rows(i).Cells(0).Value
                Dim b_ma_vach As String = dgv.Rows(i).Cells(1).Value
                Dim b_gia_ban = dgv.Rows(i).Cells(2).Value
                Dim b_so_luong_in = dgv.Rows(i).Cells(3).Value

                Dim bcSerialNo As System.Drawing.Image
                bcSerialNo = barcode.Encode(BarcodeLib.TYPE.CODE128, b_ma_vach, w, y)
                e.Graphics.DrawImage(bcSerialNo, New Point(x, 0))
                If ckbmavach.Checked Then
                    e.Graphics.DrawString(b_ma_vach, New Font("Arial", 8), Brushes.Black, New Rectangle(x, y + 4, w, 10), centerFormat)
                End If

                If ckbintenhanghoa.Checked Or ckbingiaban.Checked Then
                    Dim b_noi_dung_ten_gia = ""
                    If ckbintenhanghoa.Checked Then
                        b_noi_dung_ten_gia = b_ten_hang_hoa
                    End If
                    If ckbingiaban.Checked Then
                        If b_noi_dung_ten_gia <> "" Then
                            b_noi_dung_ten_gia = b_noi_dung_ten_gia & " - "
                        End If
                        b_noi_dung_ten_gia = b_noi_dung_ten_gia & Doc_so.themdau(b_gia_ban)
                    End If
                    e.Graphics.DrawString(b_noi_dung_ten_gia, New Font("Arial", 7), Brushes.Black, New Rectangle(x, y + 17, w, 13), centerFormat)
                End If
                ' The count in the grid cell is lowered, and i is stepped back so the next pass
                ' prints the same row again until it is used up.
                dgv.Rows(i).Cells(3).Value = b_so_luong_in - 1
                i = i - 1
                size = size + 1
                ' The handler returns once sotem1lanin stickers are drawn. It never sets
                ' HasMorePages, so each Print call yields exactly one page.
                If size = sotem1lanin Then
                    Exit Sub
                End If
                ' Next slot's left edge; for type 1 the second slot starts at 70*3.78/2*1 = 132.3,
                ' stored as 132.
                x = (chieurong * tyle) / sotem1lanin * size
            End If
        Next
    End Sub

    Private Sub cbbchonloaitem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbchonloaitem.SelectedIndexChanged
        ' Defaults are restored first, so every index other than 1 gets the single-sticker layout.
        sotem1lanin = 1
        chieucao = 29
        chieurong = 50
        If cbbchonloaitem.SelectedIndex = 1 Then
            sotem1lanin = 2
            chieucao = 22
            chieurong = 70
        End If
    End Sub


    Private Sub btnin_Click(sender As Object, e As EventArgs) Handles btnin.Click
        printDocument.PrinterSettings.PrinterName = cbbchonmayin.Text
        ' With no printer installed the pages are drawn on bitmaps and shown in a preview.
        Dim cactrang As New List(Of Bitmap)
        ' The loop counts pages per row, while the page handler takes the actual stickers from the
        ' grid's counts.
        For i As Integer = 0 To dgv.RowCount - 1
            If dgv.Rows(i).Cells(1).Value.ToString <> "" And dgv.Rows(i).Cells(3).Value > 0 Then
                Dim l_so_luong_in = dgv.Rows(i).Cells(3).Value
                While l_so_luong_in > 0
                    ' Example: a count of 5 with two stickers per page runs three times (5, 3, 1).
                    If cbbchonmayin.Items.Count > 0 Then printDocument.Print() Else cactrang.Add(vetrang())
                    l_so_luong_in = l_so_luong_in - sotem1lanin
                End While
            End If
        Next
        If cactrang.Count > 0 Then taohoadon.xemanh(cactrang, Me.Text)
    End Sub

    ''' <summary>
    ''' Draws the next page of stickers (one row across) on a bitmap of the sticker row's size.
    ''' </summary>
    Friend Function vetrang() As Bitmap
        ' The bitmap is exactly one sticker row, scaled by tyle.
        Dim khung As New Rectangle(0, 0, CInt(chieurong * tyle), CInt(chieucao * tyle))
        Dim bmp As New Bitmap(khung.Width, khung.Height)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            ' Using the print handler here makes preview pages match printed ones and use up the
            ' grid counts in the same way.
            PrintDocument_PrintPage(printDocument, New PrintPageEventArgs(g, khung, khung, Nothing))
        End Using
        Return bmp
    End Function


    Private Sub frmInMaVach_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' When online, the help page depends on license.quanlychinh being 1, 2 or anything else.
        ' When offline, a PDF named after that value is tried first, then a generic PDF, and if
        ' neither exists a message is shown.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                Process.Start("https://help.example/billiard/index.htm#t=Th%C3%AAm_m%C3%A3_v%E1%BA%A1ch.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://help.example/karaoke/index.htm#t=Qu%C3%A9t_m%C3%A3_v%E1%BA%A1ch.htm")
            Else
                Process.Start("https://help.example/hotel/index.htm#t=Th%C3%AAm_m%C3%A3_v%E1%BA%A1ch.htm")
            End If
        Else
            If File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf File.Exists(Application.StartupPath & "/help.pdf") Then
                Process.Start(Application.StartupPath & "/help.pdf")
            Else
                Cac_ham_dung_chung.MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
