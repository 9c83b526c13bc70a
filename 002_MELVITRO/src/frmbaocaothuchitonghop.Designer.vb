<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaothuchitonghop
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbbloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbtheongay = New DevComponents.Editors.ComboItem()
        Me.cbtonghop = New DevComponents.Editors.ComboItem()
        Me.lbtongthu = New DevComponents.DotNetBar.LabelX()
        Me.txttongthu = New DevComponents.Editors.DoubleInput()
        Me.lbtongchi = New DevComponents.DotNetBar.LabelX()
        Me.txttongchi = New DevComponents.Editors.DoubleInput()
        Me.lbchenhlech = New DevComponents.DotNetBar.LabelX()
        Me.txtchenhlech = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txttongthu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttongchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtchenhlech, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.cbbloai)
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbtongthu)
        Me.GroupPanel2.Controls.Add(Me.txttongthu)
        Me.GroupPanel2.Controls.Add(Me.lbtongchi)
        Me.GroupPanel2.Controls.Add(Me.txttongchi)
        Me.GroupPanel2.Controls.Add(Me.lbchenhlech)
        Me.GroupPanel2.Controls.Add(Me.txtchenhlech)
        '
        'cbbloai
        '
        Me.cbbloai.DisplayMember = "Text"
        Me.cbbloai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbloai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbloai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbloai.FormattingEnabled = True
        Me.cbbloai.ItemHeight = 17
        Me.cbbloai.Items.AddRange(New Object() {Me.cbtheongay, Me.cbtonghop})
        Me.cbbloai.Location = New System.Drawing.Point(350, 11)
        Me.cbbloai.Size = New System.Drawing.Size(220, 23)
        Me.cbbloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbloai.Name = "cbbloai"
        Me.cbbloai.TabIndex = 8
        '
        'cbtheongay
        '
        Me.cbtheongay.Text = "Theo từng ngày"
        '
        'cbtonghop
        '
        Me.cbtonghop.Text = "Tổng hợp"
        '
        'lbtongthu
        '
        Me.lbtongthu.BackColor = System.Drawing.Color.Transparent
        Me.lbtongthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbtongthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbtongthu.Location = New System.Drawing.Point(10, 9)
        Me.lbtongthu.Size = New System.Drawing.Size(130, 23)
        Me.lbtongthu.Text = "Tổng thu"
        Me.lbtongthu.Name = "lbtongthu"
        Me.lbtongthu.TabIndex = 17
        '
        'txttongthu
        '
        Me.txttongthu.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttongthu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttongthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttongthu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttongthu.DisplayFormat = "#,##0"
        Me.txttongthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttongthu.Increment = 1.0R
        Me.txttongthu.IsInputReadOnly = True
        Me.txttongthu.Location = New System.Drawing.Point(145, 9)
        Me.txttongthu.Size = New System.Drawing.Size(150, 23)
        Me.txttongthu.Name = "txttongthu"
        Me.txttongthu.TabIndex = 18
        '
        'lbtongchi
        '
        Me.lbtongchi.BackColor = System.Drawing.Color.Transparent
        Me.lbtongchi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbtongchi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbtongchi.Location = New System.Drawing.Point(310, 9)
        Me.lbtongchi.Size = New System.Drawing.Size(130, 23)
        Me.lbtongchi.Text = "Tổng chi"
        Me.lbtongchi.Name = "lbtongchi"
        Me.lbtongchi.TabIndex = 19
        '
        'txttongchi
        '
        Me.txttongchi.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttongchi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttongchi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttongchi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttongchi.DisplayFormat = "#,##0"
        Me.txttongchi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttongchi.Increment = 1.0R
        Me.txttongchi.IsInputReadOnly = True
        Me.txttongchi.Location = New System.Drawing.Point(445, 9)
        Me.txttongchi.Size = New System.Drawing.Size(150, 23)
        Me.txttongchi.Name = "txttongchi"
        Me.txttongchi.TabIndex = 20
        '
        'lbchenhlech
        '
        Me.lbchenhlech.BackColor = System.Drawing.Color.Transparent
        Me.lbchenhlech.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbchenhlech.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbchenhlech.Location = New System.Drawing.Point(610, 9)
        Me.lbchenhlech.Size = New System.Drawing.Size(130, 23)
        Me.lbchenhlech.Text = "Chênh lệch"
        Me.lbchenhlech.Name = "lbchenhlech"
        Me.lbchenhlech.TabIndex = 21
        '
        'txtchenhlech
        '
        Me.txtchenhlech.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtchenhlech.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtchenhlech.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtchenhlech.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtchenhlech.DisplayFormat = "#,##0"
        Me.txtchenhlech.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtchenhlech.Increment = 1.0R
        Me.txtchenhlech.IsInputReadOnly = True
        Me.txtchenhlech.Location = New System.Drawing.Point(745, 9)
        Me.txtchenhlech.Size = New System.Drawing.Size(150, 23)
        Me.txtchenhlech.Name = "txtchenhlech"
        Me.txtchenhlech.TabIndex = 22
        '
        'frmbaocaothuchitonghop
        '
        Me.Name = "frmbaocaothuchitonghop"
        Me.Text = "Báo cáo thu chi tổng hợp"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txttongthu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttongchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtchenhlech, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbbloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbtheongay As DevComponents.Editors.ComboItem
    Friend WithEvents cbtonghop As DevComponents.Editors.ComboItem
    Friend WithEvents lbtongthu As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttongthu As DevComponents.Editors.DoubleInput
    Friend WithEvents lbtongchi As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttongchi As DevComponents.Editors.DoubleInput
    Friend WithEvents lbchenhlech As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtchenhlech As DevComponents.Editors.DoubleInput
End Class
