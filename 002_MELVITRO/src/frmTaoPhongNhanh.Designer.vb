<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaoPhongNhanh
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
        Me.txttiento = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txttu = New DevComponents.Editors.IntegerInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtden = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cbbmaloaiphong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cbbmakhuvuc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cbbmakho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.txttu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(16, 16)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(150, 22)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Tiền tố tên phòng"
        '
        'txttiento
        '
        Me.txttiento.Border.Class = "TextBoxBorder"
        Me.txttiento.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttiento.Location = New System.Drawing.Point(170, 14)
        Me.txttiento.Name = "txttiento"
        Me.txttiento.Size = New System.Drawing.Size(230, 24)
        Me.txttiento.TabIndex = 1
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
        Me.LabelX2.Text = "Từ số"
        '
        'txttu
        '
        Me.txttu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttu.InputMouseWheelEnabled = False
        Me.txttu.MouseWheelValueChangeEnabled = False
        Me.txttu.ShowUpDown = True
        Me.txttu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttu.Location = New System.Drawing.Point(170, 50)
        Me.txttu.Name = "txttu"
        Me.txttu.Size = New System.Drawing.Size(230, 24)
        Me.txttu.TabIndex = 3
        Me.txttu.MinValue = 0
        Me.txttu.Value = 101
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
        Me.LabelX3.Text = "Đến số"
        '
        'txtden
        '
        Me.txtden.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtden.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtden.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtden.InputMouseWheelEnabled = False
        Me.txtden.MouseWheelValueChangeEnabled = False
        Me.txtden.ShowUpDown = True
        Me.txtden.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtden.Location = New System.Drawing.Point(170, 86)
        Me.txtden.Name = "txtden"
        Me.txtden.Size = New System.Drawing.Size(230, 24)
        Me.txtden.TabIndex = 5
        Me.txtden.MinValue = 0
        Me.txtden.Value = 110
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
        Me.LabelX4.Text = "Loại phòng"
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
        Me.cbbmaloaiphong.Location = New System.Drawing.Point(170, 122)
        Me.cbbmaloaiphong.Name = "cbbmaloaiphong"
        Me.cbbmaloaiphong.Size = New System.Drawing.Size(230, 24)
        Me.cbbmaloaiphong.TabIndex = 7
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
        Me.LabelX5.Text = "Khu vực"
        '
        'cbbmakhuvuc
        '
        Me.cbbmakhuvuc.DisplayMember = "Text"
        Me.cbbmakhuvuc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmakhuvuc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmakhuvuc.FormattingEnabled = True
        Me.cbbmakhuvuc.ItemHeight = 17
        Me.cbbmakhuvuc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmakhuvuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmakhuvuc.Location = New System.Drawing.Point(170, 158)
        Me.cbbmakhuvuc.Name = "cbbmakhuvuc"
        Me.cbbmakhuvuc.Size = New System.Drawing.Size(230, 24)
        Me.cbbmakhuvuc.TabIndex = 9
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
        Me.LabelX6.Text = "Kho"
        '
        'cbbmakho
        '
        Me.cbbmakho.DisplayMember = "Text"
        Me.cbbmakho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmakho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmakho.FormattingEnabled = True
        Me.cbbmakho.ItemHeight = 17
        Me.cbbmakho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmakho.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmakho.Location = New System.Drawing.Point(170, 194)
        Me.cbbmakho.Name = "cbbmakho"
        Me.cbbmakho.Size = New System.Drawing.Size(230, 24)
        Me.cbbmakho.TabIndex = 11
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Location = New System.Drawing.Point(170, 250)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(110, 36)
        Me.btnluu.TabIndex = 12
        Me.btnluu.Text = "Tạo phòng"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Location = New System.Drawing.Point(290, 250)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 36)
        Me.btnthoat.TabIndex = 13
        Me.btnthoat.Text = "Thoát"
        '
        'frmTaoPhongNhanh
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(420, 370)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.cbbmakho)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.cbbmakhuvuc)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.cbbmaloaiphong)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txtden)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txttu)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txttiento)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Name = "frmTaoPhongNhanh"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tạo phòng nhanh"
        CType(Me.txttu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttiento As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttu As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtden As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbmaloaiphong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbmakhuvuc As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbmakho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
