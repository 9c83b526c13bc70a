<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgiaBiA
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
        Me.cbbmaloaiphong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtgia1h = New DevComponents.Editors.IntegerInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtdonvilamtron = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cbbcachlamtron = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtthoigiantre = New DevComponents.Editors.IntegerInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txttienmoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtthoigian1goi = New DevComponents.Editors.IntegerInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.cbbtheloaitinhtien = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.txtgia1h, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdonvilamtron, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtthoigiantre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttienmoban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtthoigian1goi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(16, 16)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(120, 22)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Loại phòng"
        '
        'cbbmaloaiphong
        '
        Me.cbbmaloaiphong.DisplayMember = "Text"
        Me.cbbmaloaiphong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaloaiphong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaloaiphong.FormattingEnabled = True
        Me.cbbmaloaiphong.ItemHeight = 17
        Me.cbbmaloaiphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaloaiphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaloaiphong.Location = New System.Drawing.Point(200, 14)
        Me.cbbmaloaiphong.Name = "cbbmaloaiphong"
        Me.cbbmaloaiphong.Size = New System.Drawing.Size(240, 24)
        Me.cbbmaloaiphong.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(16, 52)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(120, 22)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "Giá 1 giờ"
        '
        'txtgia1h
        '
        Me.txtgia1h.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgia1h.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgia1h.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgia1h.InputMouseWheelEnabled = False
        Me.txtgia1h.MouseWheelValueChangeEnabled = False
        Me.txtgia1h.ShowUpDown = True
        Me.txtgia1h.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgia1h.Location = New System.Drawing.Point(200, 50)
        Me.txtgia1h.Name = "txtgia1h"
        Me.txtgia1h.Size = New System.Drawing.Size(240, 24)
        Me.txtgia1h.TabIndex = 3
        Me.txtgia1h.MinValue = 0
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(16, 88)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(170, 22)
        Me.LabelX3.TabIndex = 4
        Me.LabelX3.Text = "Đơn vị làm tròn"
        '
        'txtdonvilamtron
        '
        Me.txtdonvilamtron.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdonvilamtron.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdonvilamtron.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdonvilamtron.InputMouseWheelEnabled = False
        Me.txtdonvilamtron.MouseWheelValueChangeEnabled = False
        Me.txtdonvilamtron.ShowUpDown = True
        Me.txtdonvilamtron.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdonvilamtron.Location = New System.Drawing.Point(200, 86)
        Me.txtdonvilamtron.Name = "txtdonvilamtron"
        Me.txtdonvilamtron.Size = New System.Drawing.Size(240, 24)
        Me.txtdonvilamtron.TabIndex = 5
        Me.txtdonvilamtron.MinValue = 0
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(16, 124)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(170, 22)
        Me.LabelX4.TabIndex = 6
        Me.LabelX4.Text = "Cách làm tròn"
        '
        'cbbcachlamtron
        '
        Me.cbbcachlamtron.DisplayMember = "Text"
        Me.cbbcachlamtron.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbcachlamtron.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbcachlamtron.FormattingEnabled = True
        Me.cbbcachlamtron.ItemHeight = 17
        Me.cbbcachlamtron.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbcachlamtron.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbcachlamtron.Location = New System.Drawing.Point(200, 122)
        Me.cbbcachlamtron.Name = "cbbcachlamtron"
        Me.cbbcachlamtron.Size = New System.Drawing.Size(240, 24)
        Me.cbbcachlamtron.TabIndex = 7
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(16, 160)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(170, 22)
        Me.LabelX5.TabIndex = 8
        Me.LabelX5.Text = "Thời gian trễ (phút)"
        '
        'txtthoigiantre
        '
        Me.txtthoigiantre.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthoigiantre.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthoigiantre.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthoigiantre.InputMouseWheelEnabled = False
        Me.txtthoigiantre.MouseWheelValueChangeEnabled = False
        Me.txtthoigiantre.ShowUpDown = True
        Me.txtthoigiantre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthoigiantre.Location = New System.Drawing.Point(200, 158)
        Me.txtthoigiantre.Name = "txtthoigiantre"
        Me.txtthoigiantre.Size = New System.Drawing.Size(240, 24)
        Me.txtthoigiantre.TabIndex = 9
        Me.txtthoigiantre.MinValue = 0
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(16, 196)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(170, 22)
        Me.LabelX6.TabIndex = 10
        Me.LabelX6.Text = "Tiền mở bàn"
        '
        'txttienmoban
        '
        Me.txttienmoban.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttienmoban.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttienmoban.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttienmoban.InputMouseWheelEnabled = False
        Me.txttienmoban.MouseWheelValueChangeEnabled = False
        Me.txttienmoban.ShowUpDown = True
        Me.txttienmoban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttienmoban.Location = New System.Drawing.Point(200, 194)
        Me.txttienmoban.Name = "txttienmoban"
        Me.txttienmoban.Size = New System.Drawing.Size(240, 24)
        Me.txttienmoban.TabIndex = 11
        Me.txttienmoban.MinValue = 0
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(16, 232)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(180, 22)
        Me.LabelX7.TabIndex = 12
        Me.LabelX7.Text = "Thời gian 1 gói (phút)"
        '
        'txtthoigian1goi
        '
        Me.txtthoigian1goi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthoigian1goi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthoigian1goi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthoigian1goi.InputMouseWheelEnabled = False
        Me.txtthoigian1goi.MouseWheelValueChangeEnabled = False
        Me.txtthoigian1goi.ShowUpDown = True
        Me.txtthoigian1goi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthoigian1goi.Location = New System.Drawing.Point(200, 230)
        Me.txtthoigian1goi.Name = "txtthoigian1goi"
        Me.txtthoigian1goi.Size = New System.Drawing.Size(240, 24)
        Me.txtthoigian1goi.TabIndex = 13
        Me.txtthoigian1goi.MinValue = 0
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(16, 268)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(170, 22)
        Me.LabelX8.TabIndex = 14
        Me.LabelX8.Text = "Cách tính tiền"
        '
        'cbbtheloaitinhtien
        '
        Me.cbbtheloaitinhtien.DisplayMember = "Text"
        Me.cbbtheloaitinhtien.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbtheloaitinhtien.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbtheloaitinhtien.FormattingEnabled = True
        Me.cbbtheloaitinhtien.ItemHeight = 17
        Me.cbbtheloaitinhtien.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbtheloaitinhtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbtheloaitinhtien.Location = New System.Drawing.Point(200, 266)
        Me.cbbtheloaitinhtien.Name = "cbbtheloaitinhtien"
        Me.cbbtheloaitinhtien.Size = New System.Drawing.Size(240, 24)
        Me.cbbtheloaitinhtien.TabIndex = 15
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Location = New System.Drawing.Point(200, 320)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(110, 36)
        Me.btnluu.TabIndex = 16
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Location = New System.Drawing.Point(330, 320)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 36)
        Me.btnthoat.TabIndex = 17
        Me.btnthoat.Text = "Thoát"
        '
        'frmgiaBiA
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(460, 420)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.cbbtheloaitinhtien)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.txtthoigian1goi)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.txttienmoban)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.txtthoigiantre)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.cbbcachlamtron)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txtdonvilamtron)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txtgia1h)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.cbbmaloaiphong)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Name = "frmgiaBiA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giá loại khác"
        CType(Me.txtgia1h, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdonvilamtron, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtthoigiantre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttienmoban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtthoigian1goi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbmaloaiphong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtgia1h As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtdonvilamtron As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbcachlamtron As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthoigiantre As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttienmoban As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthoigian1goi As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbtheloaitinhtien As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
