<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmphongao
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtmathuephong As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtloaiphong As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txttaisankh As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtghichu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtsoban As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ckxemtruoc As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents tb As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_chuthich As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel9 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel10 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgv_ban_hang As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnaddkhach As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents cbloaikho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtp2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dgvkho As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents SuperTabStrip1 As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabdichvu As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents dgvchothue As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents tabchothue As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents cbngonngu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ckbvattienphong As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtgiamtruphantram As DevComponents.Editors.IntegerInput
    Friend WithEvents dgvkhach As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents hoten As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents sogiayto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dienthoai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dia_chi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Up As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents DataGridViewButtonXColumn2 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents DataGridViewButtonXColumn3 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents khachchinh As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cbbngoaite As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menuxemchitiet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtgiamtrutienphong As DevComponents.Editors.IntegerInput
    Friend WithEvents txtgiamtrudichvu As DevComponents.Editors.IntegerInput
    Friend WithEvents XuấtExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupPanel8 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents grpvat As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel11 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel19 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents grpcongno As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents grpdattruoc As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents grp1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel15 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel13 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents grpchuyenphong As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ckbcongno As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtdichvu As DevComponents.Editors.DoubleInput
    Friend WithEvents txttienphong As DevComponents.Editors.DoubleInput
    Friend WithEvents txtchuyenphong As DevComponents.Editors.DoubleInput
    Friend WithEvents txttongtien As DevComponents.Editors.DoubleInput
    Friend WithEvents txtdattruoc As DevComponents.Editors.DoubleInput
    Friend WithEvents txtcongno As DevComponents.Editors.DoubleInput
    Friend WithEvents txtphuthu As DevComponents.Editors.DoubleInput
    Friend WithEvents txtgiamtru As DevComponents.Editors.DoubleInput
    Friend WithEvents txtkhachno As DevComponents.Editors.DoubleInput
    Friend WithEvents txtthanhtoan As DevComponents.Editors.DoubleInput
    Friend WithEvents GroupPanel12 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel20 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btntraphong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btntranhomphong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtvat As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ckbvatdichvu As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckbvattongtien As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ma_dich_vu As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ten_dich_vu As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents so_luong As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents don_vi As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents don_gia As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents thanh_tien As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents soluong2 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents cbmakho As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents tonkho As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents sanpham As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents giavon As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents DataGridViewLabelXColumn4 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DataGridViewLabelXColumn5 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents soluongthue As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents dongiathue As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents donvithue As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents thanhtien As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents batdau As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents ketthuc As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents trado As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents tinhtrang2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents tinhtrangthat As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents mathue As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents change As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents makho As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents colgiavon As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents cbbtenphong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtgiatrihd As DevComponents.Editors.DoubleInput
End Class
