<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdoiphong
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
        Me.txtphongcu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtloaiphongcu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cbbphongmoi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ckbtheotime = New System.Windows.Forms.CheckBox()
        Me.ckbtheotien = New System.Windows.Forms.CheckBox()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txttienphongcu = New DevComponents.Editors.IntegerInput()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.txttienphongcu, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LabelX1.Text = "Phòng hiện tại"
        '
        'txtphongcu
        '
        Me.txtphongcu.Border.Class = "TextBoxBorder"
        Me.txtphongcu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtphongcu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtphongcu.Location = New System.Drawing.Point(170, 14)
        Me.txtphongcu.Name = "txtphongcu"
        Me.txtphongcu.Size = New System.Drawing.Size(230, 24)
        Me.txtphongcu.TabIndex = 1
        Me.txtphongcu.ReadOnly = True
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
        Me.LabelX2.Text = "Loại phòng"
        '
        'txtloaiphongcu
        '
        Me.txtloaiphongcu.Border.Class = "TextBoxBorder"
        Me.txtloaiphongcu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtloaiphongcu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtloaiphongcu.Location = New System.Drawing.Point(170, 50)
        Me.txtloaiphongcu.Name = "txtloaiphongcu"
        Me.txtloaiphongcu.Size = New System.Drawing.Size(230, 24)
        Me.txtloaiphongcu.TabIndex = 3
        Me.txtloaiphongcu.ReadOnly = True
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(16, 88)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(150, 22)
        Me.LabelX3.TabIndex = 4
        Me.LabelX3.Text = "Chuyển sang phòng"
        '
        'cbbphongmoi
        '
        Me.cbbphongmoi.DisplayMember = "Text"
        Me.cbbphongmoi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbphongmoi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbphongmoi.FormattingEnabled = True
        Me.cbbphongmoi.ItemHeight = 17
        Me.cbbphongmoi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbphongmoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbphongmoi.Location = New System.Drawing.Point(170, 86)
        Me.cbbphongmoi.Name = "cbbphongmoi"
        Me.cbbphongmoi.Size = New System.Drawing.Size(230, 24)
        Me.cbbphongmoi.TabIndex = 5
        '
        'ckbtheotime
        '
        Me.ckbtheotime.AutoSize = True
        Me.ckbtheotime.BackColor = System.Drawing.Color.Transparent
        Me.ckbtheotime.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbtheotime.Location = New System.Drawing.Point(16, 124)
        Me.ckbtheotime.Name = "ckbtheotime"
        Me.ckbtheotime.Size = New System.Drawing.Size(380, 22)
        Me.ckbtheotime.TabIndex = 6
        Me.ckbtheotime.Text = "Giữ giờ nhận phòng"
        '
        'ckbtheotien
        '
        Me.ckbtheotien.AutoSize = True
        Me.ckbtheotien.BackColor = System.Drawing.Color.Transparent
        Me.ckbtheotien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbtheotien.Location = New System.Drawing.Point(16, 152)
        Me.ckbtheotien.Name = "ckbtheotien"
        Me.ckbtheotien.Size = New System.Drawing.Size(380, 22)
        Me.ckbtheotien.TabIndex = 7
        Me.ckbtheotien.Text = "Tính tiền phòng cũ vào tiền chuyển phòng"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(16, 186)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(120, 22)
        Me.LabelX4.TabIndex = 8
        Me.LabelX4.Text = "Tiền phòng cũ"
        '
        'txttienphongcu
        '
        Me.txttienphongcu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttienphongcu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttienphongcu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttienphongcu.InputMouseWheelEnabled = False
        Me.txttienphongcu.MouseWheelValueChangeEnabled = False
        Me.txttienphongcu.ShowUpDown = True
        Me.txttienphongcu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttienphongcu.Location = New System.Drawing.Point(170, 184)
        Me.txttienphongcu.Name = "txttienphongcu"
        Me.txttienphongcu.Size = New System.Drawing.Size(230, 24)
        Me.txttienphongcu.TabIndex = 9
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Location = New System.Drawing.Point(170, 236)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(110, 36)
        Me.btnluu.TabIndex = 10
        Me.btnluu.Text = "Đổi phòng"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Location = New System.Drawing.Point(290, 236)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 36)
        Me.btnthoat.TabIndex = 11
        Me.btnthoat.Text = "Thoát"
        '
        'frmdoiphong
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(420, 330)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.txttienphongcu)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.ckbtheotien)
        Me.Controls.Add(Me.ckbtheotime)
        Me.Controls.Add(Me.cbbphongmoi)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txtloaiphongcu)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtphongcu)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Name = "frmdoiphong"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Đổi phòng"
        CType(Me.txttienphongcu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtphongcu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtloaiphongcu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbphongmoi As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ckbtheotime As System.Windows.Forms.CheckBox
    Friend WithEvents ckbtheotien As System.Windows.Forms.CheckBox
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttienphongcu As DevComponents.Editors.IntegerInput
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
