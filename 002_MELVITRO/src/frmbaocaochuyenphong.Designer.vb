<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaochuyenphong
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbsolan = New DevComponents.DotNetBar.LabelX()
        Me.txtsolan = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtsolan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbsolan)
        Me.GroupPanel2.Controls.Add(Me.txtsolan)
        '
        'lbsolan
        '
        Me.lbsolan.BackColor = System.Drawing.Color.Transparent
        Me.lbsolan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbsolan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbsolan.Location = New System.Drawing.Point(10, 9)
        Me.lbsolan.Size = New System.Drawing.Size(130, 23)
        Me.lbsolan.Text = "Số lần"
        Me.lbsolan.Name = "lbsolan"
        Me.lbsolan.TabIndex = 16
        '
        'txtsolan
        '
        Me.txtsolan.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsolan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsolan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsolan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsolan.DisplayFormat = "#,##0"
        Me.txtsolan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsolan.Increment = 1.0R
        Me.txtsolan.IsInputReadOnly = True
        Me.txtsolan.Location = New System.Drawing.Point(145, 9)
        Me.txtsolan.Size = New System.Drawing.Size(150, 23)
        Me.txtsolan.Name = "txtsolan"
        Me.txtsolan.TabIndex = 17
        '
        'frmbaocaochuyenphong
        '
        Me.Name = "frmbaocaochuyenphong"
        Me.Text = "Báo cáo chuyển phòng"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txtsolan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbsolan As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtsolan As DevComponents.Editors.DoubleInput
End Class
