Imports DevComponents.DotNetBar

Partial Class frmphongao
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
