Partial Class frmphongao
    Inherits DevComponents.DotNetBar.Office2007Form

    'Ghi chú: Thủ tục sau đây được yêu cầu bởi Trình thiết kế Windows Form
    'Có thể sửa đổi bằng cách sử dụng Trình thiết kế Windows Form.  
    'Không sửa đổi bằng cách sử dụng trình soạn thảo mã.
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmphongao))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkho.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvkho.RowHeadersVisible = False
        Me.dgvkho.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkho.RowTemplate.Height = 30
        Me.dgvkho.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkho.Size = New System.Drawing.Size(250, 517)
        Me.dgvkho.TabIndex = 200
        '
        'SuperTabStrip1
        '
        Me.SuperTabStrip1.AutoSelectAttachedControl = False
        Me.SuperTabStrip1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SuperTabStrip1.ContainerControlProcessDialogKey = True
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
        Me.SuperTabStrip1.Size = New System.Drawing.Size(250, 28)
        Me.SuperTabStrip1.TabCloseButtonHot = Nothing
        Me.SuperTabStrip1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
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
        Me.cbloaikho.Size = New System.Drawing.Size(250, 23)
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
        Me.txttimkiem.Size = New System.Drawing.Size(250, 27)
        Me.txttimkiem.TabIndex = 4
        Me.txttimkiem.WatermarkImage = My.Resources.Resources.search
        '
        'GroupPanel10
        '
        Me.GroupPanel10.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel10.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel10.Controls.Add(Me.SuperTabControl1)
        Me.GroupPanel10.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel10.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel10.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel10.DrawTitleBox = False
        Me.GroupPanel10.Location = New System.Drawing.Point(252, 0)
        Me.GroupPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel10.Name = "GroupPanel10"
        Me.GroupPanel10.Size = New System.Drawing.Size(732, 611)
        '
        '
        '
        Me.GroupPanel10.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel10.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel10.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel10.Style.BorderLeftWidth = 1
        Me.GroupPanel10.Style.BorderRightWidth = 1
        Me.GroupPanel10.Style.BorderTopWidth = 1
        Me.GroupPanel10.Style.CornerDiameter = 4
        Me.GroupPanel10.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel10.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel10.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel10.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel10.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel10.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel10.TabIndex = 100
        Me.GroupPanel10.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        '
        'SuperTabControl1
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
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 117)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(360, 133)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.SuperTabControl1.TabIndex = 98
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabdichvu, Me.tabchothue})
        Me.SuperTabControl1.TabVerticalSpacing = 0
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.dgv_ban_hang)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 17)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(360, 116)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tabdichvu
        '
        'tabdichvu
        '
        Me.tabdichvu.AttachedControl = Me.SuperTabControlPanel1
        Me.tabdichvu.GlobalItem = False
        Me.tabdichvu.Name = "tabdichvu"
        Me.tabdichvu.Text = "Dịch vụ "
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.dgvchothue)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(360, 133)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.tabchothue
        '
        'dgvchothue
        '
        Me.dgvchothue.AllowUserToAddRows = False
        Me.dgvchothue.AllowUserToDeleteRows = False
        Me.dgvchothue.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvchothue.BackgroundColor = System.Drawing.Color.White
        Me.dgvchothue.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvchothue.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvchothue.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvchothue.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLabelXColumn4, Me.DataGridViewLabelXColumn5, Me.soluongthue, Me.dongiathue, Me.donvithue, Me.thanhtien, Me.batdau, Me.ketthuc, Me.trado, Me.tinhtrang2, Me.tinhtrangthat, Me.mathue, Me.change, Me.makho, Me.colgiavon})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvchothue.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvchothue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvchothue.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvchothue.Location = New System.Drawing.Point(0, 0)
        Me.dgvchothue.MultiSelect = False
        Me.dgvchothue.Name = "dgvchothue"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvchothue.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvchothue.RowHeadersVisible = False
        Me.dgvchothue.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvchothue.RowTemplate.Height = 30
        Me.dgvchothue.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvchothue.Size = New System.Drawing.Size(360, 133)
        Me.dgvchothue.TabIndex = 86
        '
        'DataGridViewLabelXColumn4
        '
        Me.DataGridViewLabelXColumn4.HeaderText = "Mã DV"
        Me.DataGridViewLabelXColumn4.Name = "DataGridViewLabelXColumn4"
        Me.DataGridViewLabelXColumn4.ReadOnly = True
        Me.DataGridViewLabelXColumn4.Visible = False
        '
        'DataGridViewLabelXColumn5
        '
        Me.DataGridViewLabelXColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewLabelXColumn5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewLabelXColumn5.FillWeight = 95.36802!
        Me.DataGridViewLabelXColumn5.HeaderText = "Tên DV"
        Me.DataGridViewLabelXColumn5.Name = "DataGridViewLabelXColumn5"
        Me.DataGridViewLabelXColumn5.ReadOnly = True
        '
        'soluongthue
        '
        '
        '
        '
        Me.soluongthue.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluongthue.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Khaki
        Me.soluongthue.DefaultCellStyle = DataGridViewCellStyle2
        Me.soluongthue.DisplayFormat = "#,##0.###"
        Me.soluongthue.FillWeight = 137.0558!
        Me.soluongthue.HeaderText = "Số lượng"
        Me.soluongthue.Increment = 1.0R
        Me.soluongthue.Name = "soluongthue"
        Me.soluongthue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dongiathue
        '
        Me.dongiathue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        '
        '
        '
        Me.dongiathue.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.dongiathue.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Khaki
        Me.dongiathue.DefaultCellStyle = DataGridViewCellStyle3
        Me.dongiathue.DisplayFormat = "#,###"
        Me.dongiathue.FillWeight = 95.36802!
        Me.dongiathue.HeaderText = "Đơn giá"
        Me.dongiathue.Increment = 1.0R
        Me.dongiathue.Name = "dongiathue"
        Me.dongiathue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dongiathue.Width = 79
        '
        'donvithue
        '
        Me.donvithue.FillWeight = 95.36802!
        Me.donvithue.HeaderText = "Đơn vị thuê"
        Me.donvithue.Name = "donvithue"
        Me.donvithue.ReadOnly = True
        '
        'thanhtien
        '
        '
        '
        '
        Me.thanhtien.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.thanhtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thanhtien.DisplayFormat = "#,###"
        Me.thanhtien.FillWeight = 95.36802!
        Me.thanhtien.HeaderText = "Thành tiền"
        Me.thanhtien.Increment = 1.0R
        Me.thanhtien.Name = "thanhtien"
        Me.thanhtien.ReadOnly = True
        Me.thanhtien.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'batdau
        '
        '
        '
        '
        Me.batdau.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.batdau.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.CustomFormat = "HH:mm dd/MM"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Khaki
        Me.batdau.DefaultCellStyle = DataGridViewCellStyle4
        Me.batdau.FillWeight = 95.36802!
        Me.batdau.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.batdau.HeaderText = "Bắt đầu"
        Me.batdau.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.batdau.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.batdau.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.batdau.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.batdau.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.batdau.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.batdau.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.batdau.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.batdau.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.batdau.Name = "batdau"
        Me.batdau.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ketthuc
        '
        '
        '
        '
        Me.ketthuc.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.ketthuc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ketthuc.CustomFormat = "HH:mm dd/MM"
        Me.ketthuc.FillWeight = 95.36802!
        Me.ketthuc.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.ketthuc.HeaderText = "Kết thúc"
        Me.ketthuc.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.ketthuc.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ketthuc.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ketthuc.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.ketthuc.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ketthuc.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.ketthuc.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.ketthuc.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.ketthuc.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ketthuc.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ketthuc.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.ketthuc.Name = "ketthuc"
        Me.ketthuc.ReadOnly = True
        '
        'trado
        '
        Me.trado.FillWeight = 95.36802!
        Me.trado.HeaderText = "Thao tác"
        Me.trado.Name = "trado"
        Me.trado.ReadOnly = True
        Me.trado.Text = Nothing
        '
        'tinhtrang2
        '
        Me.tinhtrang2.FillWeight = 95.36802!
        Me.tinhtrang2.HeaderText = "Tình trạng"
        Me.tinhtrang2.Name = "tinhtrang2"
        Me.tinhtrang2.ReadOnly = True
        Me.tinhtrang2.Visible = False
        '
        'tinhtrangthat
        '
        '
        '
        '
        Me.tinhtrangthat.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tinhtrangthat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tinhtrangthat.HeaderText = "tình trạng thật"
        Me.tinhtrangthat.Name = "tinhtrangthat"
        Me.tinhtrangthat.ReadOnly = True
        Me.tinhtrangthat.Visible = False
        '
        'mathue
        '
        Me.mathue.HeaderText = "mã thuê"
        Me.mathue.Name = "mathue"
        Me.mathue.Visible = False
        '
        'change
        '
        Me.change.HeaderText = "change"
        Me.change.Name = "change"
        Me.change.ReadOnly = True
        Me.change.Visible = False
        '
        'makho
        '
        '
        '
        '
        Me.makho.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.makho.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.makho.HeaderText = "mã kho"
        Me.makho.Name = "makho"
        Me.makho.Visible = False
        '
        'colgiavon
        '
        '
        '
        '
        Me.colgiavon.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.colgiavon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.colgiavon.HeaderText = "Giá vốn"
        Me.colgiavon.Name = "colgiavon"
        Me.colgiavon.Visible = False
        '
        'tabchothue
        '
        Me.tabchothue.AttachedControl = Me.SuperTabControlPanel2
        Me.tabchothue.GlobalItem = False
        Me.tabchothue.Name = "tabchothue"
        Me.tabchothue.Text = "Cho thuê"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menuxemchitiet, Me.XuấtExcelToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(138, 48)
        '
        'Menuxemchitiet
        '
        Me.Menuxemchitiet.Image = My.Resources.Resources.baocaotonkho
        Me.Menuxemchitiet.Name = "Menuxemchitiet"
        Me.Menuxemchitiet.Size = New System.Drawing.Size(137, 22)
        Me.Menuxemchitiet.Text = "Xem chi tiết"
        '
        'XuấtExcelToolStripMenuItem
        '
        Me.XuấtExcelToolStripMenuItem.Image = My.Resources.Resources.Excel
        Me.XuấtExcelToolStripMenuItem.Name = "XuấtExcelToolStripMenuItem"
        Me.XuấtExcelToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.XuấtExcelToolStripMenuItem.Text = "Xuất Excel"
        '
        'DataGridViewButtonXColumn2
        '
        Me.DataGridViewButtonXColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewButtonXColumn2.FillWeight = 30.0!
        Me.DataGridViewButtonXColumn2.HeaderText = "Xóa"
        Me.DataGridViewButtonXColumn2.Image = CType(resources.GetObject("DataGridViewButtonXColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn2.Name = "DataGridViewButtonXColumn2"
        Me.DataGridViewButtonXColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonXColumn2.Text = Nothing
        Me.DataGridViewButtonXColumn2.Width = 30
        '
        'DataGridViewButtonXColumn3
        '
        Me.DataGridViewButtonXColumn3.HeaderText = "Up"
        Me.DataGridViewButtonXColumn3.Image = CType(resources.GetObject("DataGridViewButtonXColumn3.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn3.Name = "DataGridViewButtonXColumn3"
        Me.DataGridViewButtonXColumn3.ReadOnly = True
        Me.DataGridViewButtonXColumn3.Text = Nothing
        Me.DataGridViewButtonXColumn3.Width = 36
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.FillWeight = 50.0!
        Me.DataGridViewImageColumn1.HeaderText = "Xóa"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 35
        '
        'frmphongao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(984, 611)
        Me.Controls.Add(Me.GroupPanel10)
        Me.Controls.Add(Me.GroupPanel9)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 650)
        Me.Name = "frmphongao"
        Me.Opacity = 0.95R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trả phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.dgvkhach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiamtruphantram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiamtrudichvu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiamtrutienphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel20.ResumeLayout(False)
        Me.GroupPanel12.ResumeLayout(False)
        CType(Me.txtkhachno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel19.ResumeLayout(False)
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpcongno.ResumeLayout(False)
        CType(Me.txtcongno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpdattruoc.ResumeLayout(False)
        CType(Me.txtdattruoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp1.ResumeLayout(False)
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel15.ResumeLayout(False)
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel13.ResumeLayout(False)
        CType(Me.txtphuthu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpchuyenphong.ResumeLayout(False)
        CType(Me.txtchuyenphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpvat.ResumeLayout(False)
        CType(Me.txtvat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel11.ResumeLayout(False)
        CType(Me.txttienphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel8.ResumeLayout(False)
        CType(Me.txtdichvu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel7.PerformLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel5.ResumeLayout(False)
        CType(Me.txtgiatrihd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel9.ResumeLayout(False)
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel10.ResumeLayout(False)
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.dgvchothue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
