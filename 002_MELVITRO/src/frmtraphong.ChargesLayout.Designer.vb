Partial Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtraphong))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupPanel15.Style.BorderLeftWidth = 1
        Me.GroupPanel15.Style.BorderRightWidth = 1
        Me.GroupPanel15.Style.BorderTopWidth = 1
        Me.GroupPanel15.Style.CornerDiameter = 4
        Me.GroupPanel15.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel15.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel15.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel15.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel15.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel15.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel15.TabIndex = 190
        Me.GroupPanel15.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'txtgiamtru
        '
        '
        '
        '
        Me.txtgiamtru.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiamtru.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiamtru.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiamtru.DisplayFormat = "#,### đ"
        Me.txtgiamtru.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiamtru.Increment = 1.0R
        Me.txtgiamtru.Location = New System.Drawing.Point(185, 2)
        Me.txtgiamtru.Name = "txtgiamtru"
        Me.txtgiamtru.Size = New System.Drawing.Size(97, 23)
        Me.txtgiamtru.TabIndex = 188
        Me.txtgiamtru.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtgiamtru.WatermarkText = "đ"
        '
        'LabelX15
        '
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(4, 5)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(130, 19)
        Me.LabelX15.TabIndex = 142
        Me.LabelX15.Text = "Giảm trừ"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel13
        '
        Me.GroupPanel13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel13.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel13.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel13.Controls.Add(Me.txtphuthu)
        Me.GroupPanel13.Controls.Add(Me.LabelX14)
        Me.GroupPanel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel13.DrawTitleBox = False
        Me.GroupPanel13.Location = New System.Drawing.Point(0, 112)
        Me.GroupPanel13.Name = "GroupPanel13"
        Me.GroupPanel13.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.GroupPanel13.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel13.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel13.Style.BorderBottomWidth = 1
        Me.GroupPanel13.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel13.Style.BorderLeftWidth = 1
        Me.GroupPanel13.Style.BorderRightWidth = 1
        Me.GroupPanel13.Style.BorderTopWidth = 1
        Me.GroupPanel13.Style.CornerDiameter = 4
        Me.GroupPanel13.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel13.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel13.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel13.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel13.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel13.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel13.TabIndex = 189
        Me.GroupPanel13.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'txtphuthu
        '
        '
        '
        '
        Me.txtphuthu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtphuthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtphuthu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtphuthu.DisplayFormat = "#,### đ"
        Me.txtphuthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtphuthu.Increment = 1.0R
        Me.txtphuthu.Location = New System.Drawing.Point(140, 3)
        Me.txtphuthu.Name = "txtphuthu"
        Me.txtphuthu.Size = New System.Drawing.Size(143, 23)
        Me.txtphuthu.TabIndex = 188
        Me.txtphuthu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtphuthu.WatermarkText = "đ"
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(10, 5)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(122, 19)
        Me.LabelX14.TabIndex = 141
        Me.LabelX14.Text = "Phụ thu"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpchuyenphong
        '
        Me.grpchuyenphong.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpchuyenphong.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpchuyenphong.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpchuyenphong.Controls.Add(Me.txtchuyenphong)
        Me.grpchuyenphong.Controls.Add(Me.LabelX13)
        Me.grpchuyenphong.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpchuyenphong.DrawTitleBox = False
        Me.grpchuyenphong.Location = New System.Drawing.Point(0, 84)
        Me.grpchuyenphong.Name = "grpchuyenphong"
        Me.grpchuyenphong.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.grpchuyenphong.Style.BackColor = System.Drawing.Color.Transparent
        Me.grpchuyenphong.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grpchuyenphong.Style.BorderBottomWidth = 1
        Me.grpchuyenphong.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpchuyenphong.Style.BorderLeftWidth = 1
        Me.grpchuyenphong.Style.BorderRightWidth = 1
        Me.grpchuyenphong.Style.BorderTopWidth = 1
        Me.grpchuyenphong.Style.CornerDiameter = 4
        Me.grpchuyenphong.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpchuyenphong.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpchuyenphong.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.grpchuyenphong.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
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
        '
        '
        '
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
        Me.grpvat.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.grpvat.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpvat.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        '
        '
        '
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
        Me.GroupPanel11.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel11.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel11.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.TabIndex = 186
        Me.GroupPanel11.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'txttienphong
        '
        '
        '
        '
        Me.txttienphong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttienphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttienphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttienphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttienphong.DisplayFormat = "#,### đ"
        Me.txttienphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttienphong.Increment = 1.0R
        Me.txttienphong.IsInputReadOnly = True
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
        '
        '
        '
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
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel8.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        '
        '
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.cbngonngu)
        Me.GroupPanel7.Controls.Add(Me.txtsoban)
        Me.GroupPanel7.Controls.Add(Me.LabelX11)
        Me.GroupPanel7.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel7.Controls.Add(Me.ckinhoadon)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel7.DrawTitleBox = False
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 318)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(454, 69)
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
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel7.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        'ckinhoadon
        '
        Me.ckinhoadon.AutoSize = True
        '
        '
        '
        Me.ckinhoadon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckinhoadon.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckinhoadon.Location = New System.Drawing.Point(7, 3)
        Me.ckinhoadon.Name = "ckinhoadon"
        Me.ckinhoadon.Size = New System.Drawing.Size(94, 19)
        Me.ckinhoadon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckinhoadon.TabIndex = 148
        Me.ckinhoadon.Text = "In hóa đơn"
        '
        'GroupPanel5
        '
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.dgvtienphong)
        Me.GroupPanel5.Controls.Add(Me.GroupPanel14)
        Me.GroupPanel5.Controls.Add(Me.tb)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel5.DrawTitleBox = False
        Me.GroupPanel5.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(454, 318)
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
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 132
        Me.GroupPanel5.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'dgvtienphong
        '
        Me.dgvtienphong.AllowUserToAddRows = False
        Me.dgvtienphong.AllowUserToDeleteRows = False
        Me.dgvtienphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvtienphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvtienphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtienphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvtienphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvtienphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.kieu, Me.tu, Me.den, Me.soluong, Me.sotien, Me.sua, Me.ghichu, Me.neworupdate, Me.kieuclumn, Me.solg, Me.dongia})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvtienphong.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvtienphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvtienphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvtienphong.Location = New System.Drawing.Point(0, 29)
        Me.dgvtienphong.MultiSelect = False
        Me.dgvtienphong.Name = "dgvtienphong"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtienphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvtienphong.RowHeadersVisible = False
        Me.dgvtienphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvtienphong.RowTemplate.Height = 30
        Me.dgvtienphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvtienphong.Size = New System.Drawing.Size(454, 262)
        Me.dgvtienphong.TabIndex = 187
        '
        'kieu
        '
        Me.kieu.HeaderText = "Nội dung"
        Me.kieu.Name = "kieu"
        Me.kieu.ReadOnly = True
        '
        'tu
        '
        '
        '
        '
        Me.tu.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.tu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tu.CustomFormat = "HH:mm dd/MM/yy"
        Me.tu.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.tu.HeaderText = "Từ"
        Me.tu.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.tu.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.tu.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tu.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.tu.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tu.MonthCalendar.DisplayMonth = New Date(2019, 3, 1, 0, 0, 0, 0)
        Me.tu.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.tu.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.tu.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.tu.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tu.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.tu.Name = "tu"
        Me.tu.ReadOnly = True
        '
        'den
        '
        '
        '
        '
        Me.den.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.den.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.den.CustomFormat = "HH:mm dd/MM/yy"
        Me.den.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.den.HeaderText = "Đến"
        Me.den.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.den.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.den.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.den.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.den.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.den.MonthCalendar.DisplayMonth = New Date(2019, 3, 1, 0, 0, 0, 0)
        Me.den.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.den.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.den.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.den.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.den.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.den.Name = "den"
        Me.den.ReadOnly = True
        '
        'soluong
        '
        Me.soluong.HeaderText = "Số lượng"
        Me.soluong.Name = "soluong"
        Me.soluong.ReadOnly = True
        Me.soluong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.soluong.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'sotien
        '
        '
        '
        '
        Me.sotien.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.sotien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sotien.DisplayFormat = "#,###"
        Me.sotien.HeaderText = "Số tiền"
        Me.sotien.Increment = 1.0R
        Me.sotien.Name = "sotien"
        Me.sotien.ReadOnly = True
        Me.sotien.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'sua
        '
        Me.sua.HeaderText = "Sửa"
        Me.sua.Image = CType(resources.GetObject("sua.Image"), System.Drawing.Image)
        Me.sua.Name = "sua"
        Me.sua.ReadOnly = True
        Me.sua.Text = Nothing
        Me.sua.Visible = False
        '
        'ghichu
        '
        Me.ghichu.HeaderText = "Ghi chú"
        Me.ghichu.Name = "ghichu"
        Me.ghichu.ReadOnly = True
        Me.ghichu.Visible = False
        '
        'neworupdate
        '
        '
        '
        '
        Me.neworupdate.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.neworupdate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.neworupdate.HeaderText = "new or update"
        Me.neworupdate.Name = "neworupdate"
        Me.neworupdate.ReadOnly = True
        Me.neworupdate.Visible = False
        '
        'kieuclumn
        '
        '
        '
        '
        Me.kieuclumn.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.kieuclumn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.kieuclumn.HeaderText = "kiểu"
        Me.kieuclumn.Name = "kieuclumn"
        Me.kieuclumn.ReadOnly = True
        Me.kieuclumn.Visible = False
        '
        'solg
        '
        '
        '
        '
        Me.solg.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.solg.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.solg.HeaderText = "số lượng"
        Me.solg.Name = "solg"
        Me.solg.ReadOnly = True
        Me.solg.Visible = False
        '
        'dongia
        '
        '
        '
        '
        Me.dongia.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.dongia.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dongia.HeaderText = "đongía"
        Me.dongia.Name = "dongia"
        Me.dongia.Visible = False
        '
        'GroupPanel14
        '
        Me.GroupPanel14.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel14.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel14.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel14.Controls.Add(Me.LabelX10)
        Me.GroupPanel14.Controls.Add(Me.cbb_hinh_thuc)
        Me.GroupPanel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel14.DrawTitleBox = False
        Me.GroupPanel14.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel14.Name = "GroupPanel14"
        Me.GroupPanel14.Size = New System.Drawing.Size(454, 29)
        '
        '
        '
        Me.GroupPanel14.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel14.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel14.Style.BorderBottomWidth = 1
        Me.GroupPanel14.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel14.Style.BorderLeftWidth = 1
        Me.GroupPanel14.Style.BorderRightWidth = 1
        Me.GroupPanel14.Style.BorderTopWidth = 1
        Me.GroupPanel14.Style.CornerDiameter = 4
        Me.GroupPanel14.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel14.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel14.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel14.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel14.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel14.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel14.TabIndex = 186
        Me.GroupPanel14.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        '
        'LabelX10
        '
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
    End Sub

End Class
