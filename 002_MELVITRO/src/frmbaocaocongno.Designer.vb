<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaocongno
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbbloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbkhachhang = New DevComponents.Editors.ComboItem()
        Me.cbnhacungcap = New DevComponents.Editors.ComboItem()
        Me.lbtongtien = New DevComponents.DotNetBar.LabelX()
        Me.txttongtien = New DevComponents.Editors.DoubleInput()
        Me.lbdathanhtoan = New DevComponents.DotNetBar.LabelX()
        Me.txtdathanhtoan = New DevComponents.Editors.DoubleInput()
        Me.lbconno = New DevComponents.DotNetBar.LabelX()
        Me.txtconno = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdathanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtconno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.cbbloai)
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbtongtien)
        Me.GroupPanel2.Controls.Add(Me.txttongtien)
        Me.GroupPanel2.Controls.Add(Me.lbdathanhtoan)
        Me.GroupPanel2.Controls.Add(Me.txtdathanhtoan)
        Me.GroupPanel2.Controls.Add(Me.lbconno)
        Me.GroupPanel2.Controls.Add(Me.txtconno)
        '
        'cbbloai
        '
        Me.cbbloai.DisplayMember = "Text"
        Me.cbbloai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbloai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbloai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbloai.FormattingEnabled = True
        Me.cbbloai.ItemHeight = 17
        Me.cbbloai.Items.AddRange(New Object() {Me.cbkhachhang, Me.cbnhacungcap})
        Me.cbbloai.Location = New System.Drawing.Point(350, 11)
        Me.cbbloai.Size = New System.Drawing.Size(220, 23)
        Me.cbbloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbloai.Name = "cbbloai"
        Me.cbbloai.TabIndex = 8
        '
        'cbkhachhang
        '
        Me.cbkhachhang.Text = "Khách hàng nợ"
        '
        'cbnhacungcap
        '
        Me.cbnhacungcap.Text = "Nợ nhà cung cấp"
        '
        'lbtongtien
        '
        Me.lbtongtien.BackColor = System.Drawing.Color.Transparent
        Me.lbtongtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbtongtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbtongtien.Location = New System.Drawing.Point(10, 9)
        Me.lbtongtien.Size = New System.Drawing.Size(130, 23)
        Me.lbtongtien.Text = "Tổng tiền"
        Me.lbtongtien.Name = "lbtongtien"
        Me.lbtongtien.TabIndex = 17
        '
        'txttongtien
        '
        Me.txttongtien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttongtien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttongtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttongtien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttongtien.DisplayFormat = "#,##0"
        Me.txttongtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttongtien.Increment = 1.0R
        Me.txttongtien.IsInputReadOnly = True
        Me.txttongtien.Location = New System.Drawing.Point(145, 9)
        Me.txttongtien.Size = New System.Drawing.Size(150, 23)
        Me.txttongtien.Name = "txttongtien"
        Me.txttongtien.TabIndex = 18
        '
        'lbdathanhtoan
        '
        Me.lbdathanhtoan.BackColor = System.Drawing.Color.Transparent
        Me.lbdathanhtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbdathanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbdathanhtoan.Location = New System.Drawing.Point(310, 9)
        Me.lbdathanhtoan.Size = New System.Drawing.Size(130, 23)
        Me.lbdathanhtoan.Text = "Đã thanh toán"
        Me.lbdathanhtoan.Name = "lbdathanhtoan"
        Me.lbdathanhtoan.TabIndex = 19
        '
        'txtdathanhtoan
        '
        Me.txtdathanhtoan.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtdathanhtoan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdathanhtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdathanhtoan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdathanhtoan.DisplayFormat = "#,##0"
        Me.txtdathanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdathanhtoan.Increment = 1.0R
        Me.txtdathanhtoan.IsInputReadOnly = True
        Me.txtdathanhtoan.Location = New System.Drawing.Point(445, 9)
        Me.txtdathanhtoan.Size = New System.Drawing.Size(150, 23)
        Me.txtdathanhtoan.Name = "txtdathanhtoan"
        Me.txtdathanhtoan.TabIndex = 20
        '
        'lbconno
        '
        Me.lbconno.BackColor = System.Drawing.Color.Transparent
        Me.lbconno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbconno.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbconno.Location = New System.Drawing.Point(610, 9)
        Me.lbconno.Size = New System.Drawing.Size(130, 23)
        Me.lbconno.Text = "Còn nợ"
        Me.lbconno.Name = "lbconno"
        Me.lbconno.TabIndex = 21
        '
        'txtconno
        '
        Me.txtconno.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtconno.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtconno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtconno.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtconno.DisplayFormat = "#,##0"
        Me.txtconno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtconno.Increment = 1.0R
        Me.txtconno.IsInputReadOnly = True
        Me.txtconno.Location = New System.Drawing.Point(745, 9)
        Me.txtconno.Size = New System.Drawing.Size(150, 23)
        Me.txtconno.Name = "txtconno"
        Me.txtconno.TabIndex = 22
        '
        'frmbaocaocongno
        '
        Me.Name = "frmbaocaocongno"
        Me.Text = "Báo cáo công nợ"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdathanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtconno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbbloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbkhachhang As DevComponents.Editors.ComboItem
    Friend WithEvents cbnhacungcap As DevComponents.Editors.ComboItem
    Friend WithEvents lbtongtien As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttongtien As DevComponents.Editors.DoubleInput
    Friend WithEvents lbdathanhtoan As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtdathanhtoan As DevComponents.Editors.DoubleInput
    Friend WithEvents lbconno As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtconno As DevComponents.Editors.DoubleInput
End Class
