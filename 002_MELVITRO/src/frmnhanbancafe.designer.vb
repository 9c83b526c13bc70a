Partial Class frmnhanbancafe
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmnhanbancafe))
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbnhomphong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.txtlydo = New System.Windows.Forms.TextBox()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtphuthu = New DevComponents.Editors.IntegerInput()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.ckbinphieuthu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbinchitiet = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dgvkhach = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.hoten = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.sogiayto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dienthoai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dia_chi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.khachchinh = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.makh = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.capnhat = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtgiamtru = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel11 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.grbdathanhtoan = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtthanhtoantruoc = New DevComponents.Editors.IntegerInput()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtdathanhtoan = New DevComponents.Editors.IntegerInput()
        Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnaddkhach = New DevComponents.DotNetBar.ButtonX()
        Me.tabchothue = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.dgv_ban_hang = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ma_dich_vu = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ten_dich_vu = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.so_luong = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.don_vi = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.don_gia = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.thanh_tien = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.soluong2 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.cbmakho = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.tonkho = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.sanpham = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.giavondgv = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.cl = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tabdichvu = New DevComponents.DotNetBar.SuperTabItem()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnthemhangmoi = New DevComponents.DotNetBar.ButtonX()
        Me.dgvkho = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.SuperTabStrip1 = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.cbloaikho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtTenPhong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtLoai_phong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.DataGridViewButtonXColumn2 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.txtphuthu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvkhach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel4.SuspendLayout()
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel11.SuspendLayout()
        Me.grbdathanhtoan.SuspendLayout()
        CType(Me.txtthanhtoantruoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdathanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel9.SuspendLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel6.SuspendLayout()
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel7.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.cbbnhomphong)
        Me.GroupPanel3.Controls.Add(Me.btnluu)
        Me.GroupPanel3.Controls.Add(Me.btnthoat)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel3.DrawTitleBox = False
        Me.GroupPanel3.Location = New System.Drawing.Point(0, 516)
        Me.GroupPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.ShowFocusRectangle = True
        Me.GroupPanel3.Size = New System.Drawing.Size(526, 45)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorGradientType = DevComponents.DotNetBar.eGradientType.Radial
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel3.Style.BorderLightGradientAngle = 0
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 7
        '
        'cbbnhomphong
        '
        Me.cbbnhomphong.DisplayMember = "Text"
        Me.cbbnhomphong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbnhomphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbnhomphong.FormattingEnabled = True
        Me.cbbnhomphong.ItemHeight = 17
        Me.cbbnhomphong.Location = New System.Drawing.Point(3, 9)
        Me.cbbnhomphong.Name = "cbbnhomphong"
        Me.cbbnhomphong.Size = New System.Drawing.Size(120, 23)
        Me.cbbnhomphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnhomphong.TabIndex = 187
        Me.cbbnhomphong.WatermarkText = "Tên đoàn"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(309, 4)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(119, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 5
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(434, 4)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(85, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 4
        Me.btnthoat.Text = "Thoát"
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
        Me.tb.Location = New System.Drawing.Point(0, 500)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(267, 45)
        Me.tb.TabIndex = 186
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        Me.tb.WordWrap = True
        '
        'txtlydo
        '
        Me.txtlydo.Location = New System.Drawing.Point(99, 36)
        Me.txtlydo.Multiline = True
        Me.txtlydo.Name = "txtlydo"
        Me.txtlydo.Size = New System.Drawing.Size(403, 40)
        Me.txtlydo.TabIndex = 75
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(3, 36)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(90, 19)
        Me.LabelX6.TabIndex = 78
        Me.LabelX6.Text = "Ghi chú"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.txtphuthu.Increment = 3
        Me.txtphuthu.InputMouseWheelEnabled = False
        Me.txtphuthu.Location = New System.Drawing.Point(99, 7)
        Me.txtphuthu.MouseWheelValueChangeEnabled = False
        Me.txtphuthu.Name = "txtphuthu"
        Me.txtphuthu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtphuthu.Size = New System.Drawing.Size(136, 23)
        Me.txtphuthu.TabIndex = 91
        Me.txtphuthu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtphuthu.WatermarkText = "đ"
        '
        'LabelX28
        '
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX28.Location = New System.Drawing.Point(241, 10)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(109, 19)
        Me.LabelX28.TabIndex = 85
        Me.LabelX28.Text = "Giảm trừ"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(6, 11)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(87, 19)
        Me.LabelX7.TabIndex = 83
        Me.LabelX7.Text = "Phụ thu"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Enabled = False
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(3, 31)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(59, 19)
        Me.LabelX8.TabIndex = 80
        Me.LabelX8.Text = "Đã đặt"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ckbinphieuthu
        '
        '
        '
        '
        Me.ckbinphieuthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbinphieuthu.Location = New System.Drawing.Point(206, 2)
        Me.ckbinphieuthu.Name = "ckbinphieuthu"
        Me.ckbinphieuthu.Size = New System.Drawing.Size(13, 23)
        Me.ckbinphieuthu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbinphieuthu, New DevComponents.DotNetBar.SuperTooltipInfo("In phiếu thu", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003))
        Me.ckbinphieuthu.TabIndex = 157
        '
        'ckbinchitiet
        '
        Me.ckbinchitiet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbinchitiet.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.ckbinchitiet.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbinchitiet.Location = New System.Drawing.Point(467, 265)
        Me.ckbinchitiet.Name = "ckbinchitiet"
        Me.ckbinchitiet.Size = New System.Drawing.Size(59, 23)
        Me.ckbinchitiet.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbinchitiet, New DevComponents.DotNetBar.SuperTooltipInfo("In phiếu thu", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003))
        Me.ckbinchitiet.TabIndex = 158
        Me.ckbinchitiet.Text = "In order"
        '
        'dgvkhach
        '
        Me.dgvkhach.AllowUserToDeleteRows = False
        Me.dgvkhach.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkhach.BackgroundColor = System.Drawing.Color.White
        Me.dgvkhach.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkhach.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvkhach.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvkhach.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.hoten, Me.sogiayto, Me.dienthoai, Me.dia_chi, Me.khachchinh, Me.makh, Me.capnhat})
        Me.dgvkhach.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvkhach.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvkhach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkhach.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkhach.Location = New System.Drawing.Point(0, 0)
        Me.dgvkhach.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvkhach.Name = "dgvkhach"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkhach.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvkhach.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkhach.RowTemplate.Height = 30
        Me.dgvkhach.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkhach.Size = New System.Drawing.Size(526, 314)
        Me.dgvkhach.TabIndex = 0
        '
        'xoa
        '
        Me.xoa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xoa.FillWeight = 30.0!
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xoa.Text = Nothing
        Me.xoa.Width = 30
        '
        'hoten
        '
        Me.hoten.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.hoten.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.hoten.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.hoten.DisplayMember = "Text"
        Me.hoten.DropDownHeight = 106
        Me.hoten.DropDownWidth = 121
        Me.hoten.FillWeight = 86.56228!
        Me.hoten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hoten.HeaderText = "Họ Tên"
        Me.hoten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.hoten.IntegralHeight = False
        Me.hoten.ItemHeight = 15
        Me.hoten.Name = "hoten"
        Me.hoten.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.hoten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hoten.Width = 150
        '
        'sogiayto
        '
        Me.sogiayto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.sogiayto.HeaderText = "Số giấy tờ"
        Me.sogiayto.Name = "sogiayto"
        Me.sogiayto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sogiayto.Width = 124
        '
        'dienthoai
        '
        Me.dienthoai.FillWeight = 86.56228!
        Me.dienthoai.HeaderText = "Điện thoại"
        Me.dienthoai.Name = "dienthoai"
        Me.dienthoai.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dia_chi
        '
        Me.dia_chi.FillWeight = 86.56228!
        Me.dia_chi.HeaderText = "Địa Chỉ"
        Me.dia_chi.Name = "dia_chi"
        Me.dia_chi.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'khachchinh
        '
        Me.khachchinh.HeaderText = "KC"
        Me.khachchinh.Name = "khachchinh"
        Me.khachchinh.ToolTipText = "Chọn khách để in ra hóa đơn"
        '
        'makh
        '
        '
        '
        '
        Me.makh.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.makh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.makh.HeaderText = "Mã KH"
        Me.makh.Name = "makh"
        Me.makh.Visible = False
        '
        'capnhat
        '
        '
        '
        '
        Me.capnhat.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.capnhat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.capnhat.HeaderText = "cap nhat"
        Me.capnhat.Name = "capnhat"
        Me.capnhat.Visible = False
        '
        'GroupPanel4
        '
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.txtgiamtru)
        Me.GroupPanel4.Controls.Add(Me.GroupPanel11)
        Me.GroupPanel4.Controls.Add(Me.txtlydo)
        Me.GroupPanel4.Controls.Add(Me.txtphuthu)
        Me.GroupPanel4.Controls.Add(Me.LabelX6)
        Me.GroupPanel4.Controls.Add(Me.LabelX7)
        Me.GroupPanel4.Controls.Add(Me.LabelX28)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel4.DrawTitleBox = False
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 357)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(526, 159)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 20
        Me.GroupPanel4.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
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
        Me.txtgiamtru.Location = New System.Drawing.Point(356, 7)
        Me.txtgiamtru.Name = "txtgiamtru"
        Me.txtgiamtru.Size = New System.Drawing.Size(147, 23)
        Me.txtgiamtru.TabIndex = 97
        Me.txtgiamtru.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtgiamtru.WatermarkText = "đ"
        '
        'GroupPanel11
        '
        Me.GroupPanel11.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel11.Controls.Add(Me.grbdathanhtoan)
        Me.GroupPanel11.Controls.Add(Me.GroupPanel9)
        Me.GroupPanel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel11.Location = New System.Drawing.Point(0, 86)
        Me.GroupPanel11.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel11.Name = "GroupPanel11"
        Me.GroupPanel11.Size = New System.Drawing.Size(526, 72)
        '
        '
        '
        Me.GroupPanel11.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel11.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel11.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel11.Style.BorderGradientAngle = 0
        Me.GroupPanel11.Style.CornerDiameter = 0
        Me.GroupPanel11.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.Style.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel11.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel11.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel11.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel11.TabIndex = 94
        '
        'grbdathanhtoan
        '
        Me.grbdathanhtoan.CanvasColor = System.Drawing.SystemColors.Control
        Me.grbdathanhtoan.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grbdathanhtoan.Controls.Add(Me.ckbinphieuthu)
        Me.grbdathanhtoan.Controls.Add(Me.cbbngoaite)
        Me.grbdathanhtoan.Controls.Add(Me.txtthanhtoantruoc)
        Me.grbdathanhtoan.Controls.Add(Me.LabelX13)
        Me.grbdathanhtoan.Controls.Add(Me.txtdathanhtoan)
        Me.grbdathanhtoan.Controls.Add(Me.LabelX8)
        Me.grbdathanhtoan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbdathanhtoan.Location = New System.Drawing.Point(297, 0)
        Me.grbdathanhtoan.Name = "grbdathanhtoan"
        Me.grbdathanhtoan.Size = New System.Drawing.Size(229, 72)
        '
        '
        '
        Me.grbdathanhtoan.Style.BackColor = System.Drawing.Color.Transparent
        Me.grbdathanhtoan.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grbdathanhtoan.Style.BackColorGradientAngle = 90
        Me.grbdathanhtoan.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.grbdathanhtoan.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grbdathanhtoan.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.grbdathanhtoan.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.grbdathanhtoan.Style.BorderRightWidth = 1
        Me.grbdathanhtoan.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.grbdathanhtoan.Style.BorderTopWidth = 1
        Me.grbdathanhtoan.Style.CornerDiameter = 4
        Me.grbdathanhtoan.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grbdathanhtoan.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grbdathanhtoan.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grbdathanhtoan.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grbdathanhtoan.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grbdathanhtoan.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grbdathanhtoan.TabIndex = 84
        Me.grbdathanhtoan.Text = "Đặt tiền"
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
        Me.cbbngoaite.Location = New System.Drawing.Point(147, 3)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.PopupCloseButtonVisible = False
        Me.cbbngoaite.PreservePopupSize = False
        Me.cbbngoaite.PreventEnterBeep = True
        Me.cbbngoaite.Size = New System.Drawing.Size(53, 23)
        Me.cbbngoaite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbngoaite.TabIndex = 156
        '
        'txtthanhtoantruoc
        '
        '
        '
        '
        Me.txtthanhtoantruoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthanhtoantruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthanhtoantruoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthanhtoantruoc.DisplayFormat = "#,### đ"
        Me.txtthanhtoantruoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthanhtoantruoc.Increment = 3
        Me.txtthanhtoantruoc.InputMouseWheelEnabled = False
        Me.txtthanhtoantruoc.Location = New System.Drawing.Point(68, 3)
        Me.txtthanhtoantruoc.MouseWheelValueChangeEnabled = False
        Me.txtthanhtoantruoc.Name = "txtthanhtoantruoc"
        Me.txtthanhtoantruoc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtthanhtoantruoc.Size = New System.Drawing.Size(73, 23)
        Me.txtthanhtoantruoc.TabIndex = 155
        Me.txtthanhtoantruoc.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtthanhtoantruoc.WatermarkText = "đ"
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(7, 6)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(55, 19)
        Me.LabelX13.TabIndex = 99
        Me.LabelX13.Text = "Đặt tiền"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtdathanhtoan
        '
        '
        '
        '
        Me.txtdathanhtoan.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtdathanhtoan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdathanhtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdathanhtoan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdathanhtoan.DisplayFormat = "#,### đ"
        Me.txtdathanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdathanhtoan.Increment = 3
        Me.txtdathanhtoan.InputMouseWheelEnabled = False
        Me.txtdathanhtoan.IsInputReadOnly = True
        Me.txtdathanhtoan.Location = New System.Drawing.Point(68, 29)
        Me.txtdathanhtoan.MouseWheelValueChangeEnabled = False
        Me.txtdathanhtoan.Name = "txtdathanhtoan"
        Me.txtdathanhtoan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdathanhtoan.Size = New System.Drawing.Size(132, 23)
        Me.txtdathanhtoan.TabIndex = 98
        Me.txtdathanhtoan.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtdathanhtoan.WatermarkText = "đ"
        '
        'GroupPanel9
        '
        Me.GroupPanel9.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel9.Controls.Add(Me.dtp2)
        Me.GroupPanel9.Controls.Add(Me.dtp1)
        Me.GroupPanel9.Controls.Add(Me.LabelX10)
        Me.GroupPanel9.Controls.Add(Me.LabelX9)
        Me.GroupPanel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel9.DrawTitleBox = False
        Me.GroupPanel9.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(297, 72)
        '
        '
        '
        Me.GroupPanel9.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel9.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel9.Style.BackColorGradientAngle = 90
        Me.GroupPanel9.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel9.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel9.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel9.Style.BorderLeftWidth = 1
        Me.GroupPanel9.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel9.Style.BorderRightWidth = 1
        Me.GroupPanel9.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel9.Style.BorderTopWidth = 1
        Me.GroupPanel9.Style.CornerDiameter = 4
        Me.GroupPanel9.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel9.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel9.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel9.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel9.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel9.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel9.TabIndex = 83
        Me.GroupPanel9.Text = "Thời gian sử dụng"
        '
        'dtp2
        '
        Me.dtp2.AllowEmptyState = False
        '
        '
        '
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(156, 29)
        '
        '
        '
        Me.dtp2.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtp2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtp2.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp2.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtp2.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.TodayButtonVisible = True
        Me.dtp2.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp2.Name = "dtp2"
        Me.dtp2.ShowUpDown = True
        Me.dtp2.Size = New System.Drawing.Size(134, 23)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp2.TabIndex = 230
        Me.dtp2.Value = New Date(2016, 11, 16, 23, 42, 4, 478)
        '
        'dtp1
        '
        Me.dtp1.AllowEmptyState = False
        '
        '
        '
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp1.Enabled = False
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(156, 3)
        '
        '
        '
        Me.dtp1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtp1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtp1.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtp1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.TodayButtonVisible = True
        Me.dtp1.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp1.Name = "dtp1"
        Me.dtp1.ShowUpDown = True
        Me.dtp1.Size = New System.Drawing.Size(134, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp1.TabIndex = 229
        Me.dtp1.Value = New Date(2016, 11, 16, 23, 42, 4, 554)
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(8, 29)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(139, 19)
        Me.LabelX10.TabIndex = 79
        Me.LabelX10.Text = "Thời điểm dự kiến trả"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(9, 4)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(132, 19)
        Me.LabelX9.TabIndex = 78
        Me.LabelX9.Text = "Thời điểm nhận bàn"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'SuperTabControl1
        '
        '
        '
        '
        '
        '
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 43)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(526, 314)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.SuperTabControl1.TabIndex = 86
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabdichvu, Me.tabchothue})
        Me.SuperTabControl1.TabVerticalSpacing = 5
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.btnaddkhach)
        Me.SuperTabControlPanel2.Controls.Add(Me.dgvkhach)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(526, 314)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.tabchothue
        '
        'btnaddkhach
        '
        Me.btnaddkhach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnaddkhach.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnaddkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnaddkhach.Image = My.Resources.Resources.add
        Me.btnaddkhach.Location = New System.Drawing.Point(479, 257)
        Me.btnaddkhach.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnaddkhach.Name = "btnaddkhach"
        Me.btnaddkhach.Size = New System.Drawing.Size(37, 29)
        Me.btnaddkhach.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnaddkhach.TabIndex = 96
        '
        'tabchothue
        '
        Me.tabchothue.AttachedControl = Me.SuperTabControlPanel2
        Me.tabchothue.GlobalItem = False
        Me.tabchothue.Name = "tabchothue"
        Me.tabchothue.Text = "Khách hàng"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.ckbinchitiet)
        Me.SuperTabControlPanel1.Controls.Add(Me.dgv_ban_hang)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(526, 287)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tabdichvu
        '
        'dgv_ban_hang
        '
        Me.dgv_ban_hang.AllowUserToAddRows = False
        Me.dgv_ban_hang.AllowUserToDeleteRows = False
        Me.dgv_ban_hang.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_ban_hang.BackgroundColor = System.Drawing.Color.White
        Me.dgv_ban_hang.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_ban_hang.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgv_ban_hang.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_ban_hang.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ma_dich_vu, Me.ten_dich_vu, Me.so_luong, Me.don_vi, Me.don_gia, Me.thanh_tien, Me.soluong2, Me.cbmakho, Me.DataGridViewButtonXColumn1, Me.tonkho, Me.sanpham, Me.giavondgv, Me.cl})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_ban_hang.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgv_ban_hang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_ban_hang.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv_ban_hang.Location = New System.Drawing.Point(0, 0)
        Me.dgv_ban_hang.MultiSelect = False
        Me.dgv_ban_hang.Name = "dgv_ban_hang"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_ban_hang.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgv_ban_hang.RowHeadersVisible = False
        Me.dgv_ban_hang.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv_ban_hang.RowTemplate.Height = 30
        Me.dgv_ban_hang.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_ban_hang.Size = New System.Drawing.Size(526, 287)
        Me.dgv_ban_hang.TabIndex = 85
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.ten_dich_vu.DefaultCellStyle = DataGridViewCellStyle3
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
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.Khaki
        Me.so_luong.DefaultCellStyle = DataGridViewCellStyle15
        Me.so_luong.DisplayFormat = "#,##0.###"
        Me.so_luong.HeaderText = "Số Lượng"
        Me.so_luong.Increment = 1
        Me.so_luong.Name = "so_luong"
        Me.so_luong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'don_vi
        '
        Me.don_vi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.don_vi.DefaultCellStyle = DataGridViewCellStyle10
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
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        Me.don_gia.DefaultCellStyle = DataGridViewCellStyle14
        Me.don_gia.DisplayFormat = "#,###"
        Me.don_gia.HeaderText = "Đơn Giá"
        Me.don_gia.Increment = 1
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
        Me.thanh_tien.HeaderText = "Thành Tiền"
        Me.thanh_tien.Increment = 1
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
        Me.soluong2.Increment = 1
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
        Me.DataGridViewButtonXColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewButtonXColumn1.HeaderText = "Trả lại"
        Me.DataGridViewButtonXColumn1.Image = CType(resources.GetObject("DataGridViewButtonXColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.ReadOnly = True
        Me.DataGridViewButtonXColumn1.Text = Nothing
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
        Me.sanpham.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sanpham.Visible = False
        '
        'giavondgv
        '
        '
        '
        '
        Me.giavondgv.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.giavondgv.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.giavondgv.HeaderText = "giavon"
        Me.giavondgv.Name = "giavondgv"
        Me.giavondgv.Visible = False
        '
        'cl
        '
        Me.cl.HeaderText = "chủng loại"
        Me.cl.Name = "cl"
        Me.cl.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cl.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cl.Visible = False
        '
        'tabdichvu
        '
        Me.tabdichvu.AttachedControl = Me.SuperTabControlPanel1
        Me.tabdichvu.GlobalItem = False
        Me.tabdichvu.Name = "tabdichvu"
        Me.tabdichvu.Text = "Dịch vụ "
        '
        'GroupPanel6
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.btnthemhangmoi)
        Me.GroupPanel6.Controls.Add(Me.dgvkho)
        Me.GroupPanel6.Controls.Add(Me.tb)
        Me.GroupPanel6.Controls.Add(Me.SuperTabStrip1)
        Me.GroupPanel6.Controls.Add(Me.cbloaikho)
        Me.GroupPanel6.Controls.Add(Me.txttimkiem)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel6.DrawTitleBox = False
        Me.GroupPanel6.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(268, 561)
        '
        '
        '
        Me.GroupPanel6.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 85
        Me.GroupPanel6.Text = "Cập nhật dịch vụ"
        '
        'btnthemhangmoi
        '
        Me.btnthemhangmoi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthemhangmoi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnthemhangmoi.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnthemhangmoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthemhangmoi.Image = My.Resources.Resources.add
        Me.btnthemhangmoi.Location = New System.Drawing.Point(10, 465)
        Me.btnthemhangmoi.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnthemhangmoi.Name = "btnthemhangmoi"
        Me.btnthemhangmoi.Size = New System.Drawing.Size(37, 29)
        Me.btnthemhangmoi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthemhangmoi.TabIndex = 202
        Me.btnthemhangmoi.Tooltip = "Thêm mặt hàng mới"
        '
        'dgvkho
        '
        Me.dgvkho.AllowUserToAddRows = False
        Me.dgvkho.AllowUserToDeleteRows = False
        Me.dgvkho.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkho.BackgroundColor = System.Drawing.Color.White
        Me.dgvkho.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkho.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvkho.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvkho.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvkho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkho.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkho.Location = New System.Drawing.Point(0, 78)
        Me.dgvkho.Name = "dgvkho"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkho.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvkho.RowHeadersVisible = False
        Me.dgvkho.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkho.RowTemplate.Height = 30
        Me.dgvkho.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkho.Size = New System.Drawing.Size(267, 422)
        Me.dgvkho.TabIndex = 201
        '
        'SuperTabStrip1
        '
        Me.SuperTabStrip1.AutoSelectAttachedControl = False
        Me.SuperTabStrip1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SuperTabStrip1.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.SuperTabStrip1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabStrip1.ControlBox.MenuBox.Name = ""
        Me.SuperTabStrip1.ControlBox.Name = ""
        Me.SuperTabStrip1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabStrip1.ControlBox.MenuBox, Me.SuperTabStrip1.ControlBox.CloseBox})
        Me.SuperTabStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SuperTabStrip1.Location = New System.Drawing.Point(0, 50)
        Me.SuperTabStrip1.Name = "SuperTabStrip1"
        Me.SuperTabStrip1.ReorderTabsEnabled = True
        Me.SuperTabStrip1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SuperTabStrip1.SelectedTabIndex = 0
        Me.SuperTabStrip1.Size = New System.Drawing.Size(267, 28)
        Me.SuperTabStrip1.TabCloseButtonHot = Nothing
        Me.SuperTabStrip1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.SuperTabStrip1.TabIndex = 199
        Me.SuperTabStrip1.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.MultiLine
        Me.SuperTabStrip1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1})
        Me.SuperTabStrip1.TabVerticalSpacing = 5
        Me.SuperTabStrip1.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Tất cả"
        '
        'cbloaikho
        '
        Me.cbloaikho.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbloaikho.DisplayMember = "Text"
        Me.cbloaikho.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbloaikho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbloaikho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbloaikho.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbloaikho.FormattingEnabled = True
        Me.cbloaikho.ItemHeight = 17
        Me.cbloaikho.Items.AddRange(New Object() {Me.ComboItem3, Me.ComboItem4})
        Me.cbloaikho.Location = New System.Drawing.Point(0, 27)
        Me.cbloaikho.Name = "cbloaikho"
        Me.cbloaikho.Size = New System.Drawing.Size(267, 23)
        Me.cbloaikho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbloaikho.TabIndex = 198
        Me.cbloaikho.WatermarkText = "Chọn kho"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "In nhiệt"
        Me.ComboItem3.Value = "0"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "In thường"
        Me.ComboItem4.Value = "1"
        '
        'txttimkiem
        '
        Me.txttimkiem.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttimkiem.Border.Class = "TextBoxBorder"
        Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem.Dock = System.Windows.Forms.DockStyle.Top
        Me.txttimkiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimkiem.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem.Location = New System.Drawing.Point(0, 0)
        Me.txttimkiem.Margin = New System.Windows.Forms.Padding(0)
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.PreventEnterBeep = True
        Me.txttimkiem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttimkiem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txttimkiem.Size = New System.Drawing.Size(267, 27)
        Me.txttimkiem.TabIndex = 6
        Me.txttimkiem.WatermarkImage = My.Resources.Resources.search
        '
        'GroupPanel7
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.SuperTabControl1)
        Me.GroupPanel7.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel7.Controls.Add(Me.GroupPanel1)
        Me.GroupPanel7.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel7.Location = New System.Drawing.Point(268, 0)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(526, 561)
        '
        '
        '
        Me.GroupPanel7.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.TabIndex = 86
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtTenPhong)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.txtLoai_phong)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(526, 43)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 67
        Me.GroupPanel1.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        '
        'txtTenPhong
        '
        '
        '
        '
        Me.txtTenPhong.Border.Class = "TextBoxBorder"
        Me.txtTenPhong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTenPhong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtTenPhong.Location = New System.Drawing.Point(121, 7)
        Me.txtTenPhong.Name = "txtTenPhong"
        Me.txtTenPhong.ReadOnly = True
        Me.txtTenPhong.Size = New System.Drawing.Size(114, 23)
        Me.txtTenPhong.TabIndex = 63
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(2, 11)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(113, 19)
        Me.LabelX2.TabIndex = 59
        Me.LabelX2.Text = "Tên bàn"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(241, 11)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(149, 19)
        Me.LabelX4.TabIndex = 61
        Me.LabelX4.Text = "Loại bàn"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtLoai_phong
        '
        '
        '
        '
        Me.txtLoai_phong.Border.Class = "TextBoxBorder"
        Me.txtLoai_phong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLoai_phong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtLoai_phong.Location = New System.Drawing.Point(396, 7)
        Me.txtLoai_phong.Name = "txtLoai_phong"
        Me.txtLoai_phong.ReadOnly = True
        Me.txtLoai_phong.Size = New System.Drawing.Size(125, 23)
        Me.txtLoai_phong.TabIndex = 64
        '
        'DataGridViewButtonXColumn2
        '
        Me.DataGridViewButtonXColumn2.FillWeight = 30.0!
        Me.DataGridViewButtonXColumn2.HeaderText = "Xóa"
        Me.DataGridViewButtonXColumn2.Image = CType(resources.GetObject("DataGridViewButtonXColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn2.Name = "DataGridViewButtonXColumn2"
        Me.DataGridViewButtonXColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonXColumn2.Text = Nothing
        Me.DataGridViewButtonXColumn2.Width = 36
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.FillWeight = 30.0!
        Me.DataGridViewImageColumn1.HeaderText = "Xóa"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 33
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.FillWeight = 30.0!
        Me.DataGridViewImageColumn2.HeaderText = "Sửa"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.edit
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Width = 33
        '
        'frmnhanbancafe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(794, 561)
        Me.Controls.Add(Me.GroupPanel7)
        Me.Controls.Add(Me.GroupPanel6)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(810, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(810, 600)
        Me.Name = "frmnhanbancafe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Khách vào bàn"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.txtphuthu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvkhach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel11.ResumeLayout(False)
        Me.grbdathanhtoan.ResumeLayout(False)
        CType(Me.txtthanhtoantruoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdathanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel9.ResumeLayout(False)
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
