Partial Class frmdatphong_grid
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents maphong As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
End Class
