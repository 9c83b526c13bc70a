<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaogiaoca
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbsotien = New DevComponents.DotNetBar.LabelX()
        Me.txtsotien = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbsotien)
        Me.GroupPanel2.Controls.Add(Me.txtsotien)
        '
        'lbsotien
        '
        Me.lbsotien.BackColor = System.Drawing.Color.Transparent
        Me.lbsotien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbsotien.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbsotien.Location = New System.Drawing.Point(10, 9)
        Me.lbsotien.Size = New System.Drawing.Size(130, 23)
        Me.lbsotien.Text = "Số tiền giao"
        Me.lbsotien.Name = "lbsotien"
        Me.lbsotien.TabIndex = 16
        '
        'txtsotien
        '
        Me.txtsotien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsotien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsotien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsotien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsotien.DisplayFormat = "#,##0"
        Me.txtsotien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsotien.Increment = 1.0R
        Me.txtsotien.IsInputReadOnly = True
        Me.txtsotien.Location = New System.Drawing.Point(145, 9)
        Me.txtsotien.Size = New System.Drawing.Size(150, 23)
        Me.txtsotien.Name = "txtsotien"
        Me.txtsotien.TabIndex = 17
        '
        'frmbaocaogiaoca
        '
        Me.Name = "frmbaocaogiaoca"
        Me.Text = "Báo cáo giao ca"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbsotien As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtsotien As DevComponents.Editors.DoubleInput
End Class
