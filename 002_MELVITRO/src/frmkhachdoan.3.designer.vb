Partial Class frmkhachdoan
    Inherits DevComponents.DotNetBar.OfficeForm

End Class
