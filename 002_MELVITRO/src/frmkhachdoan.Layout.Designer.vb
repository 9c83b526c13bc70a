Partial Class frmkhachdoan
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Controls Designer
    'It can be modified using the Controls Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmkhachdoan))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvthemphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.maphong = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.chon = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.trangthai2 = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.mathuephong2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tl = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbboquadatphong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cbchon = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtextra = New DevComponents.Editors.IntegerInput()
        Me.txtnoibo = New DevComponents.Editors.IntegerInput()
        Me.txttreem = New DevComponents.Editors.IntegerInput()
        Me.txtnguoilon = New DevComponents.Editors.IntegerInput()
        Me.txtttkhach = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.txttencty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.txtmausac = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtmabooking = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.clmausac = New DevComponents.DotNetBar.ColorPickerButton()
        Me.btnchuyencoc = New DevComponents.DotNetBar.ButtonX()
        Me.cbnguon = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtdadat = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtdatcoc = New DevComponents.Editors.IntegerInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtdienthoai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbtenkh = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtdiachi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtnghenghiep = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.cbtendoan = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.txtghichu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.cbmaphong = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.tinhtrang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.trangthai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.otrongdoan = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.dathuephong = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.thaotac = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.batdau = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.dukientra = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.mathuephong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tl2 = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnnhantatca = New DevComponents.DotNetBar.ButtonX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dgvthemphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel7.SuspendLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel4.SuspendLayout()
        CType(Me.txtextra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnoibo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdadat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel6.SuspendLayout()
        Me.SuspendLayout()
        'GroupPanel2
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.dgvthemphong)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel7)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(259, 561)
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 195
        Me.GroupPanel2.Text = "Thêm, gộp phòng đoàn"
        'dgvthemphong
        Me.dgvthemphong.AllowUserToAddRows = False
        Me.dgvthemphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvthemphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvthemphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvthemphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvthemphong.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvthemphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvthemphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvthemphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.maphong, Me.chon, Me.trangthai2, Me.mathuephong2, Me.tl})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvthemphong.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvthemphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvthemphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvthemphong.Location = New System.Drawing.Point(0, 125)
        Me.dgvthemphong.MultiSelect = False
        Me.dgvthemphong.Name = "dgvthemphong"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvthemphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvthemphong.RowHeadersVisible = False
        Me.dgvthemphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvthemphong.RowTemplate.Height = 30
        Me.dgvthemphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvthemphong.Size = New System.Drawing.Size(257, 419)
        Me.dgvthemphong.TabIndex = 198
        'maphong
        Me.maphong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.maphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.maphong.HeaderText = "Mã phòng"
        Me.maphong.Name = "maphong"
        Me.maphong.ReadOnly = True
        Me.maphong.Visible = False
        'chon
        Me.chon.HeaderText = "Chọn phòng"
        Me.chon.Image = CType(resources.GetObject("chon.Image"), System.Drawing.Image)
        Me.chon.Name = "chon"
        Me.chon.ReadOnly = True
        Me.chon.Text = Nothing
        'trangthai2
        Me.trangthai2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.trangthai2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.trangthai2.HeaderText = "Trạng thái"
        Me.trangthai2.Name = "trangthai2"
        Me.trangthai2.ReadOnly = True
        Me.trangthai2.Visible = False
        'mathuephong2
        Me.mathuephong2.HeaderText = "ma thue phong"
        Me.mathuephong2.Name = "mathuephong2"
        Me.mathuephong2.Visible = False
        'tl
        Me.tl.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tl.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tl.HeaderText = "theloai"
        Me.tl.Name = "tl"
        Me.tl.Visible = False
        'GroupPanel7
        Me.GroupPanel7.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.cbboquadatphong)
        Me.GroupPanel7.Controls.Add(Me.LabelX6)
        Me.GroupPanel7.Controls.Add(Me.LabelX5)
        Me.GroupPanel7.Controls.Add(Me.LabelX1)
        Me.GroupPanel7.Controls.Add(Me.dtp2)
        Me.GroupPanel7.Controls.Add(Me.dtp1)
        Me.GroupPanel7.Controls.Add(Me.cbchon)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(257, 125)
        Me.GroupPanel7.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel7.Style.BorderBottomWidth = 1
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeftWidth = 1
        Me.GroupPanel7.Style.BorderRightWidth = 1
        Me.GroupPanel7.Style.BorderTopWidth = 1
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.TabIndex = 199
        'cbboquadatphong
        Me.cbboquadatphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cbboquadatphong.Checked = True
        Me.cbboquadatphong.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbboquadatphong.CheckValue = "Y"
        Me.cbboquadatphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbboquadatphong.Location = New System.Drawing.Point(22, 93)
        Me.cbboquadatphong.Name = "cbboquadatphong"
        Me.cbboquadatphong.Size = New System.Drawing.Size(217, 23)
        Me.cbboquadatphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbboquadatphong.TabIndex = 235
        Me.cbboquadatphong.Text = "Chỉ các phòng chưa có đặt phòng"
        'LabelX6
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(71, 65)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(27, 19)
        Me.LabelX6.TabIndex = 234
        Me.LabelX6.Text = "đến"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX5
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(19, 36)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(79, 19)
        Me.LabelX5.TabIndex = 233
        Me.LabelX5.Text = "Thời gian từ"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX1
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(5, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(93, 19)
        Me.LabelX1.TabIndex = 232
        Me.LabelX1.Text = "Chọn thao tác"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        'dtp2
        Me.dtp2.AllowEmptyState = False
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(104, 63)
        Me.dtp2.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dtp2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtp2.MonthCalendar.ClearButtonVisible = True
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtp2.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp2.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtp2.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.TodayButtonVisible = True
        Me.dtp2.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp2.Name = "dtp2"
        Me.dtp2.ShowUpDown = True
        Me.dtp2.Size = New System.Drawing.Size(146, 23)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp2.TabIndex = 231
        Me.dtp2.Value = New Date(2017, 4, 30, 22, 7, 18, 958)
        'dtp1
        Me.dtp1.AllowEmptyState = False
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(104, 34)
        Me.dtp1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dtp1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtp1.MonthCalendar.ClearButtonVisible = True
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtp1.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtp1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.TodayButtonVisible = True
        Me.dtp1.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp1.Name = "dtp1"
        Me.dtp1.ShowUpDown = True
        Me.dtp1.Size = New System.Drawing.Size(146, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp1.TabIndex = 230
        Me.dtp1.Value = New Date(2017, 4, 30, 22, 7, 19, 19)
        'cbchon
        Me.cbchon.DisplayMember = "Text"
        Me.cbchon.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbchon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbchon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbchon.FormattingEnabled = True
        Me.cbchon.ItemHeight = 17
        Me.cbchon.Location = New System.Drawing.Point(104, 5)
        Me.cbchon.Name = "cbchon"
        Me.cbchon.Size = New System.Drawing.Size(146, 23)
        Me.cbchon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbchon.TabIndex = 0
        'GroupPanel4
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.txtextra)
        Me.GroupPanel4.Controls.Add(Me.txtnoibo)
        Me.GroupPanel4.Controls.Add(Me.txttreem)
        Me.GroupPanel4.Controls.Add(Me.txtnguoilon)
        Me.GroupPanel4.Controls.Add(Me.txtttkhach)
        Me.GroupPanel4.Controls.Add(Me.LabelX23)
        Me.GroupPanel4.Controls.Add(Me.txttencty)
        Me.GroupPanel4.Controls.Add(Me.LabelX22)
        Me.GroupPanel4.Controls.Add(Me.txtmausac)
        Me.GroupPanel4.Controls.Add(Me.LabelX15)
        Me.GroupPanel4.Controls.Add(Me.txtmabooking)
        Me.GroupPanel4.Controls.Add(Me.LabelX9)
        Me.GroupPanel4.Controls.Add(Me.clmausac)
        Me.GroupPanel4.Controls.Add(Me.btnchuyencoc)
        Me.GroupPanel4.Controls.Add(Me.cbnguon)
        Me.GroupPanel4.Controls.Add(Me.LabelX13)
        Me.GroupPanel4.Controls.Add(Me.txtdadat)
        Me.GroupPanel4.Controls.Add(Me.LabelX4)
        Me.GroupPanel4.Controls.Add(Me.cbbngoaite)
        Me.GroupPanel4.Controls.Add(Me.txtdatcoc)
        Me.GroupPanel4.Controls.Add(Me.LabelX2)
        Me.GroupPanel4.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel4.Controls.Add(Me.cbtendoan)
        Me.GroupPanel4.Controls.Add(Me.LabelX10)
        Me.GroupPanel4.Controls.Add(Me.txtghichu)
        Me.GroupPanel4.Controls.Add(Me.LabelX3)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel4.DrawTitleBox = False
        Me.GroupPanel4.Location = New System.Drawing.Point(259, 0)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(728, 177)
        Me.GroupPanel4.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 196
        Me.GroupPanel4.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Right
        'txtextra
        Me.txtextra.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtextra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtextra.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtextra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtextra.Location = New System.Drawing.Point(391, 147)
        Me.txtextra.Name = "txtextra"
        Me.txtextra.ShowUpDown = True
        Me.txtextra.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtextra, New DevComponents.DotNetBar.SuperTooltipInfo("Số giường phụ", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.txtextra.TabIndex = 233
        'txtnoibo
        Me.txtnoibo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnoibo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnoibo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnoibo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnoibo.Location = New System.Drawing.Point(342, 147)
        Me.txtnoibo.Name = "txtnoibo"
        Me.txtnoibo.ShowUpDown = True
        Me.txtnoibo.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtnoibo, New DevComponents.DotNetBar.SuperTooltipInfo("Nội bộ", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.txtnoibo.TabIndex = 232
        'txttreem
        Me.txttreem.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttreem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttreem.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttreem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttreem.Location = New System.Drawing.Point(293, 147)
        Me.txttreem.Name = "txttreem"
        Me.txttreem.ShowUpDown = True
        Me.txttreem.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txttreem, New DevComponents.DotNetBar.SuperTooltipInfo("Số trẻ em", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.txttreem.TabIndex = 231
        'txtnguoilon
        Me.txtnguoilon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnguoilon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnguoilon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnguoilon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnguoilon.Location = New System.Drawing.Point(244, 147)
        Me.txtnguoilon.Name = "txtnguoilon"
        Me.txtnguoilon.ShowUpDown = True
        Me.txtnguoilon.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtnguoilon, New DevComponents.DotNetBar.SuperTooltipInfo("Số người lớn", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.txtnguoilon.TabIndex = 230
        'txtttkhach
        Me.txtttkhach.Border.Class = "TextBoxBorder"
        Me.txtttkhach.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtttkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtttkhach.Location = New System.Drawing.Point(86, 148)
        Me.txtttkhach.Name = "txtttkhach"
        Me.txtttkhach.Size = New System.Drawing.Size(138, 23)
        Me.txtttkhach.TabIndex = 229
        'LabelX23
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(6, 148)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(75, 23)
        Me.LabelX23.TabIndex = 228
        Me.LabelX23.Text = "TT khách"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        'txttencty
        Me.txttencty.Border.Class = "TextBoxBorder"
        Me.txttencty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttencty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttencty.Location = New System.Drawing.Point(86, 122)
        Me.txttencty.Name = "txttencty"
        Me.txttencty.Size = New System.Drawing.Size(138, 23)
        Me.txttencty.TabIndex = 227
        'LabelX22
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(6, 125)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(75, 19)
        Me.LabelX22.TabIndex = 226
        Me.LabelX22.Text = "Tên Cty"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        'txtmausac
        Me.txtmausac.Border.Class = "TextBoxBorder"
        Me.txtmausac.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmausac.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmausac.Location = New System.Drawing.Point(369, 37)
        Me.txtmausac.Name = "txtmausac"
        Me.txtmausac.ReadOnly = True
        Me.txtmausac.Size = New System.Drawing.Size(78, 23)
        Me.txtmausac.TabIndex = 211
        'LabelX15
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(236, 39)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(85, 19)
        Me.LabelX15.TabIndex = 210
        Me.LabelX15.Text = "Màu sắc"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        'txtmabooking
        Me.txtmabooking.Border.Class = "TextBoxBorder"
        Me.txtmabooking.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmabooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmabooking.Location = New System.Drawing.Point(327, 8)
        Me.txtmabooking.Name = "txtmabooking"
        Me.txtmabooking.Size = New System.Drawing.Size(120, 23)
        Me.txtmabooking.TabIndex = 209
        'LabelX9
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(236, 11)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(85, 19)
        Me.LabelX9.TabIndex = 208
        Me.LabelX9.Text = "Mã booking"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        'clmausac
        Me.clmausac.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.clmausac.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.clmausac.Image = CType(resources.GetObject("clmausac.Image"), System.Drawing.Image)
        Me.clmausac.Location = New System.Drawing.Point(327, 37)
        Me.clmausac.Name = "clmausac"
        Me.clmausac.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.clmausac.Size = New System.Drawing.Size(37, 23)
        Me.clmausac.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.clmausac.TabIndex = 207
        'btnchuyencoc
        Me.btnchuyencoc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnchuyencoc.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnchuyencoc.Location = New System.Drawing.Point(171, 95)
        Me.btnchuyencoc.Name = "btnchuyencoc"
        Me.btnchuyencoc.Size = New System.Drawing.Size(52, 25)
        Me.btnchuyencoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnchuyencoc.TabIndex = 203
        Me.btnchuyencoc.Text = "CDK"
        Me.btnchuyencoc.Tooltip = "Chuyển đặt cọc"
        'cbnguon
        Me.cbnguon.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbnguon.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbnguon.DisplayMember = "Text"
        Me.cbnguon.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbnguon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbnguon.FormattingEnabled = True
        Me.cbnguon.ItemHeight = 17
        Me.cbnguon.Location = New System.Drawing.Point(86, 38)
        Me.cbnguon.Name = "cbnguon"
        Me.cbnguon.Size = New System.Drawing.Size(137, 23)
        Me.cbnguon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbnguon.TabIndex = 202
        Me.cbnguon.WatermarkText = "Nhập tên đoàn"
        'LabelX13
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(-1, 40)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(81, 19)
        Me.LabelX13.TabIndex = 201
        Me.LabelX13.Text = "Nguồn"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        'txtdadat
        Me.txtdadat.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdadat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdadat.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdadat.DisabledBackColor = System.Drawing.SystemColors.ControlLight
        Me.txtdadat.DisplayFormat = "#,### đ"
        Me.txtdadat.Enabled = False
        Me.txtdadat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdadat.ForeColor = System.Drawing.Color.Black
        Me.txtdadat.Increment = 3
        Me.txtdadat.InputMouseWheelEnabled = False
        Me.txtdadat.Location = New System.Drawing.Point(85, 96)
        Me.txtdadat.MouseWheelValueChangeEnabled = False
        Me.txtdadat.Name = "txtdadat"
        Me.txtdadat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdadat.Size = New System.Drawing.Size(79, 23)
        Me.txtdadat.TabIndex = 198
        Me.txtdadat.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtdadat.WatermarkColor = System.Drawing.Color.Black
        Me.txtdadat.WatermarkText = "đ"
        'LabelX4
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(2, 97)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(77, 19)
        Me.LabelX4.TabIndex = 200
        Me.LabelX4.Text = "Đã đặt"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        'cbbngoaite
        Me.cbbngoaite.DisplayMember = "Text"
        Me.cbbngoaite.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbngoaite.DropDownHeight = 53
        Me.cbbngoaite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbngoaite.DropDownWidth = 11
        Me.cbbngoaite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbngoaite.FormattingEnabled = True
        Me.cbbngoaite.IntegralHeight = False
        Me.cbbngoaite.ItemHeight = 17
        Me.cbbngoaite.Location = New System.Drawing.Point(170, 68)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.PopupCloseButtonVisible = False
        Me.cbbngoaite.PreservePopupSize = False
        Me.cbbngoaite.PreventEnterBeep = True
        Me.cbbngoaite.Size = New System.Drawing.Size(53, 23)
        Me.cbbngoaite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbngoaite.TabIndex = 199
        'txtdatcoc
        Me.txtdatcoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdatcoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdatcoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdatcoc.DisplayFormat = "#,### đ"
        Me.txtdatcoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdatcoc.Increment = 3
        Me.txtdatcoc.InputMouseWheelEnabled = False
        Me.txtdatcoc.Location = New System.Drawing.Point(85, 68)
        Me.txtdatcoc.MouseWheelValueChangeEnabled = False
        Me.txtdatcoc.Name = "txtdatcoc"
        Me.txtdatcoc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdatcoc.Size = New System.Drawing.Size(79, 23)
        Me.txtdatcoc.TabIndex = 196
        Me.txtdatcoc.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtdatcoc.WatermarkText = "đ"
        'LabelX2
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(-4, 72)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(84, 19)
        Me.LabelX2.TabIndex = 197
        Me.LabelX2.Text = "Đặt cọc"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        'GroupPanel3
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.ButtonX1)
        Me.GroupPanel3.Controls.Add(Me.LabelX7)
        Me.GroupPanel3.Controls.Add(Me.txtdienthoai)
        Me.GroupPanel3.Controls.Add(Me.cbtenkh)
        Me.GroupPanel3.Controls.Add(Me.txtdiachi)
        Me.GroupPanel3.Controls.Add(Me.LabelX8)
        Me.GroupPanel3.Controls.Add(Me.txtnghenghiep)
        Me.GroupPanel3.Controls.Add(Me.LabelX11)
        Me.GroupPanel3.Controls.Add(Me.LabelX12)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel3.Location = New System.Drawing.Point(453, 0)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(275, 176)
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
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
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 193
        Me.GroupPanel3.Text = "Thông tin người đặt"
        'ButtonX1
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX1.Image = My.Resources.Resources.add
        Me.ButtonX1.Location = New System.Drawing.Point(237, 3)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(30, 29)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 159
        'LabelX7
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(3, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(85, 19)
        Me.LabelX7.TabIndex = 150
        Me.LabelX7.Text = "Tên khách"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        'txtdienthoai
        Me.txtdienthoai.BackColor = System.Drawing.Color.White
        Me.txtdienthoai.Border.Class = "TextBoxBorder"
        Me.txtdienthoai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdienthoai.ForeColor = System.Drawing.Color.Black
        Me.txtdienthoai.Location = New System.Drawing.Point(94, 26)
        Me.txtdienthoai.Name = "txtdienthoai"
        Me.txtdienthoai.Size = New System.Drawing.Size(140, 20)
        Me.txtdienthoai.TabIndex = 158
        'cbtenkh
        Me.cbtenkh.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbtenkh.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbtenkh.DisplayMember = "Text"
        Me.cbtenkh.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtenkh.FormattingEnabled = True
        Me.cbtenkh.ItemHeight = 17
        Me.cbtenkh.Location = New System.Drawing.Point(94, 1)
        Me.cbtenkh.Name = "cbtenkh"
        Me.cbtenkh.Size = New System.Drawing.Size(140, 23)
        Me.cbtenkh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtenkh.TabIndex = 152
        'txtdiachi
        Me.txtdiachi.BackColor = System.Drawing.Color.White
        Me.txtdiachi.Border.Class = "TextBoxBorder"
        Me.txtdiachi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdiachi.ForeColor = System.Drawing.Color.Black
        Me.txtdiachi.Location = New System.Drawing.Point(94, 52)
        Me.txtdiachi.Name = "txtdiachi"
        Me.txtdiachi.Size = New System.Drawing.Size(140, 20)
        Me.txtdiachi.TabIndex = 157
        'LabelX8
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(3, 28)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(85, 19)
        Me.LabelX8.TabIndex = 153
        Me.LabelX8.Text = "Số ĐT"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        'txtnghenghiep
        Me.txtnghenghiep.BackColor = System.Drawing.Color.White
        Me.txtnghenghiep.Border.Class = "TextBoxBorder"
        Me.txtnghenghiep.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnghenghiep.ForeColor = System.Drawing.Color.Black
        Me.txtnghenghiep.Location = New System.Drawing.Point(94, 77)
        Me.txtnghenghiep.Name = "txtnghenghiep"
        Me.txtnghenghiep.Size = New System.Drawing.Size(140, 20)
        Me.txtnghenghiep.TabIndex = 156
        'LabelX11
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(3, 53)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(85, 19)
        Me.LabelX11.TabIndex = 154
        Me.LabelX11.Text = "Địa chỉ"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX12
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(3, 78)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(86, 19)
        Me.LabelX12.TabIndex = 155
        Me.LabelX12.Text = "Nghề nghiệp"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        'cbtendoan
        Me.cbtendoan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbtendoan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbtendoan.DisplayMember = "Text"
        Me.cbtendoan.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtendoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtendoan.FormattingEnabled = True
        Me.cbtendoan.ItemHeight = 17
        Me.cbtendoan.Location = New System.Drawing.Point(86, 11)
        Me.cbtendoan.Name = "cbtendoan"
        Me.cbtendoan.Size = New System.Drawing.Size(137, 23)
        Me.cbtendoan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtendoan.TabIndex = 192
        Me.cbtendoan.WatermarkText = "Nhập tên đoàn"
        'LabelX10
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(-1, 13)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(81, 19)
        Me.LabelX10.TabIndex = 191
        Me.LabelX10.Text = "Tên đoàn"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        'txtghichu
        Me.txtghichu.Border.Class = "TextBoxBorder"
        Me.txtghichu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtghichu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtghichu.Location = New System.Drawing.Point(229, 76)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(218, 47)
        Me.txtghichu.TabIndex = 14
        'LabelX3
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(234, 55)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(53, 19)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "Ghi chú"
        'GroupPanel1
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.dgvphong)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel6)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel1.Location = New System.Drawing.Point(259, 177)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(728, 384)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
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
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 197
        Me.GroupPanel1.Text = "Các phòng trong đoàn"
        'dgvphong
        Me.dgvphong.AllowUserToAddRows = False
        Me.dgvphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvphong.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cbmaphong, Me.tinhtrang, Me.trangthai, Me.otrongdoan, Me.dathuephong, Me.thaotac, Me.xoa, Me.batdau, Me.dukientra, Me.mathuephong, Me.tl2})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvphong.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvphong.MultiSelect = False
        Me.dgvphong.Name = "dgvphong"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvphong.RowHeadersVisible = False
        Me.dgvphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.RowTemplate.Height = 30
        Me.dgvphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvphong.Size = New System.Drawing.Size(726, 308)
        Me.dgvphong.TabIndex = 199
        'cbmaphong
        Me.cbmaphong.DropDownHeight = 106
        Me.cbmaphong.DropDownWidth = 121
        Me.cbmaphong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbmaphong.HeaderText = "Tên Phòng"
        Me.cbmaphong.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbmaphong.IntegralHeight = False
        Me.cbmaphong.ItemHeight = 15
        Me.cbmaphong.Name = "cbmaphong"
        Me.cbmaphong.ReadOnly = True
        Me.cbmaphong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbmaphong.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbmaphong.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'tinhtrang
        Me.tinhtrang.HeaderText = "Tình trạng"
        Me.tinhtrang.Name = "tinhtrang"
        Me.tinhtrang.ReadOnly = True
        'trangthai
        Me.trangthai.HeaderText = "Trạng thái"
        Me.trangthai.Name = "trangthai"
        Me.trangthai.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.trangthai.Visible = False
        'otrongdoan
        Me.otrongdoan.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.otrongdoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.otrongdoan.HeaderText = "o trong doan"
        Me.otrongdoan.Name = "otrongdoan"
        Me.otrongdoan.Visible = False
        'dathuephong
        Me.dathuephong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.dathuephong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dathuephong.HeaderText = "da thue phong"
        Me.dathuephong.Name = "dathuephong"
        Me.dathuephong.Visible = False
        'thaotac
        Me.thaotac.HeaderText = "Thao tác"
        Me.thaotac.Name = "thaotac"
        Me.thaotac.ReadOnly = True
        Me.thaotac.Text = Nothing
        'xoa
        Me.xoa.HeaderText = "Xóa khỏi đoàn"
        Me.xoa.Name = "xoa"
        Me.xoa.ReadOnly = True
        Me.xoa.Text = Nothing
        'batdau
        Me.batdau.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.batdau.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.HeaderText = "Bắt đầu"
        Me.batdau.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.batdau.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.batdau.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.batdau.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.batdau.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.batdau.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.batdau.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.batdau.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.batdau.Name = "batdau"
        Me.batdau.Visible = False
        'dukientra
        Me.dukientra.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.dukientra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dukientra.HeaderText = "Dự kiến trả"
        Me.dukientra.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dukientra.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dukientra.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dukientra.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dukientra.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dukientra.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dukientra.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dukientra.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dukientra.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.dukientra.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dukientra.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dukientra.Name = "dukientra"
        Me.dukientra.Visible = False
        'mathuephong
        Me.mathuephong.HeaderText = "Ma thue phong"
        Me.mathuephong.Name = "mathuephong"
        Me.mathuephong.Visible = False
        'tl2
        Me.tl2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tl2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tl2.HeaderText = "theloai"
        Me.tl2.Name = "tl2"
        Me.tl2.Visible = False
        'GroupPanel6
        Me.GroupPanel6.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.btnnhantatca)
        Me.GroupPanel6.Controls.Add(Me.btnluu)
        Me.GroupPanel6.Controls.Add(Me.btnthoat)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel6.Location = New System.Drawing.Point(0, 308)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(726, 59)
        Me.GroupPanel6.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderBottomWidth = 1
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 198
        'btnnhantatca
        Me.btnnhantatca.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnnhantatca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnnhantatca.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnnhantatca.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnnhantatca.Image = My.Resources.Resources.save
        Me.btnnhantatca.Location = New System.Drawing.Point(-3, 11)
        Me.btnnhantatca.Name = "btnnhantatca"
        Me.btnnhantatca.Size = New System.Drawing.Size(122, 36)
        Me.btnnhantatca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.btnnhantatca, New DevComponents.DotNetBar.SuperTooltipInfo("Nhận tất cả các phòng trong đoàn đã được đặt trước", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.btnnhantatca.TabIndex = 6
        Me.btnnhantatca.Text = "Nhận tất cả"
        'btnluu
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(480, 11)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(96, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 5
        Me.btnluu.Text = "Lưu"
        'btnthoat
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(582, 11)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 4
        Me.btnthoat.Text = "Thoát"
        'DataGridViewButtonXColumn1
        Me.DataGridViewButtonXColumn1.HeaderText = "Chọn phòng"
        Me.DataGridViewButtonXColumn1.Image = CType(resources.GetObject("DataGridViewButtonXColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.ReadOnly = True
        Me.DataGridViewButtonXColumn1.Text = Nothing
        Me.DataGridViewButtonXColumn1.Width = 254
        'frmkhachdoan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(987, 561)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel4)
        Me.Controls.Add(Me.GroupPanel2)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmkhachdoan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Khách đoàn"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.dgvthemphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel7.PerformLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        CType(Me.txtextra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnoibo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdadat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
