' Event handlers of the rental form: quick item creation with a stock-list refresh, Enter-key
' barcode lookup in the stock grid, a webcam photo form, copying a sample stock set into the sales
' grid, help display, and splitting pipe-delimited text typed into the guest grid. Several
' handlers reuse other handlers of the same form rather than repeating their logic.
Option Compare Text

Imports DevComponents.DotNetBar
Imports System.ComponentModel
Imports System.IO
Imports DevComponents.DotNetBar.Controls
Imports System.Drawing.Drawing2D

Partial Public Class frmthuephong
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub btnthemhangmoi_Click(sender As Object, e As EventArgs) Handles btnthemhangmoi.Click
        Dim fm As New frmTaoHangNhanh
        fm.ShowDialog
        ' The stock list is reloaded, through the category handler, only when the dialog reports
        ' OK.
        If fm.OK Then
            cbloaikho_SelectedIndexChanged(sender, e)
        End If
        fm.Dispose
    End Sub

    Private Sub cbbgiamtru_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbgiamtru.SelectedIndexChanged
        ' Changing the deduction choice recalculates exactly as leaving the deduction text box
        ' does.
        txtgiamtru_Leave(sender, e)
    End Sub

    Private Sub txttimkiem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttimkiem.KeyPress
        ' Acts only on Enter, and only while the barcode feature is enabled.
        If e.KeyChar = Chr(13) And setting.chucnang(setting.type_chucnang.mavach) = True Then
            If txttimkiem.Text = "" Then Exit Sub
            For i As Integer = 0 To dgvkho.Rows.Count - 1
                If dgvkho.Rows(i).Visible = True Then
                    ' Because of Option Compare Text, this match ignores case. Only visible rows
                    ' are checked, and the search stops at the first match.
                    If dgvkho.Rows(i).Cells(11).Value.ToString = txttimkiem.Text Then
                        Dim a = dgvkho.Rows(i).Cells(12)
                        dgvkho.CurrentCell = a
                        ' Simulates a click on column 12 of the matched row. The search box is
                        ' cleared only when a row was found.
                        dgvkho_CellContentClick(a, New System.Windows.Forms.DataGridViewCellEventArgs(12, i))
                        txttimkiem.Text = ""
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub lblanh_Click(sender As Object, e As EventArgs) Handles lblanh.Click
        Dim fm As New frmwebcam
        ' The default path is stored back into anh, so later calls reuse it.
        If anh = "" Then anh = "tp\temp"
        fm.fordel = anh
        fm.ShowDialog()
        fm.Dispose()
    End Sub

    Private Sub lblchonkhomau_Click(sender As Object, e As EventArgs) Handles lblchonkhomau.Click
        Dim fm As New frmchonkhomau
        fm.ShowDialog
        ' A makho of 0 means no sample set was chosen, so nothing is added.
        If fm.makho <> 0 Then
            Dim tbl As DataTable = db.filltb("select madichvu as [Mã hàng hóa], ten_dich_vu as [Tên hàng hóa], soluong as [Số Lượng], don_vi, don_gia, sanpham, giavon, chung_loai from dich_vu inner join khomau on dich_vu.ma_dich_vu = khomau.madichvu where makho = " & fm.makho)
            If tbl.Rows.Count > 0 Then
                For i As Integer = 0 To tbl.Rows.Count - 1
                    ' The line total is quantity × price, so 3 × 20000 gives 60000. The row also
                    ' gets 0, the current category value and the form's current timestamp.
                    dgv_ban_hang.Rows.Add(tbl.Rows(i)(0), tbl.Rows(i)(1), tbl.Rows(i)(2), tbl.Rows(i)(3), tbl.Rows(i)(4), tbl.Rows(i)(2) * tbl.Rows(i)(4), 0, cbloaikho.SelectedValue, "", 0, tbl.Rows(i)(5), tbl.Rows(i)(6), frmMAIN.ngaygio, tbl.Rows(i)(7))
                Next
            End If
        End If
        fm.Dispose
    End Sub

    Private Sub frmthuephong_HelpButtonClicked(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help page depends on license.quanlychinh. Offline, help2.pdf is tried when it is 2,
        ' then the generic help.pdf.
        If Cac_ham_dung_chung.IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                Process.Start("https://help.example/hdbida/index.htm#t=Ch%E1%BB%89nh_s%E1%BB%ADa_nh%E1%BA%ADn_ph%C3%B2ng.htm")
            ElseIf license.quanlychinh = 2 Then
                Process.Start("https://help.example/hdkara/index.htm#t=M%E1%BB%9F_ph%C3%B2ng_cho_kh%C3%A1ch.htm")
            Else
                Process.Start("https://help.example/hdhotel/index.htm#t=Kh%C3%A1ch_l%E1%BA%BB.htm")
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

    Private Sub dgvkhach_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvkhach.CellEndEdit
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            Dim value As String = Convert.ToString(dgvkhach.CurrentCell.Value)
            Dim mang As String() = value.Split({"|"c})
            ' Only text with exactly seven fields is handled; any other edit is left untouched.
            If mang.Length = 7 Then
                Dim ma_khach As Integer = khach.kiemtra_cancuoc(mang(0))
                ' A positive result replaces the text with the found customer code. Otherwise
                ' fields 2, 0 and 5 fill columns 1, 2 and 4.
                If ma_khach > 0 Then
                    dgvkhach.CurrentRow.Cells(1).Value = ma_khach
                Else
                    dgvkhach.CurrentRow.Cells(1).Value = mang(2)
                    dgvkhach.CurrentRow.Cells(2).Value = mang(0)
                    dgvkhach.CurrentRow.Cells(4).Value = mang(5)
                End If
            End If
        End If
    End Sub

End Class
