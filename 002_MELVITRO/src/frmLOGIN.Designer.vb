<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLOGIN
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txttaikhoan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtmatkhau = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cbngonngu = New System.Windows.Forms.ComboBox()
        Me.btndangnhap = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(8, 16)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(105, 19)
        Me.LabelX1.TabIndex = 10
        Me.LabelX1.Text = "Tài khoản"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txttaikhoan
        '
        Me.txttaikhoan.Border.Class = "TextBoxBorder"
        Me.txttaikhoan.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttaikhoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttaikhoan.Location = New System.Drawing.Point(119, 14)
        Me.txttaikhoan.Name = "txttaikhoan"
        Me.txttaikhoan.Size = New System.Drawing.Size(180, 23)
        Me.txttaikhoan.TabIndex = 0
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(8, 45)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(105, 19)
        Me.LabelX2.TabIndex = 11
        Me.LabelX2.Text = "Mật khẩu"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtmatkhau
        '
        Me.txtmatkhau.Border.Class = "TextBoxBorder"
        Me.txtmatkhau.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmatkhau.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmatkhau.Location = New System.Drawing.Point(119, 43)
        Me.txtmatkhau.Name = "txtmatkhau"
        Me.txtmatkhau.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtmatkhau.Size = New System.Drawing.Size(180, 23)
        Me.txtmatkhau.TabIndex = 1
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(8, 74)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(105, 19)
        Me.LabelX3.TabIndex = 12
        Me.LabelX3.Text = "Ngôn ngữ"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbngonngu
        '
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbngonngu.FormattingEnabled = True
        Me.cbngonngu.Location = New System.Drawing.Point(119, 72)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(80, 24)
        Me.cbngonngu.TabIndex = 4
        '
        'btndangnhap
        '
        Me.btndangnhap.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btndangnhap.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btndangnhap.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btndangnhap.Location = New System.Drawing.Point(104, 106)
        Me.btndangnhap.Name = "btndangnhap"
        Me.btndangnhap.Size = New System.Drawing.Size(100, 36)
        Me.btndangnhap.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btndangnhap.TabIndex = 2
        Me.btndangnhap.Text = "Đăng nhập"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Location = New System.Drawing.Point(210, 106)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 3
        Me.btnthoat.Text = "Thoát"
        '
        'frmLOGIN
        '
        Me.AcceptButton = Me.btndangnhap
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(311, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btndangnhap)
        Me.Controls.Add(Me.cbngonngu)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txtmatkhau)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txttaikhoan)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLOGIN"
        Me.ShowInTaskbar = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Đăng nhập hệ thống"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttaikhoan As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtmatkhau As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbngonngu As System.Windows.Forms.ComboBox
    Friend WithEvents btndangnhap As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
