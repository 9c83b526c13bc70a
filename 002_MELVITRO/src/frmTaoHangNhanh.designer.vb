<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTaoHangNhanh
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaoHangNhanh))
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtdongia = New DevComponents.Editors.IntegerInput()
        Me.txtmadichvu = New DevComponents.Editors.IntegerInput()
        Me.txttendichvu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtgiavon = New DevComponents.Editors.IntegerInput()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cbdonvi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.cbtheloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbchungloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.btnedt = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtmavach = New DevComponents.DotNetBar.Controls.TextBoxX()
        CType(Me.txtdongia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmadichvu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiavon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(3, 70)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(116, 19)
        Me.LabelX8.TabIndex = 196
        Me.LabelX8.Text = "Giá"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtdongia
        '
        '
        '
        '
        Me.txtdongia.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.txtdongia.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdongia.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdongia.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdongia.DisplayFormat = "#,### đ"
        Me.txtdongia.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdongia.Increment = 3
        Me.txtdongia.InputMouseWheelEnabled = False
        Me.txtdongia.Location = New System.Drawing.Point(123, 68)
        Me.txtdongia.MouseWheelValueChangeEnabled = False
        Me.txtdongia.Name = "txtdongia"
        Me.txtdongia.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdongia.Size = New System.Drawing.Size(131, 23)
        Me.txtdongia.TabIndex = 193
        Me.txtdongia.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtdongia.WatermarkText = "đ"
        '
        'txtmadichvu
        '
        '
        '
        '
        Me.txtmadichvu.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.txtmadichvu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtmadichvu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmadichvu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtmadichvu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmadichvu.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.txtmadichvu.Location = New System.Drawing.Point(123, 8)
        Me.txtmadichvu.MouseWheelValueChangeEnabled = False
        Me.txtmadichvu.Name = "txtmadichvu"
        Me.txtmadichvu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmadichvu.ShowUpDown = True
        Me.txtmadichvu.Size = New System.Drawing.Size(131, 23)
        Me.txtmadichvu.TabIndex = 191
        Me.txtmadichvu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        '
        'txttendichvu
        '
        '
        '
        '
        Me.txttendichvu.Border.Class = "TextBoxBorder"
        Me.txttendichvu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttendichvu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttendichvu.Location = New System.Drawing.Point(123, 38)
        Me.txttendichvu.Name = "txttendichvu"
        Me.txttendichvu.Size = New System.Drawing.Size(131, 23)
        Me.txttendichvu.TabIndex = 192
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(6, 42)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(113, 19)
        Me.LabelX2.TabIndex = 195
        Me.LabelX2.Text = "Tên hàng hóa"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(25, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(94, 19)
        Me.LabelX1.TabIndex = 194
        Me.LabelX1.Text = "Mã hàng hóa"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(3, 183)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(116, 19)
        Me.LabelX15.TabIndex = 204
        Me.LabelX15.Text = "Giá vốn"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtgiavon
        '
        '
        '
        '
        Me.txtgiavon.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.txtgiavon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiavon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiavon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiavon.DisplayFormat = "#,### đ"
        Me.txtgiavon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiavon.Increment = 3
        Me.txtgiavon.InputMouseWheelEnabled = False
        Me.txtgiavon.Location = New System.Drawing.Point(122, 182)
        Me.txtgiavon.MouseWheelValueChangeEnabled = False
        Me.txtgiavon.Name = "txtgiavon"
        Me.txtgiavon.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtgiavon.Size = New System.Drawing.Size(132, 23)
        Me.txtgiavon.TabIndex = 203
        Me.txtgiavon.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtgiavon.WatermarkText = "đ"
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(25, 101)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(94, 19)
        Me.LabelX7.TabIndex = 202
        Me.LabelX7.Text = "Đơn vị"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbdonvi
        '
        Me.cbdonvi.DisplayMember = "Text"
        Me.cbdonvi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbdonvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbdonvi.FormattingEnabled = True
        Me.cbdonvi.ItemHeight = 17
        Me.cbdonvi.Items.AddRange(New Object() {Me.ComboItem8, Me.ComboItem9, Me.ComboItem10, Me.ComboItem11, Me.ComboItem16})
        Me.cbdonvi.Location = New System.Drawing.Point(123, 99)
        Me.cbdonvi.Name = "cbdonvi"
        Me.cbdonvi.Size = New System.Drawing.Size(131, 23)
        Me.cbdonvi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbdonvi.TabIndex = 197
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Chai"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "Lon"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "Bộ"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "Cái"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "Chiếc"
        '
        'cbtheloai
        '
        Me.cbtheloai.DisplayMember = "Text"
        Me.cbtheloai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtheloai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtheloai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtheloai.FormattingEnabled = True
        Me.cbtheloai.ItemHeight = 17
        Me.cbtheloai.Location = New System.Drawing.Point(122, 154)
        Me.cbtheloai.Name = "cbtheloai"
        Me.cbtheloai.Size = New System.Drawing.Size(132, 23)
        Me.cbtheloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtheloai.TabIndex = 199
        Me.cbtheloai.ValueMember = "0"
        '
        'cbchungloai
        '
        Me.cbchungloai.DisplayMember = "Text"
        Me.cbchungloai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbchungloai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbchungloai.FormattingEnabled = True
        Me.cbchungloai.ItemHeight = 17
        Me.cbchungloai.Items.AddRange(New Object() {Me.ComboItem12, Me.ComboItem13, Me.ComboItem14})
        Me.cbchungloai.Location = New System.Drawing.Point(123, 126)
        Me.cbchungloai.Name = "cbchungloai"
        Me.cbchungloai.Size = New System.Drawing.Size(131, 23)
        Me.cbchungloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbchungloai.TabIndex = 198
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "Đồ ăn"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "Đồ uống"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "Khác"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(25, 158)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(94, 19)
        Me.LabelX6.TabIndex = 201
        Me.LabelX6.Text = "Thể loại"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(25, 129)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(94, 19)
        Me.LabelX5.TabIndex = 200
        Me.LabelX5.Text = "Chủng loại"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = Global.MELVITRO.My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(26, 251)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 38)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 206
        Me.btnthoat.Text = "Thoát"
        '
        'btnedt
        '
        Me.btnedt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnedt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnedt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnedt.Image = Global.MELVITRO.My.Resources.Resources.add
        Me.btnedt.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnedt.Location = New System.Drawing.Point(123, 251)
        Me.btnedt.Name = "btnedt"
        Me.btnedt.Size = New System.Drawing.Size(132, 38)
        Me.btnedt.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnedt.TabIndex = 205
        Me.btnedt.Text = "Thêm"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(-1, 212)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(116, 19)
        Me.LabelX3.TabIndex = 207
        Me.LabelX3.Text = "Mã vạch"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtmavach
        '
        '
        '
        '
        Me.txtmavach.Border.Class = "TextBoxBorder"
        Me.txtmavach.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmavach.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmavach.Location = New System.Drawing.Point(123, 211)
        Me.txtmavach.Name = "txtmavach"
        Me.txtmavach.Size = New System.Drawing.Size(131, 23)
        Me.txtmavach.TabIndex = 208
        '
        'frmTaoHangNhanh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(260, 338)
        Me.Controls.Add(Me.txtmavach)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnedt)
        Me.Controls.Add(Me.LabelX15)
        Me.Controls.Add(Me.txtgiavon)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.cbdonvi)
        Me.Controls.Add(Me.cbtheloai)
        Me.Controls.Add(Me.cbchungloai)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.txtdongia)
        Me.Controls.Add(Me.txtmadichvu)
        Me.Controls.Add(Me.txttendichvu)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTaoHangNhanh"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thêm hàng mới"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.txtdongia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmadichvu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiavon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtdongia As DevComponents.Editors.IntegerInput
    Friend WithEvents txtmadichvu As DevComponents.Editors.IntegerInput
    Friend WithEvents txttendichvu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtgiavon As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbdonvi As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents cbtheloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbchungloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnedt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtmavach As DevComponents.DotNetBar.Controls.TextBoxX
End Class
