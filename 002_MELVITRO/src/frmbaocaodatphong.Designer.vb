<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaodatphong
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbsophong = New DevComponents.DotNetBar.LabelX()
        Me.txtsophong = New DevComponents.Editors.DoubleInput()
        Me.lbdatcoc = New DevComponents.DotNetBar.LabelX()
        Me.txtdatcoc = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtsophong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbsophong)
        Me.GroupPanel2.Controls.Add(Me.txtsophong)
        Me.GroupPanel2.Controls.Add(Me.lbdatcoc)
        Me.GroupPanel2.Controls.Add(Me.txtdatcoc)
        '
        'lbsophong
        '
        Me.lbsophong.BackColor = System.Drawing.Color.Transparent
        Me.lbsophong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbsophong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbsophong.Location = New System.Drawing.Point(10, 9)
        Me.lbsophong.Size = New System.Drawing.Size(130, 23)
        Me.lbsophong.Text = "Số phòng"
        Me.lbsophong.Name = "lbsophong"
        Me.lbsophong.TabIndex = 16
        '
        'txtsophong
        '
        Me.txtsophong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsophong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsophong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsophong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsophong.DisplayFormat = "#,##0"
        Me.txtsophong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsophong.Increment = 1.0R
        Me.txtsophong.IsInputReadOnly = True
        Me.txtsophong.Location = New System.Drawing.Point(145, 9)
        Me.txtsophong.Size = New System.Drawing.Size(150, 23)
        Me.txtsophong.Name = "txtsophong"
        Me.txtsophong.TabIndex = 17
        '
        'lbdatcoc
        '
        Me.lbdatcoc.BackColor = System.Drawing.Color.Transparent
        Me.lbdatcoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbdatcoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbdatcoc.Location = New System.Drawing.Point(310, 9)
        Me.lbdatcoc.Size = New System.Drawing.Size(130, 23)
        Me.lbdatcoc.Text = "Đặt cọc"
        Me.lbdatcoc.Name = "lbdatcoc"
        Me.lbdatcoc.TabIndex = 18
        '
        'txtdatcoc
        '
        Me.txtdatcoc.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtdatcoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdatcoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdatcoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdatcoc.DisplayFormat = "#,##0"
        Me.txtdatcoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdatcoc.Increment = 1.0R
        Me.txtdatcoc.IsInputReadOnly = True
        Me.txtdatcoc.Location = New System.Drawing.Point(445, 9)
        Me.txtdatcoc.Size = New System.Drawing.Size(150, 23)
        Me.txtdatcoc.Name = "txtdatcoc"
        Me.txtdatcoc.TabIndex = 19
        '
        'frmbaocaodatphong
        '
        Me.Name = "frmbaocaodatphong"
        Me.Text = "Báo cáo đặt phòng"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txtsophong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbsophong As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtsophong As DevComponents.Editors.DoubleInput
    Friend WithEvents lbdatcoc As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtdatcoc As DevComponents.Editors.DoubleInput
End Class
