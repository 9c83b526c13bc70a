<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmthongtin_canhan
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmthongtin_canhan))
        Me.txttk = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthoten = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtNhac_lai_pass = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPass_moi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPass_cu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.ckdoimatkhau = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1.SuspendLayout
        Me.SuspendLayout
        '
        'txttk
        '
        Me.txttk.Border.Class = "TextBoxBorder"
        Me.txttk.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttk.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.txttk.ForeColor = System.Drawing.Color.Red
        Me.txttk.Location = New System.Drawing.Point(132, 12)
        Me.txttk.Name = "txttk"
        Me.txttk.ReadOnly = true
        Me.txttk.Size = New System.Drawing.Size(156, 23)
        Me.txttk.TabIndex = 97
        '
        'txthoten
        '
        Me.txthoten.Border.Class = "TextBoxBorder"
        Me.txthoten.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthoten.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.txthoten.Location = New System.Drawing.Point(132, 37)
        Me.txthoten.Name = "txthoten"
        Me.txthoten.Size = New System.Drawing.Size(156, 23)
        Me.txthoten.TabIndex = 96
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.LabelX2.Location = New System.Drawing.Point(5, 41)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(121, 19)
        Me.LabelX2.TabIndex = 95
        Me.LabelX2.Text = "Họ tên"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.LabelX1.Location = New System.Drawing.Point(5, 16)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(121, 19)
        Me.LabelX1.TabIndex = 94
        Me.LabelX1.Text = "Tên đăng nhập"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtNhac_lai_pass)
        Me.GroupPanel1.Controls.Add(Me.txtPass_moi)
        Me.GroupPanel1.Controls.Add(Me.txtPass_cu)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Enabled = false
        Me.GroupPanel1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.GroupPanel1.Location = New System.Drawing.Point(5, 98)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(299, 104)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 93
        '
        'txtNhac_lai_pass
        '
        Me.txtNhac_lai_pass.Border.Class = "TextBoxBorder"
        Me.txtNhac_lai_pass.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNhac_lai_pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.txtNhac_lai_pass.Location = New System.Drawing.Point(129, 68)
        Me.txtNhac_lai_pass.Name = "txtNhac_lai_pass"
        Me.txtNhac_lai_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNhac_lai_pass.Size = New System.Drawing.Size(156, 23)
        Me.txtNhac_lai_pass.TabIndex = 89
        '
        'txtPass_moi
        '
        Me.txtPass_moi.Border.Class = "TextBoxBorder"
        Me.txtPass_moi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPass_moi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.txtPass_moi.Location = New System.Drawing.Point(129, 39)
        Me.txtPass_moi.Name = "txtPass_moi"
        Me.txtPass_moi.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass_moi.Size = New System.Drawing.Size(156, 23)
        Me.txtPass_moi.TabIndex = 88
        '
        'txtPass_cu
        '
        Me.txtPass_cu.Border.Class = "TextBoxBorder"
        Me.txtPass_cu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPass_cu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.txtPass_cu.Location = New System.Drawing.Point(129, 10)
        Me.txtPass_cu.Name = "txtPass_cu"
        Me.txtPass_cu.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass_cu.Size = New System.Drawing.Size(156, 23)
        Me.txtPass_cu.TabIndex = 87
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.LabelX5.Location = New System.Drawing.Point(6, 72)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(117, 19)
        Me.LabelX5.TabIndex = 16
        Me.LabelX5.Text = "Nhập lại"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.LabelX4.Location = New System.Drawing.Point(6, 41)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(117, 19)
        Me.LabelX4.TabIndex = 15
        Me.LabelX4.Text = "Mật khẩu mới"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.LabelX3.Location = New System.Drawing.Point(6, 14)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(114, 19)
        Me.LabelX3.TabIndex = 14
        Me.LabelX3.Text = "Mật khẩu cũ"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnluu.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(54, 217)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(101, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 100
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(161, 217)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 99
        Me.btnthoat.Text = "Thoát"
        '
        'ckdoimatkhau
        '
        Me.ckdoimatkhau.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckdoimatkhau.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163,Byte))
        Me.ckdoimatkhau.Location = New System.Drawing.Point(5, 73)
        Me.ckdoimatkhau.Name = "ckdoimatkhau"
        Me.ckdoimatkhau.Size = New System.Drawing.Size(299, 19)
        Me.ckdoimatkhau.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckdoimatkhau.TabIndex = 98
        Me.ckdoimatkhau.Text = "Đổi mật khẩu"
        '
        'frmthongtin_canhan
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194,Byte),Integer), CType(CType(217,Byte),Integer), CType(CType(247,Byte),Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(334, 270)
        Me.Controls.Add(Me.txttk)
        Me.Controls.Add(Me.txthoten)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.ckdoimatkhau)
        Me.DoubleBuffered = true
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = true
        Me.MinimizeBox = false
        Me.Name = "frmthongtin_canhan"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Đổi mật khẩu"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel1.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents txttk As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txthoten As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtNhac_lai_pass As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPass_moi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPass_cu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ckdoimatkhau As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
