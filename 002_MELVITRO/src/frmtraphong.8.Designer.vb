Partial Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
