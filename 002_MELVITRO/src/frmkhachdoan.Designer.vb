<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmkhachdoan
    Inherits DevComponents.DotNetBar.OfficeForm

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

    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtdadat As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtdienthoai As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbtenkh As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtdiachi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtnghenghiep As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbtendoan As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtghichu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dgvthemphong As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbchon As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgvphong As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbbngoaite As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtdatcoc As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtp2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbboquadatphong As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnnhantatca As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents cbnguon As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnchuyencoc As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents txtmausac As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtmabooking As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents clmausac As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents txtnoibo As DevComponents.Editors.IntegerInput
    Friend WithEvents txttreem As DevComponents.Editors.IntegerInput
    Friend WithEvents txtnguoilon As DevComponents.Editors.IntegerInput
    Friend WithEvents txtttkhach As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttencty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtextra As DevComponents.Editors.IntegerInput
    Friend WithEvents maphong As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents chon As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents trangthai2 As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents mathuephong2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tl As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents cbmaphong As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents tinhtrang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trangthai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents otrongdoan As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents dathuephong As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents thaotac As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents batdau As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents dukientra As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents mathuephong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tl2 As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
End Class
