Partial Class frmphongao
    Inherits DevComponents.DotNetBar.Office2007Form
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmphongao))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpchuyenphong.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpchuyenphong.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpchuyenphong.TabIndex = 188
        Me.grpchuyenphong.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'txtchuyenphong
        '
        '
        '
        '
        Me.txtchuyenphong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtchuyenphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtchuyenphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtchuyenphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtchuyenphong.DisplayFormat = "#,### đ"
        Me.txtchuyenphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtchuyenphong.Increment = 1.0R
        Me.txtchuyenphong.IsInputReadOnly = True
        Me.txtchuyenphong.Location = New System.Drawing.Point(139, 2)
        Me.txtchuyenphong.Name = "txtchuyenphong"
        Me.txtchuyenphong.Size = New System.Drawing.Size(142, 23)
        Me.txtchuyenphong.TabIndex = 188
        Me.txtchuyenphong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtchuyenphong.WatermarkText = "đ"
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(7, 4)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(126, 19)
        Me.LabelX13.TabIndex = 140
        Me.LabelX13.Text = "Chuyển phòng"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpvat
        '
        Me.grpvat.BackColor = System.Drawing.Color.Transparent
        Me.grpvat.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpvat.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpvat.Controls.Add(Me.ckbvattongtien)
        Me.grpvat.Controls.Add(Me.txtvat)
        Me.grpvat.Controls.Add(Me.LabelX1)
        Me.grpvat.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpvat.DrawTitleBox = False
        Me.grpvat.Location = New System.Drawing.Point(0, 56)
        Me.grpvat.Name = "grpvat"
        Me.grpvat.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.grpvat.Style.BackColor = System.Drawing.Color.Transparent
        Me.grpvat.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grpvat.Style.BorderBottomWidth = 1
        Me.grpvat.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpvat.Style.BorderLeftWidth = 1
        Me.grpvat.Style.BorderRightWidth = 1
        Me.grpvat.Style.BorderTopWidth = 1
        Me.grpvat.Style.CornerDiameter = 4
        Me.grpvat.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpvat.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpvat.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpvat.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpvat.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpvat.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpvat.TabIndex = 187
        Me.grpvat.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'txtvat
        '
        '
        '
        '
        Me.txtvat.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtvat.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtvat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtvat.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtvat.DisplayFormat = "#,### đ"
        Me.txtvat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtvat.Increment = 1.0R
        Me.txtvat.IsInputReadOnly = True
        Me.txtvat.Location = New System.Drawing.Point(139, 2)
        Me.txtvat.Name = "txtvat"
        Me.txtvat.Size = New System.Drawing.Size(142, 23)
        Me.txtvat.TabIndex = 190
        Me.txtvat.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtvat.WatermarkText = "đ"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(7, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(126, 19)
        Me.LabelX1.TabIndex = 189
        Me.LabelX1.Text = "VAT"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel11
        '
        Me.GroupPanel11.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel11.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel11.Controls.Add(Me.txttienphong)
        Me.GroupPanel11.Controls.Add(Me.LabelX12)
        Me.GroupPanel11.Controls.Add(Me.ckbvattienphong)
        Me.GroupPanel11.Controls.Add(Me.txtgiamtrutienphong)
        Me.GroupPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel11.DrawTitleBox = False
        Me.GroupPanel11.Location = New System.Drawing.Point(0, 28)
        Me.GroupPanel11.Name = "GroupPanel11"
        Me.GroupPanel11.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.GroupPanel11.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel11.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel11.Style.BorderBottomWidth = 1
        Me.GroupPanel11.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel11.Style.BorderLeftWidth = 1
        Me.GroupPanel11.Style.BorderRightWidth = 1
        Me.GroupPanel11.Style.BorderTopWidth = 1
        Me.GroupPanel11.Style.CornerDiameter = 4
        Me.GroupPanel11.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel11.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel11.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel11.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel11.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.TabIndex = 186
        Me.GroupPanel11.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'txttienphong
        '
        '
        '
        '
        Me.txttienphong.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.txttienphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttienphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttienphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttienphong.DisplayFormat = "#,### đ"
        Me.txttienphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttienphong.Increment = 1.0R
        Me.txttienphong.Location = New System.Drawing.Point(188, 2)
        Me.txttienphong.Name = "txttienphong"
        Me.txttienphong.Size = New System.Drawing.Size(94, 23)
        Me.txttienphong.TabIndex = 188
        Me.txttienphong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txttienphong.WatermarkText = "đ"
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(29, 4)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(105, 19)
        Me.LabelX12.TabIndex = 139
        Me.LabelX12.Text = "Tiền phòng"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel8
        '
        Me.GroupPanel8.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.ckbvatdichvu)
        Me.GroupPanel8.Controls.Add(Me.txtdichvu)
        Me.GroupPanel8.Controls.Add(Me.LabelX20)
        Me.GroupPanel8.Controls.Add(Me.txtgiamtrudichvu)
        Me.GroupPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel8.DrawTitleBox = False
        Me.GroupPanel8.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.GroupPanel8.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel8.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel8.Style.BorderBottomWidth = 1
        Me.GroupPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel8.Style.BorderLeftWidth = 1
        Me.GroupPanel8.Style.BorderRightWidth = 1
        Me.GroupPanel8.Style.BorderTopWidth = 1
        Me.GroupPanel8.Style.CornerDiameter = 4
        Me.GroupPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel8.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.TabIndex = 185
        Me.GroupPanel8.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'txtdichvu
        '
        '
        '
        '
        Me.txtdichvu.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtdichvu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdichvu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdichvu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdichvu.DisplayFormat = "#,### đ"
        Me.txtdichvu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdichvu.Increment = 1.0R
        Me.txtdichvu.IsInputReadOnly = True
        Me.txtdichvu.Location = New System.Drawing.Point(188, 1)
        Me.txtdichvu.Name = "txtdichvu"
        Me.txtdichvu.Size = New System.Drawing.Size(94, 23)
        Me.txtdichvu.TabIndex = 188
        Me.txtdichvu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtdichvu.WatermarkText = "đ"
        '
        'LabelX20
        '
        '
        '
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX20.Location = New System.Drawing.Point(28, 3)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(105, 19)
        Me.LabelX20.TabIndex = 149
        Me.LabelX20.Text = "Tiền dịch vụ"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel7
        '
        Me.GroupPanel7.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.cbngonngu)
        Me.GroupPanel7.Controls.Add(Me.txtsoban)
        Me.GroupPanel7.Controls.Add(Me.LabelX11)
        Me.GroupPanel7.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel7.DrawTitleBox = False
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 290)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(443, 69)
        '
        '
        '
        Me.GroupPanel7.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTopWidth = 1
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.TabIndex = 131
        Me.GroupPanel7.Text = "Thiết lập in hóa đơn"
        Me.GroupPanel7.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'cbngonngu
        '
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbngonngu.FormattingEnabled = True
        Me.cbngonngu.ItemHeight = 17
        Me.cbngonngu.Location = New System.Drawing.Point(207, 27)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(112, 23)
        Me.cbngonngu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbngonngu.TabIndex = 159
        Me.cbngonngu.WatermarkText = "Mẫu hóa đơn"
        '
        'txtsoban
        '
        '
        '
        '
        Me.txtsoban.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsoban.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsoban.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsoban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsoban.Location = New System.Drawing.Point(270, 0)
        Me.txtsoban.Name = "txtsoban"
        Me.txtsoban.ShowUpDown = True
        Me.txtsoban.Size = New System.Drawing.Size(49, 23)
        Me.txtsoban.TabIndex = 151
        Me.txtsoban.Value = 1
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(164, 2)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(100, 19)
        Me.LabelX11.TabIndex = 150
        Me.LabelX11.Text = "Số bản"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ckxemtruoc
        '
        Me.ckxemtruoc.AutoSize = True
        '
        '
        '
        Me.ckxemtruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckxemtruoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckxemtruoc.Location = New System.Drawing.Point(7, 28)
        Me.ckxemtruoc.Name = "ckxemtruoc"
        Me.ckxemtruoc.Size = New System.Drawing.Size(131, 19)
        Me.ckxemtruoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckxemtruoc.TabIndex = 149
        Me.ckxemtruoc.Text = "Xem trước khi in"
        '
        'GroupPanel5
        '
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.LabelX4)
        Me.GroupPanel5.Controls.Add(Me.txtgiatrihd)
        Me.GroupPanel5.Controls.Add(Me.tb)
        Me.GroupPanel5.Controls.Add(Me.lbl_chuthich)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel5.DrawTitleBox = False
        Me.GroupPanel5.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(443, 290)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 132
        Me.GroupPanel5.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(33, 8)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(105, 19)
        Me.LabelX4.TabIndex = 191
        Me.LabelX4.Text = "Giá 1 ngày"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtgiatrihd
        '
        '
        '
        '
        Me.txtgiatrihd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiatrihd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiatrihd.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiatrihd.DisplayFormat = "#,### đ"
        Me.txtgiatrihd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiatrihd.Increment = 1.0R
        Me.txtgiatrihd.Location = New System.Drawing.Point(157, 5)
        Me.txtgiatrihd.Name = "txtgiatrihd"
        Me.txtgiatrihd.Size = New System.Drawing.Size(107, 23)
        Me.txtgiatrihd.TabIndex = 190
        Me.txtgiatrihd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtgiatrihd.WatermarkText = "đ"
        '
        'tb
        '
        Me.tb.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.tb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tb.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.tb.ForeColor = System.Drawing.Color.Red
        Me.tb.Location = New System.Drawing.Point(0, 229)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(443, 61)
        Me.tb.TabIndex = 184
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        Me.tb.WordWrap = True
        '
        'lbl_chuthich
        '
        '
        '
        '
        Me.lbl_chuthich.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_chuthich.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbl_chuthich.Location = New System.Drawing.Point(7, 39)
        Me.lbl_chuthich.Name = "lbl_chuthich"
        Me.lbl_chuthich.Size = New System.Drawing.Size(422, 113)
        Me.lbl_chuthich.TabIndex = 125
        Me.lbl_chuthich.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lbl_chuthich.WordWrap = True
        '
        'GroupPanel3
        '
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel3.Controls.Add(Me.GroupPanel7)
        Me.GroupPanel3.Controls.Add(Me.GroupPanel6)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel3.DrawTitleBox = False
        Me.GroupPanel3.Location = New System.Drawing.Point(0, 250)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(732, 361)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 97
        Me.GroupPanel3.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'dgv_ban_hang
        '
        Me.dgv_ban_hang.AllowUserToAddRows = False
        Me.dgv_ban_hang.AllowUserToDeleteRows = False
        Me.dgv_ban_hang.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_ban_hang.BackgroundColor = System.Drawing.Color.White
        Me.dgv_ban_hang.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_ban_hang.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgv_ban_hang.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_ban_hang.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ma_dich_vu, Me.ten_dich_vu, Me.so_luong, Me.don_vi, Me.don_gia, Me.thanh_tien, Me.soluong2, Me.cbmakho, Me.DataGridViewButtonXColumn1, Me.tonkho, Me.sanpham, Me.giavon})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_ban_hang.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgv_ban_hang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_ban_hang.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv_ban_hang.Location = New System.Drawing.Point(0, 0)
        Me.dgv_ban_hang.MultiSelect = False
        Me.dgv_ban_hang.Name = "dgv_ban_hang"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_ban_hang.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgv_ban_hang.RowHeadersVisible = False
        Me.dgv_ban_hang.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv_ban_hang.RowTemplate.Height = 30
        Me.dgv_ban_hang.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_ban_hang.Size = New System.Drawing.Size(360, 116)
        Me.dgv_ban_hang.TabIndex = 5
        '
        'ma_dich_vu
        '
        Me.ma_dich_vu.HeaderText = "Mã DV"
        Me.ma_dich_vu.Name = "ma_dich_vu"
        Me.ma_dich_vu.ReadOnly = True
        Me.ma_dich_vu.Visible = False
        '
        'ten_dich_vu
        '
        Me.ten_dich_vu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        Me.ten_dich_vu.DefaultCellStyle = DataGridViewCellStyle16
        Me.ten_dich_vu.FillWeight = 95.63452!
        Me.ten_dich_vu.HeaderText = "Tên DV"
        Me.ten_dich_vu.Name = "ten_dich_vu"
        Me.ten_dich_vu.ReadOnly = True
        '
        'so_luong
        '
        Me.so_luong.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        '
        '
        Me.so_luong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.so_luong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Khaki
        Me.so_luong.DefaultCellStyle = DataGridViewCellStyle17
        Me.so_luong.DisplayFormat = "#,##0.###"
        Me.so_luong.FillWeight = 95.63452!
        Me.so_luong.HeaderText = "Số Lượng"
        Me.so_luong.Increment = 1.0R
        Me.so_luong.Name = "so_luong"
        Me.so_luong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'don_vi
        '
        Me.don_vi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        Me.don_vi.DefaultCellStyle = DataGridViewCellStyle18
        Me.don_vi.FillWeight = 95.63452!
        Me.don_vi.HeaderText = "Đơn Vị"
        Me.don_vi.Name = "don_vi"
        Me.don_vi.ReadOnly = True
        '
        'don_gia
        '
        Me.don_gia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        '
        '
        Me.don_gia.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.don_gia.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        Me.don_gia.DefaultCellStyle = DataGridViewCellStyle19
        Me.don_gia.DisplayFormat = "#,###"
        Me.don_gia.FillWeight = 95.63452!
        Me.don_gia.HeaderText = "Đơn Giá"
        Me.don_gia.Increment = 1.0R
        Me.don_gia.Name = "don_gia"
        Me.don_gia.ReadOnly = True
        Me.don_gia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'thanh_tien
        '
        Me.thanh_tien.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        '
        '
        Me.thanh_tien.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.thanh_tien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thanh_tien.DisplayFormat = "#,###"
        Me.thanh_tien.FillWeight = 95.63452!
        Me.thanh_tien.HeaderText = "Thành Tiền"
        Me.thanh_tien.Increment = 1.0R
        Me.thanh_tien.Name = "thanh_tien"
        Me.thanh_tien.ReadOnly = True
        Me.thanh_tien.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'soluong2
        '
        '
        '
        '
        Me.soluong2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluong2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.soluong2.DisplayFormat = "#,##0.###"
        Me.soluong2.HeaderText = "Số lượng tồn"
        Me.soluong2.Increment = 1.0R
        Me.soluong2.Name = "soluong2"
        Me.soluong2.ReadOnly = True
        Me.soluong2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.soluong2.Visible = False
        '
        'cbmakho
        '
        Me.cbmakho.DropDownHeight = 106
        Me.cbmakho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmakho.DropDownWidth = 121
        Me.cbmakho.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbmakho.HeaderText = "Mã kho"
        Me.cbmakho.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbmakho.IntegralHeight = False
        Me.cbmakho.ItemHeight = 15
        Me.cbmakho.Name = "cbmakho"
        Me.cbmakho.ReadOnly = True
        Me.cbmakho.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbmakho.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'DataGridViewButtonXColumn1
        '
        Me.DataGridViewButtonXColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewButtonXColumn1.FillWeight = 121.8274!
        Me.DataGridViewButtonXColumn1.HeaderText = "Trả lại"
        Me.DataGridViewButtonXColumn1.Image = CType(resources.GetObject("DataGridViewButtonXColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.ReadOnly = True
        Me.DataGridViewButtonXColumn1.Text = Nothing
        Me.DataGridViewButtonXColumn1.Width = 40
        '
        'tonkho
        '
        '
        '
        '
        Me.tonkho.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tonkho.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tonkho.HeaderText = "tonkho"
        Me.tonkho.Name = "tonkho"
        Me.tonkho.Visible = False
        '
        'sanpham
        '
        '
        '
        '
        Me.sanpham.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.sanpham.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sanpham.HeaderText = "sanpham"
        Me.sanpham.Name = "sanpham"
        Me.sanpham.Visible = False
        '
        'giavon
        '
        '
        '
        '
        Me.giavon.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.giavon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.giavon.HeaderText = "giavon"
        Me.giavon.Name = "giavon"
        Me.giavon.Visible = False
        '
        'GroupPanel9
        '
        Me.GroupPanel9.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel9.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel9.Controls.Add(Me.dgvkho)
        Me.GroupPanel9.Controls.Add(Me.SuperTabStrip1)
        Me.GroupPanel9.Controls.Add(Me.cbloaikho)
        Me.GroupPanel9.Controls.Add(Me.txttimkiem)
        Me.GroupPanel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel9.DrawTitleBox = False
        Me.GroupPanel9.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(252, 611)
        '
        '
        '
        Me.GroupPanel9.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel9.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel9.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel9.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderLeftWidth = 1
        Me.GroupPanel9.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderRightWidth = 1
        Me.GroupPanel9.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderTopWidth = 1
        Me.GroupPanel9.Style.CornerDiameter = 4
        Me.GroupPanel9.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel9.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel9.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel9.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel9.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel9.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel9.TabIndex = 99
        Me.GroupPanel9.Text = "Cập nhật dịch vụ"
        Me.GroupPanel9.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'dgvkho
        '
        Me.dgvkho.AllowUserToAddRows = False
        Me.dgvkho.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkho.BackgroundColor = System.Drawing.Color.White
        Me.dgvkho.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkho.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvkho.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvkho.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvkho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkho.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkho.Location = New System.Drawing.Point(0, 78)
        Me.dgvkho.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvkho.Name = "dgvkho"
    End Sub
End Class
