Partial Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.txtgiamtruphantram.MinValue = 0
        Me.txtgiamtruphantram.MouseWheelValueChangeEnabled = False
        Me.txtgiamtruphantram.Name = "txtgiamtruphantram"
        Me.txtgiamtruphantram.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtgiamtruphantram.Size = New System.Drawing.Size(42, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtgiamtruphantram, New DevComponents.DotNetBar.SuperTooltipInfo("Nhập giảm trừ theo %", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.txtgiamtruphantram.TabIndex = 151
        Me.txtgiamtruphantram.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtgiamtruphantram.WatermarkText = "%"
        '
        'txtgiamtrudichvu
        '
        '
        '
        '
        Me.txtgiamtrudichvu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiamtrudichvu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiamtrudichvu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiamtrudichvu.DisplayFormat = "##"
        Me.txtgiamtrudichvu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiamtrudichvu.InputMouseWheelEnabled = False
        Me.txtgiamtrudichvu.Location = New System.Drawing.Point(139, 1)
        Me.txtgiamtrudichvu.MaxValue = 100
        Me.txtgiamtrudichvu.MinValue = 0
        Me.txtgiamtrudichvu.MouseWheelValueChangeEnabled = False
        Me.txtgiamtrudichvu.Name = "txtgiamtrudichvu"
        Me.txtgiamtrudichvu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtgiamtrudichvu.Size = New System.Drawing.Size(42, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtgiamtrudichvu, New DevComponents.DotNetBar.SuperTooltipInfo("Nhập giảm trừ theo %", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.txtgiamtrudichvu.TabIndex = 155
        Me.txtgiamtrudichvu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtgiamtrudichvu.WatermarkText = "%"
        '
        'txtgiamtrutienphong
        '
        '
        '
        '
        Me.txtgiamtrutienphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiamtrutienphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiamtrutienphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiamtrutienphong.DisplayFormat = "##"
        Me.txtgiamtrutienphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiamtrutienphong.InputMouseWheelEnabled = False
        Me.txtgiamtrutienphong.Location = New System.Drawing.Point(140, 2)
        Me.txtgiamtrutienphong.MaxValue = 100
        Me.txtgiamtrutienphong.MinValue = 0
        Me.txtgiamtrutienphong.MouseWheelValueChangeEnabled = False
        Me.txtgiamtrutienphong.Name = "txtgiamtrutienphong"
        Me.txtgiamtrutienphong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtgiamtrutienphong.Size = New System.Drawing.Size(42, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtgiamtrutienphong, New DevComponents.DotNetBar.SuperTooltipInfo("Nhập giảm trừ theo %", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.txtgiamtrutienphong.TabIndex = 156
        Me.txtgiamtrutienphong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtgiamtrutienphong.WatermarkText = "%"
        '
        'ckbcongno
        '
        Me.ckbcongno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbcongno.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbcongno.Location = New System.Drawing.Point(3, 4)
        Me.ckbcongno.Name = "ckbcongno"
        Me.ckbcongno.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbcongno.Size = New System.Drawing.Size(131, 19)
        Me.ckbcongno.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbcongno, New DevComponents.DotNetBar.SuperTooltipInfo("Thanh toán công nợ", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ckbcongno.TabIndex = 151
        Me.ckbcongno.Text = "Công nợ "
        '
        'ckbvatdichvu
        '
        Me.ckbvatdichvu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbvatdichvu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbvatdichvu.Location = New System.Drawing.Point(2, 5)
        Me.ckbvatdichvu.Name = "ckbvatdichvu"
        Me.ckbvatdichvu.Size = New System.Drawing.Size(14, 19)
        Me.ckbvatdichvu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbvatdichvu, New DevComponents.DotNetBar.SuperTooltipInfo("VAT Dịch Vụ", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ckbvatdichvu.TabIndex = 189
        '
        'ckbvattongtien
        '
        Me.ckbvattongtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbvattongtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbvattongtien.Location = New System.Drawing.Point(2, 6)
        Me.ckbvattongtien.Name = "ckbvattongtien"
        Me.ckbvattongtien.Size = New System.Drawing.Size(14, 19)
        Me.ckbvattongtien.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbvattongtien, New DevComponents.DotNetBar.SuperTooltipInfo("VAT Tổng Tiền", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ckbvattongtien.TabIndex = 191
        '
        'ckbinchitiet
        '
        Me.ckbinchitiet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbinchitiet.BackColor = System.Drawing.Color.Transparent
        Me.ckbinchitiet.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbinchitiet.Location = New System.Drawing.Point(685, 96)
        Me.ckbinchitiet.Name = "ckbinchitiet"
        Me.ckbinchitiet.Size = New System.Drawing.Size(58, 23)
        Me.ckbinchitiet.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbinchitiet, New DevComponents.DotNetBar.SuperTooltipInfo("In phiếu thu", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ckbinchitiet.TabIndex = 160
        Me.ckbinchitiet.Text = "In order"
        '
        'ckbsudungdiem
        '
        Me.ckbsudungdiem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbsudungdiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbsudungdiem.Location = New System.Drawing.Point(3, 4)
        Me.ckbsudungdiem.Name = "ckbsudungdiem"
        Me.ckbsudungdiem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbsudungdiem.Size = New System.Drawing.Size(131, 19)
        Me.ckbsudungdiem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbsudungdiem, New DevComponents.DotNetBar.SuperTooltipInfo("Sử dụng điểm tích lũy", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ckbsudungdiem.TabIndex = 151
        Me.ckbsudungdiem.Text = "Sử dụng điểm"
        '
        'GroupPanel6
        '
        Me.GroupPanel6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.GroupPanel20)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel12)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel19)
        Me.GroupPanel6.Controls.Add(Me.grpcongno)
        Me.GroupPanel6.Controls.Add(Me.grptichdiem)
        Me.GroupPanel6.Controls.Add(Me.grpdattruoc)
        Me.GroupPanel6.Controls.Add(Me.grp1)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel15)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel13)
        Me.GroupPanel6.Controls.Add(Me.grpchuyenphong)
        Me.GroupPanel6.Controls.Add(Me.grpvat)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel11)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel8)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel6.DrawTitleBox = False
        Me.GroupPanel6.Location = New System.Drawing.Point(454, 0)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(287, 387)
        '
        '
        '
        Me.GroupPanel6.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 125
        Me.GroupPanel6.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'GroupPanel20
        '
        Me.GroupPanel20.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel20.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel20.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel20.Controls.Add(Me.btntraphong)
        Me.GroupPanel20.Controls.Add(Me.btnluuvathoat)
        Me.GroupPanel20.Controls.Add(Me.btntranhomphong)
        Me.GroupPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel20.DrawTitleBox = False
        Me.GroupPanel20.Location = New System.Drawing.Point(0, 336)
        Me.GroupPanel20.Name = "GroupPanel20"
        Me.GroupPanel20.Size = New System.Drawing.Size(286, 51)
        '
        '
        '
        Me.GroupPanel20.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel20.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel20.Style.BorderBottomWidth = 1
        Me.GroupPanel20.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel20.Style.BorderLeftWidth = 1
        Me.GroupPanel20.Style.BorderRightWidth = 1
        Me.GroupPanel20.Style.BorderTopWidth = 1
        Me.GroupPanel20.Style.CornerDiameter = 4
        Me.GroupPanel20.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel20.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel20.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel20.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel20.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel20.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel20.TabIndex = 198
        Me.GroupPanel20.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'btntraphong
        '
        Me.btntraphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btntraphong.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2013
        Me.btntraphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btntraphong.Image = My.Resources.Resources.save
        Me.btntraphong.Location = New System.Drawing.Point(51, 7)
        Me.btntraphong.Name = "btntraphong"
        Me.btntraphong.Size = New System.Drawing.Size(117, 36)
        Me.btntraphong.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnintamtinh, Me.btnchuyentien, Me.btnled})
        Me.btntraphong.SubItemsExpandWidth = 20
        Me.btntraphong.TabIndex = 148
        Me.btntraphong.Text = "Thanh toán"
        '
        'btnintamtinh
        '
        Me.btnintamtinh.GlobalItem = False
        Me.btnintamtinh.Name = "btnintamtinh"
        Me.btnintamtinh.Text = "In tạm tính"
        '
        'btnchuyentien
        '
        Me.btnchuyentien.GlobalItem = False
        Me.btnchuyentien.Name = "btnchuyentien"
        Me.btnchuyentien.PopupWidth = 129
        Me.btnchuyentien.Text = "Trả và chuyển tiền"
        '
        'btnled
        '
        Me.btnled.GlobalItem = False
        Me.btnled.Name = "btnled"
        Me.btnled.Text = "Hiển thị LED"
        Me.btnled.Visible = False
        '
        'btnluuvathoat
        '
        Me.btnluuvathoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluuvathoat.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2013
        Me.btnluuvathoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnluuvathoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluuvathoat.Image = My.Resources.Resources.save
        Me.btnluuvathoat.Location = New System.Drawing.Point(174, 7)
        Me.btnluuvathoat.Name = "btnluuvathoat"
        Me.btnluuvathoat.Size = New System.Drawing.Size(105, 36)
        Me.btnluuvathoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluuvathoat.TabIndex = 147
        Me.btnluuvathoat.Text = "Lưu và thoát"
        '
        'btntranhomphong
        '
        Me.btntranhomphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btntranhomphong.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2013
        Me.btntranhomphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btntranhomphong.Image = My.Resources.Resources.chekout
        Me.btntranhomphong.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btntranhomphong.Location = New System.Drawing.Point(8, 7)
        Me.btntranhomphong.Name = "btntranhomphong"
        Me.btntranhomphong.Size = New System.Drawing.Size(37, 36)
        Me.btntranhomphong.SubItemsExpandWidth = 20
        Me.btntranhomphong.TabIndex = 152
        Me.btntranhomphong.Tooltip = "Trả nhóm phòng"
        Me.btntranhomphong.Visible = False
        '
        'GroupPanel12
        '
        Me.GroupPanel12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel12.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel12.Controls.Add(Me.txtkhachno)
        Me.GroupPanel12.Controls.Add(Me.LabelX19)
        Me.GroupPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel12.DrawTitleBox = False
        Me.GroupPanel12.Location = New System.Drawing.Point(0, 308)
        Me.GroupPanel12.Name = "GroupPanel12"
        Me.GroupPanel12.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.GroupPanel12.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel12.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel12.Style.BorderBottomWidth = 1
        Me.GroupPanel12.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel12.Style.BorderLeftWidth = 1
        Me.GroupPanel12.Style.BorderRightWidth = 1
        Me.GroupPanel12.Style.BorderTopWidth = 1
        Me.GroupPanel12.Style.CornerDiameter = 4
        Me.GroupPanel12.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel12.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel12.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel12.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel12.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel12.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel12.TabIndex = 197
        Me.GroupPanel12.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'txtkhachno
        '
        '
        '
        '
        Me.txtkhachno.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtkhachno.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtkhachno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtkhachno.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtkhachno.DisplayFormat = "#,### đ"
        Me.txtkhachno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtkhachno.Increment = 1.0R
        Me.txtkhachno.IsInputReadOnly = True
        Me.txtkhachno.Location = New System.Drawing.Point(139, 3)
        Me.txtkhachno.Name = "txtkhachno"
        Me.txtkhachno.Size = New System.Drawing.Size(142, 23)
        Me.txtkhachno.TabIndex = 189
        Me.txtkhachno.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtkhachno.WatermarkText = "đ"
        '
        'LabelX19
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX19.Location = New System.Drawing.Point(6, 6)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(121, 19)
        Me.LabelX19.TabIndex = 146
        Me.LabelX19.Text = "Khách nợ"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel19
        '
        Me.GroupPanel19.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel19.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel19.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel19.Controls.Add(Me.txtthanhtoan)
        Me.GroupPanel19.Controls.Add(Me.LabelX18)
        Me.GroupPanel19.Controls.Add(Me.cbbngoaite)
        Me.GroupPanel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel19.DrawTitleBox = False
        Me.GroupPanel19.Location = New System.Drawing.Point(0, 280)
        Me.GroupPanel19.Name = "GroupPanel19"
        Me.GroupPanel19.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.GroupPanel19.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel19.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel19.Style.BorderBottomWidth = 1
        Me.GroupPanel19.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel19.Style.BorderLeftWidth = 1
        Me.GroupPanel19.Style.BorderRightWidth = 1
        Me.GroupPanel19.Style.BorderTopWidth = 1
        Me.GroupPanel19.Style.CornerDiameter = 4
        Me.GroupPanel19.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel19.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel19.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel19.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel19.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel19.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel19.TabIndex = 194
        Me.GroupPanel19.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'txtthanhtoan
        '
        '
        '
        '
        Me.txtthanhtoan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthanhtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthanhtoan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthanhtoan.DisplayFormat = "#,### đ"
        Me.txtthanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthanhtoan.ForeColor = System.Drawing.Color.Red
        Me.txtthanhtoan.Increment = 1.0R
        Me.txtthanhtoan.Location = New System.Drawing.Point(140, 3)
        Me.txtthanhtoan.Name = "txtthanhtoan"
        Me.txtthanhtoan.Size = New System.Drawing.Size(82, 23)
        Me.txtthanhtoan.TabIndex = 188
        Me.txtthanhtoan.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtthanhtoan.WatermarkColor = System.Drawing.Color.Red
        Me.txtthanhtoan.WatermarkText = "đ"
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(6, 5)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(125, 19)
        Me.LabelX18.TabIndex = 145
        Me.LabelX18.Text = "Khách thanh toán"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbbngoaite
        '
        Me.cbbngoaite.DisplayMember = "Text"
        Me.cbbngoaite.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbngoaite.DropDownHeight = 53
        Me.cbbngoaite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbngoaite.DropDownWidth = 11
        Me.cbbngoaite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbngoaite.FormattingEnabled = True
        Me.cbbngoaite.IntegralHeight = False
        Me.cbbngoaite.ItemHeight = 17
        Me.cbbngoaite.Location = New System.Drawing.Point(228, 3)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.PopupCloseButtonVisible = False
        Me.cbbngoaite.PreservePopupSize = False
        Me.cbbngoaite.PreventEnterBeep = True
        Me.cbbngoaite.Size = New System.Drawing.Size(53, 23)
        Me.cbbngoaite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbngoaite.TabIndex = 153
        '
        'grpcongno
        '
        Me.grpcongno.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpcongno.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpcongno.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpcongno.Controls.Add(Me.txtcongno)
        Me.grpcongno.Controls.Add(Me.ckbcongno)
        Me.grpcongno.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpcongno.DrawTitleBox = False
        Me.grpcongno.Location = New System.Drawing.Point(0, 252)
        Me.grpcongno.Name = "grpcongno"
        Me.grpcongno.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.grpcongno.Style.BackColor = System.Drawing.Color.Transparent
        Me.grpcongno.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grpcongno.Style.BorderBottomWidth = 1
        Me.grpcongno.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpcongno.Style.BorderLeftWidth = 1
        Me.grpcongno.Style.BorderRightWidth = 1
        Me.grpcongno.Style.BorderTopWidth = 1
        Me.grpcongno.Style.CornerDiameter = 4
        Me.grpcongno.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpcongno.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpcongno.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpcongno.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpcongno.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpcongno.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpcongno.TabIndex = 193
        Me.grpcongno.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'txtcongno
        '
        '
        '
        '
        Me.txtcongno.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtcongno.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtcongno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtcongno.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtcongno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtcongno.DisplayFormat = "#,### đ"
        Me.txtcongno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtcongno.ForeColor = System.Drawing.Color.Blue
        Me.txtcongno.Increment = 1.0R
        Me.txtcongno.IsInputReadOnly = True
        Me.txtcongno.Location = New System.Drawing.Point(140, 2)
        Me.txtcongno.Name = "txtcongno"
        Me.txtcongno.Size = New System.Drawing.Size(142, 23)
        Me.txtcongno.TabIndex = 188
        Me.txtcongno.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtcongno.WatermarkText = "đ"
        '
        'grptichdiem
        '
        Me.grptichdiem.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grptichdiem.CanvasColor = System.Drawing.SystemColors.Control
        Me.grptichdiem.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grptichdiem.Controls.Add(Me.txtsudungdiem)
        Me.grptichdiem.Controls.Add(Me.ckbsudungdiem)
        Me.grptichdiem.Dock = System.Windows.Forms.DockStyle.Top
        Me.grptichdiem.DrawTitleBox = False
        Me.grptichdiem.Location = New System.Drawing.Point(0, 224)
        Me.grptichdiem.Name = "grptichdiem"
        Me.grptichdiem.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.grptichdiem.Style.BackColor = System.Drawing.Color.Transparent
        Me.grptichdiem.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grptichdiem.Style.BorderBottomWidth = 1
        Me.grptichdiem.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grptichdiem.Style.BorderLeftWidth = 1
        Me.grptichdiem.Style.BorderRightWidth = 1
        Me.grptichdiem.Style.BorderTopWidth = 1
        Me.grptichdiem.Style.CornerDiameter = 4
        Me.grptichdiem.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grptichdiem.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grptichdiem.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grptichdiem.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grptichdiem.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grptichdiem.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grptichdiem.TabIndex = 194
        Me.grptichdiem.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        Me.grptichdiem.Visible = False
        '
        'txtsudungdiem
        '
        '
        '
        '
        Me.txtsudungdiem.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsudungdiem.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsudungdiem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsudungdiem.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsudungdiem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtsudungdiem.DisplayFormat = "#,### đ"
        Me.txtsudungdiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsudungdiem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtsudungdiem.Increment = 1.0R
        Me.txtsudungdiem.IsInputReadOnly = True
        Me.txtsudungdiem.Location = New System.Drawing.Point(140, 2)
        Me.txtsudungdiem.MinValue = 0.0R
        Me.txtsudungdiem.Name = "txtsudungdiem"
        Me.txtsudungdiem.Size = New System.Drawing.Size(142, 23)
        Me.txtsudungdiem.TabIndex = 188
        Me.txtsudungdiem.Tag = "0"
        Me.txtsudungdiem.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtsudungdiem.WatermarkText = "đ"
        '
        'grpdattruoc
        '
        Me.grpdattruoc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpdattruoc.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpdattruoc.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpdattruoc.Controls.Add(Me.txtdattruoc)
        Me.grpdattruoc.Controls.Add(Me.LabelX17)
        Me.grpdattruoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpdattruoc.DrawTitleBox = False
        Me.grpdattruoc.Location = New System.Drawing.Point(0, 196)
        Me.grpdattruoc.Name = "grpdattruoc"
        Me.grpdattruoc.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.grpdattruoc.Style.BackColor = System.Drawing.Color.Transparent
        Me.grpdattruoc.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grpdattruoc.Style.BorderBottomWidth = 1
        Me.grpdattruoc.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpdattruoc.Style.BorderLeftWidth = 1
        Me.grpdattruoc.Style.BorderRightWidth = 1
        Me.grpdattruoc.Style.BorderTopWidth = 1
        Me.grpdattruoc.Style.CornerDiameter = 4
        Me.grpdattruoc.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpdattruoc.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpdattruoc.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpdattruoc.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpdattruoc.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpdattruoc.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpdattruoc.TabIndex = 192
        Me.grpdattruoc.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'txtdattruoc
        '
        '
        '
        '
        Me.txtdattruoc.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtdattruoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdattruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdattruoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdattruoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtdattruoc.DisplayFormat = "#,### đ"
        Me.txtdattruoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdattruoc.ForeColor = System.Drawing.Color.Blue
        Me.txtdattruoc.Increment = 1.0R
        Me.txtdattruoc.IsInputReadOnly = True
        Me.txtdattruoc.Location = New System.Drawing.Point(139, 2)
        Me.txtdattruoc.Name = "txtdattruoc"
        Me.txtdattruoc.Size = New System.Drawing.Size(142, 23)
        Me.txtdattruoc.TabIndex = 188
        Me.txtdattruoc.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtdattruoc.WatermarkText = "đ"
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(5, 4)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(126, 19)
        Me.LabelX17.TabIndex = 144
        Me.LabelX17.Text = "Đã đặt trước"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grp1
        '
        Me.grp1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grp1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grp1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grp1.Controls.Add(Me.txttongtien)
        Me.grp1.Controls.Add(Me.LabelX16)
        Me.grp1.Dock = System.Windows.Forms.DockStyle.Top
        Me.grp1.DrawTitleBox = False
        Me.grp1.Location = New System.Drawing.Point(0, 168)
        Me.grp1.Name = "grp1"
        Me.grp1.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.grp1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grp1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grp1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grp1.TabIndex = 191
        Me.grp1.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'txttongtien
        '
        '
        '
        '
        Me.txttongtien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttongtien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttongtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttongtien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttongtien.DisplayFormat = "#,### đ"
        Me.txttongtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttongtien.Increment = 1.0R
        Me.txttongtien.IsInputReadOnly = True
        Me.txttongtien.Location = New System.Drawing.Point(139, 2)
        Me.txttongtien.Name = "txttongtien"
        Me.txttongtien.Size = New System.Drawing.Size(142, 23)
        Me.txttongtien.TabIndex = 188
        Me.txttongtien.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txttongtien.WatermarkText = "đ"
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(7, 4)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(126, 19)
        Me.LabelX16.TabIndex = 143
        Me.LabelX16.Text = "Tổng tiền"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel15
        '
        Me.GroupPanel15.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel15.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel15.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel15.Controls.Add(Me.txtgiamtru)
        Me.GroupPanel15.Controls.Add(Me.txtgiamtruphantram)
        Me.GroupPanel15.Controls.Add(Me.LabelX15)
        Me.GroupPanel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel15.DrawTitleBox = False
        Me.GroupPanel15.Location = New System.Drawing.Point(0, 140)
        Me.GroupPanel15.Name = "GroupPanel15"
        Me.GroupPanel15.Size = New System.Drawing.Size(286, 28)
        '
        '
        '
        Me.GroupPanel15.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel15.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel15.Style.BorderBottomWidth = 1
        Me.GroupPanel15.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    End Sub
End Class
