<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaotinhtrangphong
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbsophong = New DevComponents.DotNetBar.LabelX()
        Me.txtsophong = New DevComponents.Editors.DoubleInput()
        Me.lbcokhach = New DevComponents.DotNetBar.LabelX()
        Me.txtcokhach = New DevComponents.Editors.DoubleInput()
        Me.lbtrong = New DevComponents.DotNetBar.LabelX()
        Me.txttrong = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtsophong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcokhach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttrong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbsophong)
        Me.GroupPanel2.Controls.Add(Me.txtsophong)
        Me.GroupPanel2.Controls.Add(Me.lbcokhach)
        Me.GroupPanel2.Controls.Add(Me.txtcokhach)
        Me.GroupPanel2.Controls.Add(Me.lbtrong)
        Me.GroupPanel2.Controls.Add(Me.txttrong)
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
        Me.lbsophong.TabIndex = 10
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
        Me.txtsophong.TabIndex = 11
        '
        'lbcokhach
        '
        Me.lbcokhach.BackColor = System.Drawing.Color.Transparent
        Me.lbcokhach.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbcokhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbcokhach.Location = New System.Drawing.Point(310, 9)
        Me.lbcokhach.Size = New System.Drawing.Size(130, 23)
        Me.lbcokhach.Text = "Có khách"
        Me.lbcokhach.Name = "lbcokhach"
        Me.lbcokhach.TabIndex = 12
        '
        'txtcokhach
        '
        Me.txtcokhach.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtcokhach.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtcokhach.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtcokhach.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtcokhach.DisplayFormat = "#,##0"
        Me.txtcokhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtcokhach.Increment = 1.0R
        Me.txtcokhach.IsInputReadOnly = True
        Me.txtcokhach.Location = New System.Drawing.Point(445, 9)
        Me.txtcokhach.Size = New System.Drawing.Size(150, 23)
        Me.txtcokhach.Name = "txtcokhach"
        Me.txtcokhach.TabIndex = 13
        '
        'lbtrong
        '
        Me.lbtrong.BackColor = System.Drawing.Color.Transparent
        Me.lbtrong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbtrong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbtrong.Location = New System.Drawing.Point(610, 9)
        Me.lbtrong.Size = New System.Drawing.Size(130, 23)
        Me.lbtrong.Text = "Phòng trống"
        Me.lbtrong.Name = "lbtrong"
        Me.lbtrong.TabIndex = 14
        '
        'txttrong
        '
        Me.txttrong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttrong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttrong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttrong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttrong.DisplayFormat = "#,##0"
        Me.txttrong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttrong.Increment = 1.0R
        Me.txttrong.IsInputReadOnly = True
        Me.txttrong.Location = New System.Drawing.Point(745, 9)
        Me.txttrong.Size = New System.Drawing.Size(150, 23)
        Me.txttrong.Name = "txttrong"
        Me.txttrong.TabIndex = 15
        '
        'frmbaocaotinhtrangphong
        '
        Me.dtp1.Visible = False
        Me.LabelX1.Visible = False
        Me.dtp2.Visible = False
        Me.cbbchonthoigian.Visible = False
        Me.cbbnhanvien.Visible = False
        Me.cbbbatdauca.Visible = False
        Me.Name = "frmbaocaotinhtrangphong"
        Me.Text = "Tình trạng phòng"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txtsophong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcokhach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttrong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbsophong As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtsophong As DevComponents.Editors.DoubleInput
    Friend WithEvents lbcokhach As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtcokhach As DevComponents.Editors.DoubleInput
    Friend WithEvents lbtrong As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttrong As DevComponents.Editors.DoubleInput
End Class
