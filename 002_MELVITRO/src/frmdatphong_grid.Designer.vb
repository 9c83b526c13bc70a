Partial Class frmdatphong_grid
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmdatphong_grid))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.cbbkhuvuc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.cbbmabooking = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.ckbviewtong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbviewphong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbviewloaiphong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cbtheloaiphong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cbbtenkh = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnxem = New DevComponents.DotNetBar.ButtonX()
        Me.ckbviewphongle = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txttimespace = New DevComponents.Editors.IntegerInput()
        Me.txtheight = New DevComponents.Editors.IntegerInput()
        Me.ckbviewphongdatra = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtwidth = New DevComponents.Editors.IntegerInput()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.MetroStatusBar2 = New DevComponents.DotNetBar.Metro.MetroStatusBar()
        Me.p0 = New DevComponents.DotNetBar.LabelItem()
        Me.p1 = New DevComponents.DotNetBar.LabelItem()
        Me.p4 = New DevComponents.DotNetBar.LabelItem()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btndatphongmoi = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.btntraphong = New DevComponents.DotNetBar.ButtonX()
        Me.btnsuadatphong = New DevComponents.DotNetBar.ButtonX()
        Me.btnhuydatphong = New DevComponents.DotNetBar.ButtonX()
        Me.btnnhandatphong = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menudatphong = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menunhandatphong = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menuhuydatphong = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menusuadatphong = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menutraphong = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.maphong = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttimespace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtheight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtwidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LabelX13)
        Me.GroupPanel1.Controls.Add(Me.cbbkhuvuc)
        Me.GroupPanel1.Controls.Add(Me.LabelX9)
        Me.GroupPanel1.Controls.Add(Me.cbbmabooking)
        Me.GroupPanel1.Controls.Add(Me.LabelX8)
        Me.GroupPanel1.Controls.Add(Me.btnxuatexcel)
        Me.GroupPanel1.Controls.Add(Me.ckbviewtong)
        Me.GroupPanel1.Controls.Add(Me.ckbviewphong)
        Me.GroupPanel1.Controls.Add(Me.ckbviewloaiphong)
        Me.GroupPanel1.Controls.Add(Me.LabelX7)
        Me.GroupPanel1.Controls.Add(Me.cbtheloaiphong)
        Me.GroupPanel1.Controls.Add(Me.LabelX6)
        Me.GroupPanel1.Controls.Add(Me.cbbtenkh)
        Me.GroupPanel1.Controls.Add(Me.dtp2)
        Me.GroupPanel1.Controls.Add(Me.dtp1)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.btnxem)
        Me.GroupPanel1.Controls.Add(Me.ckbviewphongle)
        Me.GroupPanel1.Controls.Add(Me.txttimespace)
        Me.GroupPanel1.Controls.Add(Me.txtheight)
        Me.GroupPanel1.Controls.Add(Me.ckbviewphongdatra)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.txtwidth)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1370, 101)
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
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 0
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(1101, 67)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(48, 23)
        Me.LabelX13.TabIndex = 242
        Me.LabelX13.Text = "Import ... "
        '
        'cbbkhuvuc
        '
        Me.cbbkhuvuc.DisplayMember = "Text"
        Me.cbbkhuvuc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbkhuvuc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbkhuvuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbkhuvuc.FormattingEnabled = True
        Me.cbbkhuvuc.ItemHeight = 17
        Me.cbbkhuvuc.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8, Me.ComboItem9, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12})
        Me.cbbkhuvuc.Location = New System.Drawing.Point(975, 53)
        Me.cbbkhuvuc.Name = "cbbkhuvuc"
        Me.cbbkhuvuc.Size = New System.Drawing.Size(109, 23)
        Me.cbbkhuvuc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbkhuvuc.TabIndex = 241
        Me.cbbkhuvuc.WatermarkText = "Chọn khu vực"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Khách sạn"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Bi-A"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "Karaoke"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "Nhà Hàng"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "Cafe"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "Spa"
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(709, 55)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(89, 19)
        Me.LabelX9.TabIndex = 240
        Me.LabelX9.Text = "Mã booking"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbbmabooking
        '
        Me.cbbmabooking.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbbmabooking.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbbmabooking.DisplayMember = "Text"
        Me.cbbmabooking.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmabooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmabooking.FormattingEnabled = True
        Me.cbbmabooking.ItemHeight = 17
        Me.cbbmabooking.Location = New System.Drawing.Point(804, 53)
        Me.cbbmabooking.Name = "cbbmabooking"
        Me.cbbmabooking.Size = New System.Drawing.Size(134, 23)
        Me.cbbmabooking.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmabooking.TabIndex = 239
        Me.cbbmabooking.WatermarkText = "Tìm theo tên KH"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(709, 26)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(89, 19)
        Me.LabelX8.TabIndex = 238
        Me.LabelX8.Text = "Tên khách"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnxuatexcel
        '
        Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxuatexcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxuatexcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnxuatexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxuatexcel.Image = My.Resources.Resources.Excel
        Me.btnxuatexcel.Location = New System.Drawing.Point(1155, 53)
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.Size = New System.Drawing.Size(202, 37)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.TabIndex = 236
        Me.btnxuatexcel.Text = "Xuất excel"
        '
        'ckbviewtong
        '
        Me.ckbviewtong.BackColor = System.Drawing.Color.Transparent
        Me.ckbviewtong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbviewtong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbviewtong.Location = New System.Drawing.Point(542, 71)
        Me.ckbviewtong.Name = "ckbviewtong"
        Me.ckbviewtong.Size = New System.Drawing.Size(148, 23)
        Me.ckbviewtong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbviewtong.TabIndex = 235
        Me.ckbviewtong.Text = "Hiển thị chung "
        '
        'ckbviewphong
        '
        Me.ckbviewphong.BackColor = System.Drawing.Color.Transparent
        Me.ckbviewphong.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.ckbviewphong.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.ckbviewphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbviewphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbviewphong.Location = New System.Drawing.Point(542, 10)
        Me.ckbviewphong.Name = "ckbviewphong"
        Me.ckbviewphong.Size = New System.Drawing.Size(137, 23)
        Me.ckbviewphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbviewphong.TabIndex = 233
        Me.ckbviewphong.Text = "Hiển thị phòng"
        '
        'ckbviewloaiphong
        '
        Me.ckbviewloaiphong.BackColor = System.Drawing.Color.Transparent
        Me.ckbviewloaiphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbviewloaiphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbviewloaiphong.Location = New System.Drawing.Point(542, 40)
        Me.ckbviewloaiphong.Name = "ckbviewloaiphong"
        Me.ckbviewloaiphong.Size = New System.Drawing.Size(148, 23)
        Me.ckbviewloaiphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbviewloaiphong.TabIndex = 234
        Me.ckbviewloaiphong.Text = "Hiển thị loại phòng"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(947, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(108, 19)
        Me.LabelX7.TabIndex = 232
        Me.LabelX7.Text = "Kinh doanh"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbtheloaiphong
        '
        Me.cbtheloaiphong.DisplayMember = "Text"
        Me.cbtheloaiphong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtheloaiphong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtheloaiphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtheloaiphong.FormattingEnabled = True
        Me.cbtheloaiphong.ItemHeight = 17
        Me.cbtheloaiphong.Location = New System.Drawing.Point(975, 24)
        Me.cbtheloaiphong.Name = "cbtheloaiphong"
        Me.cbtheloaiphong.Size = New System.Drawing.Size(109, 23)
        Me.cbtheloaiphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtheloaiphong.TabIndex = 231
        Me.cbtheloaiphong.WatermarkText = "Kinh doanh"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(709, 8)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(64, 19)
        Me.LabelX6.TabIndex = 230
        Me.LabelX6.Text = "Tìm kiếm"
        '
        'cbbtenkh
        '
        Me.cbbtenkh.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbbtenkh.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbbtenkh.DisplayMember = "Text"
        Me.cbbtenkh.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbtenkh.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbtenkh.FormattingEnabled = True
        Me.cbbtenkh.ItemHeight = 17
        Me.cbbtenkh.Location = New System.Drawing.Point(804, 24)
        Me.cbbtenkh.Name = "cbbtenkh"
        Me.cbbtenkh.Size = New System.Drawing.Size(134, 23)
        Me.cbbtenkh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbtenkh.TabIndex = 229
        Me.cbbtenkh.WatermarkText = "Tìm theo tên KH"
        '
        'dtp2
        '
        Me.dtp2.AllowEmptyState = False
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(206, 36)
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
        Me.dtp2.TabIndex = 228
        Me.dtp2.Value = New Date(2017, 7, 10, 12, 34, 9, 630)
        '
        'dtp1
        '
        Me.dtp1.AllowEmptyState = False
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(206, 6)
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
        Me.dtp1.TabIndex = 227
        Me.dtp1.Value = New Date(2017, 7, 10, 12, 34, 9, 718)
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(94, 42)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(13, 19)
        Me.LabelX5.TabIndex = 48
        Me.LabelX5.Text = "X"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(11, 40)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(35, 19)
        Me.LabelX4.TabIndex = 47
        Me.LabelX4.Text = "Size"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(9, 10)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(91, 19)
        Me.LabelX1.TabIndex = 32
        Me.LabelX1.Text = "TimeSpace"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnxem
        '
        Me.btnxem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxem.Image = My.Resources.Resources.search
        Me.btnxem.Location = New System.Drawing.Point(1155, 11)
        Me.btnxem.Name = "btnxem"
        Me.btnxem.Size = New System.Drawing.Size(202, 36)
        Me.btnxem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxem.TabIndex = 42
        Me.btnxem.Text = "Kiểm tra đặt phòng"
        '
        'ckbviewphongle
        '
        Me.ckbviewphongle.BackColor = System.Drawing.Color.Transparent
        Me.ckbviewphongle.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.ckbviewphongle.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.ckbviewphongle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbviewphongle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbviewphongle.Location = New System.Drawing.Point(373, 10)
        Me.ckbviewphongle.Name = "ckbviewphongle"
        Me.ckbviewphongle.Size = New System.Drawing.Size(137, 23)
        Me.ckbviewphongle.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbviewphongle.TabIndex = 43
        Me.ckbviewphongle.Text = "Hiển thị phòng lẻ"
        '
        'txttimespace
        '
        Me.txttimespace.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttimespace.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimespace.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttimespace.DisplayFormat = "# h"
        Me.txttimespace.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimespace.Location = New System.Drawing.Point(106, 8)
        Me.txttimespace.MaxValue = 1000
        Me.txttimespace.MinValue = 6
        Me.txttimespace.Name = "txttimespace"
        Me.txttimespace.Size = New System.Drawing.Size(40, 23)
        Me.txttimespace.TabIndex = 90
        Me.txttimespace.Value = 24
        '
        'txtheight
        '
        Me.txtheight.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtheight.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtheight.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtheight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtheight.Location = New System.Drawing.Point(110, 39)
        Me.txtheight.Name = "txtheight"
        Me.txtheight.Size = New System.Drawing.Size(36, 23)
        Me.txtheight.TabIndex = 46
        Me.txtheight.Value = 60
        '
        'ckbviewphongdatra
        '
        Me.ckbviewphongdatra.BackColor = System.Drawing.Color.Transparent
        Me.ckbviewphongdatra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbviewphongdatra.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbviewphongdatra.Location = New System.Drawing.Point(373, 40)
        Me.ckbviewphongdatra.Name = "ckbviewphongdatra"
        Me.ckbviewphongdatra.Size = New System.Drawing.Size(170, 23)
        Me.ckbviewphongdatra.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbviewphongdatra.TabIndex = 44
        Me.ckbviewphongdatra.Text = "Hiển thị phòng đã trả"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(152, 40)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(49, 19)
        Me.LabelX3.TabIndex = 35
        Me.LabelX3.Text = "đến"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(152, 10)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(49, 19)
        Me.LabelX2.TabIndex = 36
        Me.LabelX2.Text = "từ"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtwidth
        '
        Me.txtwidth.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtwidth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtwidth.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtwidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtwidth.Location = New System.Drawing.Point(54, 40)
        Me.txtwidth.Name = "txtwidth"
        Me.txtwidth.Size = New System.Drawing.Size(35, 23)
        Me.txtwidth.TabIndex = 45
        Me.txtwidth.Value = 150
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.MetroStatusBar2)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 702)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(1370, 52)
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
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 1
        '
        'MetroStatusBar2
        '
        Me.MetroStatusBar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MetroStatusBar2.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MetroStatusBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroStatusBar2.ContainerControlProcessDialogKey = True
        Me.MetroStatusBar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MetroStatusBar2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.MetroStatusBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.p0, Me.p1, Me.p4})
        Me.MetroStatusBar2.ItemSpacing = 10
        Me.MetroStatusBar2.Location = New System.Drawing.Point(0, 20)
        Me.MetroStatusBar2.Margin = New System.Windows.Forms.Padding(5)
        Me.MetroStatusBar2.Name = "MetroStatusBar2"
        Me.MetroStatusBar2.Padding = New System.Windows.Forms.Padding(5)
        Me.MetroStatusBar2.Size = New System.Drawing.Size(709, 30)
        Me.MetroStatusBar2.TabIndex = 49
        Me.MetroStatusBar2.Text = "MetroStatusBar2"
        '
        'p0
        '
        Me.p0.BackColor = System.Drawing.Color.Yellow
        Me.p0.ContainerNewLineAfter = True
        Me.p0.ForeColor = System.Drawing.Color.Black
        Me.p0.Height = 20
        Me.p0.ImageTextSpacing = 3
        Me.p0.Name = "p0"
        Me.p0.PaddingBottom = 5
        Me.p0.PaddingLeft = 5
        Me.p0.PaddingRight = 5
        Me.p0.PaddingTop = 5
        Me.p0.Text = "Có đặt phòng"
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.Color.Red
        Me.p1.ImageTextSpacing = 3
        Me.p1.Name = "p1"
        Me.p1.PaddingBottom = 5
        Me.p1.PaddingLeft = 5
        Me.p1.PaddingRight = 5
        Me.p1.PaddingTop = 5
        Me.p1.Text = "Đang có khách"
        '
        'p4
        '
        Me.p4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.p4.ImageTextSpacing = 3
        Me.p4.Name = "p4"
        Me.p4.PaddingBottom = 5
        Me.p4.PaddingLeft = 5
        Me.p4.PaddingRight = 5
        Me.p4.PaddingTop = 5
        Me.p4.Text = "Đã trả phòng"
        '
        'GroupPanel5
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.btndatphongmoi)
        Me.GroupPanel5.Controls.Add(Me.btnthoat)
        Me.GroupPanel5.Controls.Add(Me.btntraphong)
        Me.GroupPanel5.Controls.Add(Me.btnsuadatphong)
        Me.GroupPanel5.Controls.Add(Me.btnhuydatphong)
        Me.GroupPanel5.Controls.Add(Me.btnnhandatphong)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel5.Location = New System.Drawing.Point(709, 0)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(659, 50)
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 0
        '
        'btndatphongmoi
        '
        Me.btndatphongmoi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btndatphongmoi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btndatphongmoi.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btndatphongmoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btndatphongmoi.Image = My.Resources.Resources.datphong
        Me.btndatphongmoi.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btndatphongmoi.Location = New System.Drawing.Point(26, 7)
        Me.btndatphongmoi.Name = "btndatphongmoi"
        Me.btndatphongmoi.Size = New System.Drawing.Size(114, 36)
        Me.btndatphongmoi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btndatphongmoi.TabIndex = 46
        Me.btndatphongmoi.Text = "Đặt phòng mới"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(567, 7)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(83, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 3
        Me.btnthoat.Text = "Thoát"
        '
        'btntraphong
        '
        Me.btntraphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btntraphong.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btntraphong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btntraphong.Enabled = False
        Me.btntraphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btntraphong.Image = My.Resources.Resources.chekout
        Me.btntraphong.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btntraphong.Location = New System.Drawing.Point(452, 7)
        Me.btntraphong.Name = "btntraphong"
        Me.btntraphong.Size = New System.Drawing.Size(109, 36)
        Me.btntraphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btntraphong.TabIndex = 47
        Me.btntraphong.Text = "Trả phòng"
        '
        'btnsuadatphong
        '
        Me.btnsuadatphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnsuadatphong.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnsuadatphong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnsuadatphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnsuadatphong.Image = My.Resources.Resources.suaphong
        Me.btnsuadatphong.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnsuadatphong.Location = New System.Drawing.Point(351, 7)
        Me.btnsuadatphong.Name = "btnsuadatphong"
        Me.btnsuadatphong.Size = New System.Drawing.Size(95, 36)
        Me.btnsuadatphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnsuadatphong.TabIndex = 43
        Me.btnsuadatphong.Text = "Sửa đặt phòng"
        '
        'btnhuydatphong
        '
        Me.btnhuydatphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnhuydatphong.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnhuydatphong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnhuydatphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnhuydatphong.Image = My.Resources.Resources.cancel
        Me.btnhuydatphong.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnhuydatphong.Location = New System.Drawing.Point(255, 7)
        Me.btnhuydatphong.Name = "btnhuydatphong"
        Me.btnhuydatphong.Size = New System.Drawing.Size(90, 36)
        Me.btnhuydatphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnhuydatphong.TabIndex = 44
        Me.btnhuydatphong.Text = "Hủy đặt phòng"
        '
        'btnnhandatphong
        '
        Me.btnnhandatphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnnhandatphong.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnnhandatphong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnnhandatphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnnhandatphong.Image = My.Resources.Resources.nhanphong
        Me.btnnhandatphong.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnnhandatphong.Location = New System.Drawing.Point(146, 7)
        Me.btnnhandatphong.Name = "btnnhandatphong"
        Me.btnnhandatphong.Size = New System.Drawing.Size(103, 36)
        Me.btnnhandatphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnnhandatphong.TabIndex = 45
        Me.btnnhandatphong.Text = "Nhận đặt phòng"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.ButtonX2)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel3.Location = New System.Drawing.Point(0, 101)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(36, 601)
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
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 11
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX2.Image = My.Resources.Resources.back
        Me.ButtonX2.Location = New System.Drawing.Point(0, 0)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(34, 599)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 1
        '
        'GroupPanel4
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.ButtonX1)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel4.Location = New System.Drawing.Point(1338, 101)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(32, 601)
        Me.GroupPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 13
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX1.Image = My.Resources.Resources._next
        Me.ButtonX1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(30, 599)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menudatphong, Me.Menunhandatphong, Me.Menuhuydatphong, Me.Menusuadatphong, Me.Menutraphong})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(162, 114)
        '
        'Menudatphong
        '
        Me.Menudatphong.Image = My.Resources.Resources.datphong
        Me.Menudatphong.Name = "Menudatphong"
        Me.Menudatphong.Size = New System.Drawing.Size(161, 22)
        Me.Menudatphong.Text = "Đặt phòng mới"
        '
        'Menunhandatphong
        '
        Me.Menunhandatphong.Image = My.Resources.Resources.nhanphong
        Me.Menunhandatphong.Name = "Menunhandatphong"
        Me.Menunhandatphong.Size = New System.Drawing.Size(161, 22)
        Me.Menunhandatphong.Text = "Nhận đặt phòng"
        '
        'Menuhuydatphong
        '
        Me.Menuhuydatphong.Image = My.Resources.Resources.cancel
        Me.Menuhuydatphong.Name = "Menuhuydatphong"
        Me.Menuhuydatphong.Size = New System.Drawing.Size(161, 22)
        Me.Menuhuydatphong.Text = "Hủy đặt phòng"
        '
        'Menusuadatphong
        '
        Me.Menusuadatphong.Image = My.Resources.Resources.suaphong
        Me.Menusuadatphong.Name = "Menusuadatphong"
        Me.Menusuadatphong.Size = New System.Drawing.Size(161, 22)
        Me.Menusuadatphong.Text = "Sửa đặt phòng"
        '
        'Menutraphong
        '
        Me.Menutraphong.Image = My.Resources.Resources.chekout
        Me.Menutraphong.Name = "Menutraphong"
        Me.Menutraphong.Size = New System.Drawing.Size(161, 22)
        Me.Menutraphong.Text = "Trả phòng"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.maphong})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(36, 101)
        Me.dgv.Margin = New System.Windows.Forms.Padding(0)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.RowHeadersWidth = 60
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgv.Size = New System.Drawing.Size(1302, 601)
        Me.dgv.TabIndex = 14
        '
        'maphong
        '
        Me.maphong.DropDownHeight = 106
        Me.maphong.DropDownWidth = 121
        Me.maphong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.maphong.Frozen = True
        Me.maphong.HeaderText = "Tên phòng"
        Me.maphong.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.maphong.IntegralHeight = False
        Me.maphong.ItemHeight = 15
        Me.maphong.Name = "maphong"
        Me.maphong.ReadOnly = True
        Me.maphong.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.maphong.Width = 102
        '
        'frmdatphong_grid
        '
        Me.AcceptButton = Me.btnxem
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(1370, 754)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.GroupPanel4)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmdatphong_grid"
        Me.Opacity = 0.95R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quản lý đặt phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttimespace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtheight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtwidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
