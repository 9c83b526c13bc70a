<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmnhatkythutien
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbtienthu = New DevComponents.DotNetBar.LabelX()
        Me.txttienthu = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txttienthu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbtienthu)
        Me.GroupPanel2.Controls.Add(Me.txttienthu)
        '
        'lbtienthu
        '
        Me.lbtienthu.BackColor = System.Drawing.Color.Transparent
        Me.lbtienthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbtienthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbtienthu.Location = New System.Drawing.Point(10, 9)
        Me.lbtienthu.Size = New System.Drawing.Size(130, 23)
        Me.lbtienthu.Text = "Tiền thu"
        Me.lbtienthu.Name = "lbtienthu"
        Me.lbtienthu.TabIndex = 16
        '
        'txttienthu
        '
        Me.txttienthu.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttienthu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttienthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttienthu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttienthu.DisplayFormat = "#,##0"
        Me.txttienthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttienthu.Increment = 1.0R
        Me.txttienthu.IsInputReadOnly = True
        Me.txttienthu.Location = New System.Drawing.Point(145, 9)
        Me.txttienthu.Size = New System.Drawing.Size(150, 23)
        Me.txttienthu.Name = "txttienthu"
        Me.txttienthu.TabIndex = 17
        '
        'frmnhatkythutien
        '
        Me.Name = "frmnhatkythutien"
        Me.Text = "Nhật ký thu tiền"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txttienthu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbtienthu As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttienthu As DevComponents.Editors.DoubleInput
End Class
