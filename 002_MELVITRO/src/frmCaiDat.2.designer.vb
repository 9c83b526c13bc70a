Partial Class frmCaiDat
    Inherits DevComponents.DotNetBar.OfficeForm

End Class
