<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmphan_quyen
    Inherits frmphan_quyen_nhom

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cktheonhom = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.cktheonhom)
        '
        'LabelX1
        '
        Me.LabelX1.Text = "Tài khoản"
        '
        'cktheonhom
        '
        Me.cktheonhom.BackColor = System.Drawing.Color.Transparent
        Me.cktheonhom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cktheonhom.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cktheonhom.Location = New System.Drawing.Point(410, 14)
        Me.cktheonhom.Size = New System.Drawing.Size(200, 23)
        Me.cktheonhom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cktheonhom.Text = "Dùng quyền của nhóm"
        Me.cktheonhom.Name = "cktheonhom"
        Me.cktheonhom.TabIndex = 4
        '
        'frmphan_quyen
        '
        Me.Name = "frmphan_quyen"
        Me.Text = "Phân quyền tài khoản"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cktheonhom As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
