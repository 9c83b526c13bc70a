<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaotichdiem
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbtich = New DevComponents.DotNetBar.LabelX()
        Me.txttich = New DevComponents.Editors.DoubleInput()
        Me.lbsudung = New DevComponents.DotNetBar.LabelX()
        Me.txtsudung = New DevComponents.Editors.DoubleInput()
        Me.lbcon = New DevComponents.DotNetBar.LabelX()
        Me.txtcon = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txttich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsudung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbtich)
        Me.GroupPanel2.Controls.Add(Me.txttich)
        Me.GroupPanel2.Controls.Add(Me.lbsudung)
        Me.GroupPanel2.Controls.Add(Me.txtsudung)
        Me.GroupPanel2.Controls.Add(Me.lbcon)
        Me.GroupPanel2.Controls.Add(Me.txtcon)
        '
        'lbtich
        '
        Me.lbtich.BackColor = System.Drawing.Color.Transparent
        Me.lbtich.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbtich.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbtich.Location = New System.Drawing.Point(10, 9)
        Me.lbtich.Size = New System.Drawing.Size(130, 23)
        Me.lbtich.Text = "Tích điểm"
        Me.lbtich.Name = "lbtich"
        Me.lbtich.TabIndex = 16
        '
        'txttich
        '
        Me.txttich.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttich.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttich.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttich.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttich.DisplayFormat = "#,##0"
        Me.txttich.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttich.Increment = 1.0R
        Me.txttich.IsInputReadOnly = True
        Me.txttich.Location = New System.Drawing.Point(145, 9)
        Me.txttich.Size = New System.Drawing.Size(150, 23)
        Me.txttich.Name = "txttich"
        Me.txttich.TabIndex = 17
        '
        'lbsudung
        '
        Me.lbsudung.BackColor = System.Drawing.Color.Transparent
        Me.lbsudung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbsudung.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbsudung.Location = New System.Drawing.Point(310, 9)
        Me.lbsudung.Size = New System.Drawing.Size(130, 23)
        Me.lbsudung.Text = "Sử dụng"
        Me.lbsudung.Name = "lbsudung"
        Me.lbsudung.TabIndex = 18
        '
        'txtsudung
        '
        Me.txtsudung.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsudung.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsudung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsudung.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsudung.DisplayFormat = "#,##0"
        Me.txtsudung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsudung.Increment = 1.0R
        Me.txtsudung.IsInputReadOnly = True
        Me.txtsudung.Location = New System.Drawing.Point(445, 9)
        Me.txtsudung.Size = New System.Drawing.Size(150, 23)
        Me.txtsudung.Name = "txtsudung"
        Me.txtsudung.TabIndex = 19
        '
        'lbcon
        '
        Me.lbcon.BackColor = System.Drawing.Color.Transparent
        Me.lbcon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbcon.Location = New System.Drawing.Point(610, 9)
        Me.lbcon.Size = New System.Drawing.Size(130, 23)
        Me.lbcon.Text = "Còn lại"
        Me.lbcon.Name = "lbcon"
        Me.lbcon.TabIndex = 20
        '
        'txtcon
        '
        Me.txtcon.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtcon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtcon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtcon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtcon.DisplayFormat = "#,##0"
        Me.txtcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtcon.Increment = 1.0R
        Me.txtcon.IsInputReadOnly = True
        Me.txtcon.Location = New System.Drawing.Point(745, 9)
        Me.txtcon.Size = New System.Drawing.Size(150, 23)
        Me.txtcon.Name = "txtcon"
        Me.txtcon.TabIndex = 21
        '
        'frmbaocaotichdiem
        '
        Me.Name = "frmbaocaotichdiem"
        Me.Text = "Báo cáo tích điểm"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txttich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsudung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbtich As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttich As DevComponents.Editors.DoubleInput
    Friend WithEvents lbsudung As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtsudung As DevComponents.Editors.DoubleInput
    Friend WithEvents lbcon As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtcon As DevComponents.Editors.DoubleInput
End Class
