<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsuathanhtoan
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
        Me.txtsohoadon = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txttongtien = New DevComponents.Editors.IntegerInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtquydoi = New DevComponents.Editors.DoubleInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtthanhtoan = New DevComponents.Editors.IntegerInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtno = New DevComponents.Editors.IntegerInput()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtquydoi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtno, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LabelX1.Text = "Số hóa đơn"
        '
        'txtsohoadon
        '
        Me.txtsohoadon.Border.Class = "TextBoxBorder"
        Me.txtsohoadon.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsohoadon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsohoadon.Location = New System.Drawing.Point(170, 14)
        Me.txtsohoadon.Name = "txtsohoadon"
        Me.txtsohoadon.Size = New System.Drawing.Size(230, 24)
        Me.txtsohoadon.TabIndex = 1
        Me.txtsohoadon.ReadOnly = True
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
        Me.LabelX2.Text = "Tổng tiền"
        '
        'txttongtien
        '
        Me.txttongtien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttongtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttongtien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttongtien.InputMouseWheelEnabled = False
        Me.txttongtien.MouseWheelValueChangeEnabled = False
        Me.txttongtien.ShowUpDown = True
        Me.txttongtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttongtien.Location = New System.Drawing.Point(170, 50)
        Me.txttongtien.Name = "txttongtien"
        Me.txttongtien.Size = New System.Drawing.Size(230, 24)
        Me.txttongtien.TabIndex = 3
        Me.txttongtien.IsInputReadOnly = True
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(16, 88)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(120, 22)
        Me.LabelX3.TabIndex = 4
        Me.LabelX3.Text = "Hình thức"
        '
        'cbbngoaite
        '
        Me.cbbngoaite.DisplayMember = "Text"
        Me.cbbngoaite.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbngoaite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbngoaite.FormattingEnabled = True
        Me.cbbngoaite.ItemHeight = 17
        Me.cbbngoaite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbngoaite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbngoaite.Location = New System.Drawing.Point(170, 86)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.Size = New System.Drawing.Size(230, 24)
        Me.cbbngoaite.TabIndex = 5
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(16, 124)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(120, 22)
        Me.LabelX4.TabIndex = 6
        Me.LabelX4.Text = "Số tiền"
        '
        'txtquydoi
        '
        Me.txtquydoi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtquydoi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtquydoi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtquydoi.InputMouseWheelEnabled = False
        Me.txtquydoi.MouseWheelValueChangeEnabled = False
        Me.txtquydoi.ShowUpDown = True
        Me.txtquydoi.Increment = 1.0R
        Me.txtquydoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtquydoi.Location = New System.Drawing.Point(170, 122)
        Me.txtquydoi.Name = "txtquydoi"
        Me.txtquydoi.Size = New System.Drawing.Size(230, 24)
        Me.txtquydoi.TabIndex = 7
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(16, 160)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(120, 22)
        Me.LabelX5.TabIndex = 8
        Me.LabelX5.Text = "Thành tiền"
        '
        'txtthanhtoan
        '
        Me.txtthanhtoan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthanhtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthanhtoan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthanhtoan.InputMouseWheelEnabled = False
        Me.txtthanhtoan.MouseWheelValueChangeEnabled = False
        Me.txtthanhtoan.ShowUpDown = True
        Me.txtthanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthanhtoan.Location = New System.Drawing.Point(170, 158)
        Me.txtthanhtoan.Name = "txtthanhtoan"
        Me.txtthanhtoan.Size = New System.Drawing.Size(230, 24)
        Me.txtthanhtoan.TabIndex = 9
        Me.txtthanhtoan.IsInputReadOnly = True
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(16, 196)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(120, 22)
        Me.LabelX6.TabIndex = 10
        Me.LabelX6.Text = "Còn nợ"
        '
        'txtno
        '
        Me.txtno.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtno.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtno.InputMouseWheelEnabled = False
        Me.txtno.MouseWheelValueChangeEnabled = False
        Me.txtno.ShowUpDown = True
        Me.txtno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtno.Location = New System.Drawing.Point(170, 194)
        Me.txtno.Name = "txtno"
        Me.txtno.Size = New System.Drawing.Size(230, 24)
        Me.txtno.TabIndex = 11
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Location = New System.Drawing.Point(170, 240)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(110, 36)
        Me.btnluu.TabIndex = 12
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Location = New System.Drawing.Point(290, 240)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 36)
        Me.btnthoat.TabIndex = 13
        Me.btnthoat.Text = "Thoát"
        '
        'frmsuathanhtoan
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(420, 330)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.txtno)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.txtthanhtoan)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.txtquydoi)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.cbbngoaite)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txttongtien)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtsohoadon)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Name = "frmsuathanhtoan"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sửa thanh toán"
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtquydoi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtsohoadon As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttongtien As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbngoaite As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtquydoi As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthanhtoan As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtno As DevComponents.Editors.IntegerInput
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
