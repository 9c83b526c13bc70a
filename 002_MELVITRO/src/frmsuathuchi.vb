' Loads an existing record with separate thu and chi amounts from the public thuchi field, which
' the caller must set before the form loads, lets the user edit or delete it, and then closes.
' Load copies the record into the controls and locks them when thuchi.tt is True. It also reads
' any phanbothuchi rows for the record to set daphanbo. btnedt_Click writes the controls back,
' calls thuchi.Update, then inserts, updates or deletes the phanbothuchi entry by comparing
' ckbphanbo with daphanbo. Save and delete both log to nhatky.
Option Compare Text
Public Class frmsuathuchi
    Public thuchi As chiphi
    ''' <summary>
    ''' Records whether phanbothuchi rows existed at load; save uses it to choose between Insert,
    ''' Update and Delete.
    ''' </summary>
    Dim daphanbo As Boolean = False
    Private Sub frmchiphi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbloaichiphi.DataSource = loaichiphi.filltb
        cbbloaichiphi.ValueMember = loaichiphi._maloaichiphi
        cbbloaichiphi.DisplayMember = loaichiphi._tenloaichiphi

        txtmathuchi.Value = thuchi.id
        cbbloaichiphi.SelectedValue = thuchi.maloaichiphi

        ' A positive thu selects index 1 and shows thu; otherwise index 0 shows chi, e.g. thu=0,
        ' chi=500 shows 500 at index 0.
        If thuchi.thu > 0 Then
            cbthuchi.SelectedIndex = 1
            txtsotien.Value = thuchi.thu
        Else
            cbthuchi.SelectedIndex = 0
            txtsotien.Value = thuchi.chi
        End If
        txtnoidung.Text = thuchi.noidung

        ' With tt True, the amount, content, category, type and delete button cannot be changed.
        If thuchi.tt = True Then
            txtsotien.Enabled = False
            txtnoidung.Enabled = False
            btnxoa.Enabled = False
            cbbloaichiphi.Enabled = False
            cbbloai.Enabled = False
        End If

        ' Grouping by loaithuchi gives one row per type with its earliest and latest dates; only
        ' the first row fills the controls.
        Dim tb As DataTable = db.filltb("select loaithuchi, min(thoigian), max(thoigian) from phanbothuchi where mathuchi = " & thuchi.id & " group by loaithuchi ")
        If tb.Rows.Count > 0 Then
            daphanbo = True
            ckbphanbo.Checked = True
            ' If setting Checked changed it, ckbphanbo_CheckedChanged has already reset cbbloai to
            ' 0; assigning here afterwards keeps the stored type.
            cbbloai.SelectedIndex = tb.Rows(0)(0)
            dtptu.Value = tb.Rows(0)(1)
            dtpden.Value = tb.Rows(0)(2)
            If thuchi.tt = True Then
                ckbphanbo.Enabled = False
                cbbloai.Enabled = False
                dtptu.Enabled = False
                dtpden.Enabled = False
            End If
        Else
            ckbphanbo.Checked = False
        End If

        dich(Me)
        dichitem(cbthuchi)
    End Sub

    Private Sub btnxoa_Click(sender As Object, e As EventArgs) Handles btnxoa.Click
        If MsgBox("Bạn muốn xóa khoản chi phí này đúng không ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            chiphi.Delete(thuchi.id)
            ' Removes the record, then its phanbothuchi rows, then logs the id.
            phanbothuchi.Delete(thuchi.id)
            nhatky.Insert(asset.taikhoan.taikhoan, "Xóa thu chi mã " & thuchi.id, frmMAIN.ngaygio, 0, "", -1)
            MsgBox("Xóa chi phí thành công")
            Me.Close()
        Else : Return
        End If
    End Sub

    Private Sub txtsotien_Leave(sender As Object, e As EventArgs) Handles txtsotien.Leave
        intergerinput_Leave(txtsotien)
    End Sub

    Private Sub btnchonloaichiphi_Click(sender As Object, e As EventArgs) Handles btnchonloaichiphi.Click
        Dim frm As New frmloaichiphi
        frm.chonloaichiphi = True
        frm.ShowDialog()
        ' The list is reloaded so a category added in the dialog is present before it is selected.
        cbbloaichiphi.DataSource = loaichiphi.filltb
        cbbloaichiphi.ValueMember = loaichiphi._maloaichiphi
        cbbloaichiphi.DisplayMember = loaichiphi._tenloaichiphi
        ' chonloaichiphi reads False only if the dialog cleared it; then cell 1 of the grid's
        ' current row becomes the selected category.
        If Not frm.chonloaichiphi Then cbbloaichiphi.SelectedValue = frm.dgvloaiphong.CurrentRow.Cells(1).Value
        frm.Dispose()
    End Sub

    Private Sub btnedt_Click(sender As Object, e As EventArgs) Handles btnedt.Click
        tb.Text = ""
        ' Validation stops at the first failure without saving anything.
        If txtsotien.Value = 0 Then
            tb.Text = dich("Bạn chưa nhập chi phí phát sinh") : Return
        End If
        If txtnoidung.Text = "" Then
            tb.Text = dich("Bạn chưa nhập nội dung chi phí phát sinh") : Return
        End If

        ' Index 0 stores the amount as chi and zeroes thu; other indexes do the reverse.
        If cbthuchi.SelectedIndex = 0 Then
            thuchi.chi = txtsotien.Value
            thuchi.thu = 0
        Else
            thuchi.thu = txtsotien.Value
            thuchi.chi = 0
        End If
        thuchi.noidung = txtnoidung.Text
        thuchi.maloaichiphi = cbbloaichiphi.SelectedValue
        thuchi.Update()

        ' Unchecked with no earlier rows does nothing.
        If (Not ckbphanbo.Checked) And daphanbo Then
            phanbothuchi.Delete(thuchi.id)
        ElseIf ckbphanbo.Checked And (Not daphanbo) Then
            ' Passing chi - thu makes chi positive and thu negative: chi 500 gives 500, thu 300
            ' gives -300.
            phanbothuchi.Insert(thuchi.id, cbbloai.SelectedIndex, dtptu.Value.Date, dtpden.Value.Date, thuchi.chi - thuchi.thu)
        ElseIf ckbphanbo.Checked And daphanbo Then
            phanbothuchi.Update(thuchi.id, cbbloai.SelectedIndex, dtptu.Value.Date, dtpden.Value.Date, thuchi.chi - thuchi.thu)
        End If

        nhatky.Insert(asset.taikhoan.taikhoan, "Sửa thu chi mã " & thuchi.id, frmMAIN.ngaygio, 0, "", -1)
        MsgBox("Đã sửa thu chi thành công")
        Me.Close()
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub ckbphanbo_CheckedChanged(sender As Object, e As EventArgs) Handles ckbphanbo.CheckedChanged
        If ckbphanbo.Checked Then
            dtptu.Enabled = True
            dtpden.Enabled = True
            cbbloai.Enabled = True
            cbbloai.SelectedIndex = 0
        Else
            dtptu.Enabled = False
            dtpden.Enabled = False
            cbbloai.Enabled = False
        End If
    End Sub

    Private Sub cbbloai_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbloai.SelectedIndexChanged
        ' Index 1 shows month and year only, but the full date is still saved through .Date.
        If cbbloai.SelectedIndex = 1 Then
            dtptu.CustomFormat = " MM/yyyy"
            dtpden.CustomFormat = " MM/yyyy"
        Else
            dtptu.CustomFormat = " dd/MM/yyyy"
            dtpden.CustomFormat = " dd/MM/yyyy"
        End If
    End Sub
End Class
