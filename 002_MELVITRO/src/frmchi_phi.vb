' Records a single income or expense entry, optionally allocates it over a date range, optionally
' prints a voucher, and shows a report of entries embedded in the form. On load, the lookup combos
' and dates are filled, and btnxem embeds a fresh report. btnedt_Click validates the input,
' inserts a chiphi record and, when allocation is ticked, a phanbothuchi record keyed by the new
' id. It then rebuilds the report, clears the inputs and prints. The baocao field carries the
' embedded report between calls, so each rebuild can dispose the previous one.
Option Compare Text
Imports System.ComponentModel
Public Class frmchi_phi
    ''' <summary>
    ''' Holds the report form currently embedded in GroupPanel1, so btnxem can dispose it before
    ''' embedding a replacement.
    ''' </summary>
    Dim baocao As frmbaocaothuchi
    Private Sub frmchiphi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ckinhoadon.Checked = MELVITRO.setting.inhoadon
        ckxemtruoc.Checked = MELVITRO.setting.xemtruocin
        txtsoban.Value = setting.sobanin
        cbngonngu.DataSource = mauhoadon.filltb
        cbngonngu.ValueMember = mauhoadon._kyhieu
        cbngonngu.DisplayMember = mauhoadon._ngonngu

        cbbloaichiphi.DataSource = loaichiphi.filltb()
        cbbloaichiphi.ValueMember = loaichiphi._maloaichiphi
        cbbloaichiphi.DisplayMember = loaichiphi._tenloaichiphi
        cbthuchi.SelectedIndex = 0
        dtp1.Value = frmMAIN.ngaygio
        dtptu.Value = frmMAIN.ngaygio
        dtpden.Value = frmMAIN.ngaygio
        cbbloai.SelectedIndex = 0
        ' The entry date can only be changed when this permission check passes; otherwise entries
        ' keep the date taken from frmMAIN.ngaygio.
        If phanquyen2(30) Then
            dtp1.Enabled = True
        Else
            dtp1.Enabled = False
        End If
        btnxem()
        dich(Me)
        dichitem(cbthuchi)
    End Sub
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub txtsotien_Leave(sender As Object, e As EventArgs) Handles txtsotien.Leave
        intergerinput_Leave(txtsotien)
    End Sub

    Private Sub btnchonloaichiphi_Click(sender As Object, e As EventArgs) Handles btnchonloaichiphi.Click
        Dim frm As New frmloaichiphi
        frm.chonloaichiphi = True
        frm.ShowDialog()
        cbbloaichiphi.DataSource = loaichiphi.filltb()
        cbbloaichiphi.ValueMember = loaichiphi._maloaichiphi
        cbbloaichiphi.DisplayMember = loaichiphi._tenloaichiphi
        ' The list is rebound first so that categories changed inside the dialog appear. When the
        ' dialog returns with chonloaichiphi set to False, the value in the second cell of its
        ' current row becomes the selection.
        If Not frm.chonloaichiphi Then cbbloaichiphi.SelectedValue = frm.dgvloaiphong.CurrentRow.Cells(1).Value
        frm.Dispose()
    End Sub
    Private Sub btnxem()
        ' The setting is forced to 1 while the report form is created and shown, then restored, so
        ' the report starts from that time choice without keeping the change.
        Dim sa = setting.chonthoigian_index
        setting.chonthoigian_index = 1
        ' Each call builds a new report form, so the old one is released and removed first.
        ' Without this, reports would stack up in the panel.
        If baocao IsNot Nothing Then baocao.Dispose()
        GroupPanel1.Controls.Clear()
        Dim frm As New MELVITRO.frmbaocaothuchi
        baocao = frm
        frm.loaibaocao = -1
        ' TopLevel must be False before Parent is set, because WinForms refuses to parent a
        ' top-level form inside a panel.
        frm.TopLevel = False
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frm.WindowState = FormWindowState.Maximized
        frm.Parent = GroupPanel1
        frm.Show()
        setting.chonthoigian_index = sa
    End Sub
    Private Sub btnedt_Click(sender As Object, e As EventArgs) Handles btnedt.Click
        tb.Text = ""
        ' Checks run in order and stop at the first failure, showing its message in tb and saving
        ' nothing.
        If txtsotien.Value = 0 Then
            tb.Text = dich("Bạn chưa nhập chi phí phát sinh")
            Exit Sub
        End If
        If txtnoidung.Text = "" Then
            tb.Text = dich("Bạn chưa nhập nội dung chi phí phát sinh")
            Exit Sub
        End If

        ' The range is only checked when allocation is ticked, and equal dates pass; for example,
        ' from 5/3 to 5/3 is accepted.
        If ckbphanbo.Checked And dtptu.Value.Date > dtpden.Value.Date Then
            tb.Text = dich("Thời gian phân bổ không hợp lý")
            Exit Sub
        End If

        Dim cp As chiphi
        ' Index 0 puts the amount in the fourth constructor argument and later prints
        ' phieuchi.html; any other index puts it in the last argument and prints phieuthu.html.
        If cbthuchi.SelectedIndex = 0 Then
            cp = New chiphi(dtp1.Value, asset.taikhoan.taikhoan, txtnoidung.Text, txtsotien.Value, 0, 0, CInt(cbbloaichiphi.SelectedValue), 0, 0, False, "", 0)
            cp.Insert()
        Else
            cp = New chiphi(dtp1.Value, asset.taikhoan.taikhoan, txtnoidung.Text, 0, 0, 0, CInt(cbbloaichiphi.SelectedValue), 0, 0, False, "", txtsotien.Value)
            cp.Insert()
        End If
        ' This must follow Insert, because it uses the new record's id. The amount is chi minus
        ' thu as held by the inserted record, and the index of cbbloai is passed as the allocation
        ' kind.
        If ckbphanbo.Checked Then phanbothuchi.Insert(cp.id, cbbloai.SelectedIndex, dtptu.Value.Date, dtpden.Value.Date, cp.chi - cp.thu)
        btnxem()
        txtsotien.Value = 0
        txtnoidung.Text = ""
        thongbao("Đã thêm thu chi thành công")

        ' The voucher is built from cp, so clearing the amount and content fields above does not
        ' affect what is printed.
        If ckinhoadon.Checked Then
            If cbthuchi.SelectedIndex = 0 Then
                Call taohoadon.InPhieuThuChi("phieuchi.html", cp, ckxemtruoc.Checked, txtsoban.Value, {CStr(cbngonngu.SelectedValue), CStr(cbbloaichiphi.SelectedValue)})
            Else
                Call taohoadon.InPhieuThuChi("phieuthu.html", cp, ckxemtruoc.Checked, txtsoban.Value, {CStr(cbngonngu.SelectedValue), CStr(cbbloaichiphi.SelectedValue)})
            End If
        End If

        ' Unticking ckbphanbo fires its CheckedChanged handler, which disables the allocation
        ' controls again.
        dtptu.Value = frmMAIN.ngaygio
        dtpden.Value = frmMAIN.ngaygio
        cbbloai.SelectedIndex = 0
        ckbphanbo.Checked = False
    End Sub

    Private Sub ckbphanbo_CheckedChanged(sender As Object, e As EventArgs) Handles ckbphanbo.CheckedChanged
        If ckbphanbo.Checked Then
            dtptu.Enabled = True
            dtpden.Enabled = True
            cbbloai.Enabled = True
            ' Resetting to index 0 triggers cbbloai_SelectedIndexChanged, which switches both
            ' pickers back to the day format.
            cbbloai.SelectedIndex = 0
        Else
            dtptu.Enabled = False
            dtpden.Enabled = False
            cbbloai.Enabled = False
        End If
    End Sub

    Private Sub cbbloai_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbloai.SelectedIndexChanged
        ' Index 1 allocates by month, so only month and year are shown; otherwise the full date is
        ' shown.
        If cbbloai.SelectedIndex = 1 Then
            dtptu.CustomFormat = " MM/yyyy"
            dtpden.CustomFormat = " MM/yyyy"
        Else
            dtptu.CustomFormat = " dd/MM/yyyy"
            dtpden.CustomFormat = " dd/MM/yyyy"
        End If
    End Sub

    Private Sub LabelX6_Click(sender As Object, e As EventArgs) Handles LabelX6.Click

    End Sub

    Private Sub dtptu_Click(sender As Object, e As EventArgs) Handles dtptu.Click

    End Sub

    Private Sub LabelX5_Click(sender As Object, e As EventArgs) Handles LabelX5.Click

    End Sub

    Private Sub dtpden_Click(sender As Object, e As EventArgs) Handles dtpden.Click

    End Sub
    Private Sub frmchi_phi_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' Cancelling stops the default help-cursor mode, so only the help opened below appears.
        e.Cancel = True
        ' When online, the help page is chosen by license.quanlychinh: one page for 1, another for
        ' 2, and a third for any other value. When offline, help{n}.pdf in the startup folder is
        ' tried first, then help.pdf.
        If IsConnectedToInternet() Then
            If license.quanlychinh = 1 Then
                System.Diagnostics.Process.Start("https://help.example/hdbida/index.htm#t=Nh%E1%BA%ADp_chi.htm")
            ElseIf license.quanlychinh = 2 Then
                System.Diagnostics.Process.Start("https://help.example/hdkara/index.htm#t=Nh%E1%BA%ADp_chi.htm")
            Else
                System.Diagnostics.Process.Start("https://help.example/hdhotel/index.htm#t=Nh%E1%BA%ADp_chi.htm")
            End If
        Else
            If System.IO.File.Exists(Application.StartupPath & "/help" & license.quanlychinh & ".pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath & "/help" & license.quanlychinh & ".pdf")
            ElseIf System.IO.File.Exists(Application.StartupPath & "/help.pdf") Then
                System.Diagnostics.Process.Start(Application.StartupPath & "/help.pdf")
            Else
                MsgBox("Không tìm thấy tài liệu")
            End If
        End If
    End Sub
End Class
