' Prepares the report form when it loads. It fills the filter combo boxes and puts a leading "all"
' row with key -1 at the top of each list. It disables or hides controls depending on loaibaocao
' and restores print options from setting. Last, it calls the change handlers and the view handler
' directly, so a report shows without user action.
Imports Google.Apis.Drive.v3
Imports Google.Apis.Drive.v3.Data
Imports System.Drawing.Printing

Imports Google.Apis.Util
Imports Google.Apis.Gmail.v1
Imports Google.Apis.Gmail.v1.Data

Imports MimeKit
Partial Public Class frmbaocao_doanhthu
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub frmbaocao_doanhthu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim mtb As DataTable = giakhach.filltb
        Dim mdr As DataRow
        mdr = mtb.NewRow
        ' Columns 0 and 1 get the key and the display text, and InsertAt puts the row first, so
        ' SelectedValue = -1 picks it.
        mdr(0) = -1
        mdr(1) = dich("Tất cả")

        mtb.Rows.InsertAt(mdr, 0)
        cbsonguoi.DataSource = mtb
        cbsonguoi.ValueMember = giakhach._magiakhach
        cbsonguoi.DisplayMember = giakhach._tengiakhach
        cbsonguoi.SelectedValue = -1


        ' With the added -1 row, a count of two or less means at most one real entry remains, so
        ' the choice is hidden.
        If cbsonguoi.Items.Count <= 2 Then
            cbsonguoi.Visible = False
        End If
        If loaibaocao = 3 Then

            dtp1.Enabled = False
            dtp2.Enabled = False
            cbbchonthoigian.Enabled = False
            cbbnhanvien.Enabled = False
            cbbbatdauca.Enabled = False
            btnxem.Enabled = False
        End If

        Dim tbhinhthucnghi As DataTable = hinhthucnghi.filltb

        Dim dr1 As DataRow
        dr1 = tbhinhthucnghi.NewRow

        dr1(0) = -1
        dr1(1) = dich("Tất cả")

        tbhinhthucnghi.Rows.InsertAt(dr1, 0)


        Dim theloaikinhdoanh As DataTable = theloaiphong.filltb
        Dim dr As DataRow
        dr = theloaikinhdoanh.NewRow

        dr(0) = -1
        dr(1) = dich("Tất cả")

        theloaikinhdoanh.Rows.InsertAt(dr, 0)
        cbtheloaikinhdoanh.DataSource = theloaikinhdoanh
        cbtheloaikinhdoanh.ValueMember = "matheloai"
        cbtheloaikinhdoanh.DisplayMember = "tentheloai"
        cbtheloaikinhdoanh.SelectedValue = -1
        cbbchonthoigian.SelectedIndex = setting.chonthoigian_index
        cbbnhanvien.DataSource = nguoidung.filltb
        cbbnhanvien.ValueMember = nguoidung._taikhoan
        cbbnhanvien.DisplayMember = nguoidung._tennguoidung
        ' For types 1 and 3 the print panel is hidden and its combo is never bound.
        If loaibaocao = 1 Or loaibaocao = 3 Then
            GroupPanel6.Visible = False
        Else
            ckxemtruoc.Checked = setting.xemtruocin
            txtsoban.Value = setting.sobanin
            cbngonngu.DataSource = mauhoadon.filltb
            cbngonngu.ValueMember = mauhoadon._kyhieu

            cbngonngu.DisplayMember = mauhoadon._ngonngu


        End If
        ' Calling these first makes dependent controls match the restored selections before
        ' btn_xem_Click runs.
        cbbchonthoigian_SelectedIndexChanged(sender, e)
        ckbnhom_CheckedChanged(sender, e)
        dich(Me)
        dich(dgvchothue)
        run = True
        btn_xem_Click(sender, e)
    End Sub
End Class
