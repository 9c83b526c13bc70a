<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaointamtinh
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbthanhtien = New DevComponents.DotNetBar.LabelX()
        Me.txtthanhtien = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtthanhtien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbthanhtien)
        Me.GroupPanel2.Controls.Add(Me.txtthanhtien)
        '
        'lbthanhtien
        '
        Me.lbthanhtien.BackColor = System.Drawing.Color.Transparent
        Me.lbthanhtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbthanhtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbthanhtien.Location = New System.Drawing.Point(10, 9)
        Me.lbthanhtien.Size = New System.Drawing.Size(130, 23)
        Me.lbthanhtien.Text = "Thành tiền"
        Me.lbthanhtien.Name = "lbthanhtien"
        Me.lbthanhtien.TabIndex = 16
        '
        'txtthanhtien
        '
        Me.txtthanhtien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtthanhtien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthanhtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthanhtien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthanhtien.DisplayFormat = "#,##0"
        Me.txtthanhtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthanhtien.Increment = 1.0R
        Me.txtthanhtien.IsInputReadOnly = True
        Me.txtthanhtien.Location = New System.Drawing.Point(145, 9)
        Me.txtthanhtien.Size = New System.Drawing.Size(150, 23)
        Me.txtthanhtien.Name = "txtthanhtien"
        Me.txtthanhtien.TabIndex = 17
        '
        'frmbaocaointamtinh
        '
        Me.Name = "frmbaocaointamtinh"
        Me.Text = "Báo cáo in tạm tính"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txtthanhtien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbthanhtien As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthanhtien As DevComponents.Editors.DoubleInput
End Class
