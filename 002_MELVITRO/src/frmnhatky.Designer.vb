<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmnhatky
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmnhatky))
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnxem = New DevComponents.DotNetBar.ButtonX()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cbbbatdauca = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.cbbnhanvien = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbbchonthoigian = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.tuychinh = New DevComponents.Editors.ComboItem()
        Me.cbchotngay = New DevComponents.Editors.ComboItem()
        Me.cbchotngayhomqua = New DevComponents.Editors.ComboItem()
        Me.homnay = New DevComponents.Editors.ComboItem()
        Me._24gioqua = New DevComponents.Editors.ComboItem()
        Me.homqua = New DevComponents.Editors.ComboItem()
        Me.tuannaycn = New DevComponents.Editors.ComboItem()
        Me.tuannayt2 = New DevComponents.Editors.ComboItem()
        Me._7ngayqua = New DevComponents.Editors.ComboItem()
        Me.tuantruoc = New DevComponents.Editors.ComboItem()
        Me.tuantruoct2 = New DevComponents.Editors.ComboItem()
        Me.tuanlamviectruoc = New DevComponents.Editors.ComboItem()
        Me._14ngayqua = New DevComponents.Editors.ComboItem()
        Me.thangnay = New DevComponents.Editors.ComboItem()
        Me._30ngayqua = New DevComponents.Editors.ComboItem()
        Me.thangtruoc = New DevComponents.Editors.ComboItem()
        Me.theoca = New DevComponents.Editors.ComboItem()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.tabnhatkykhach = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabkhoathetu = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.nkhethong = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.nkthutien = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.nkgiaoca = New DevComponents.DotNetBar.SuperTabItem()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel6.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SuperTabControl1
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
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel6)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(953, 465)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.SuperTabControl1.TabIndex = 0
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.nkhethong, Me.nkgiaoca, Me.nkthutien, Me.tabkhoathetu, Me.tabnhatkykhach})
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel6
        '
        Me.SuperTabControlPanel6.Controls.Add(Me.GroupPanel3)
        Me.SuperTabControlPanel6.Controls.Add(Me.GroupPanel1)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(953, 465)
        Me.SuperTabControlPanel6.TabIndex = 0
        Me.SuperTabControlPanel6.TabItem = Me.tabnhatkykhach
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.dgv)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Location = New System.Drawing.Point(0, 107)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(953, 358)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel3.TabIndex = 44
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle31
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.Margin = New System.Windows.Forms.Padding(0)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(951, 357)
        Me.dgv.TabIndex = 9
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.ButtonX1)
        Me.GroupPanel1.Controls.Add(Me.btnxem)
        Me.GroupPanel1.Controls.Add(Me.btnxuatexcel)
        Me.GroupPanel1.Controls.Add(Me.dtp2)
        Me.GroupPanel1.Controls.Add(Me.dtp1)
        Me.GroupPanel1.Controls.Add(Me.cbbbatdauca)
        Me.GroupPanel1.Controls.Add(Me.cbbnhanvien)
        Me.GroupPanel1.Controls.Add(Me.cbbchonthoigian)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(953, 107)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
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
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 42
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX1.Image = My.Resources.Resources.cancel
        Me.ButtonX1.Location = New System.Drawing.Point(846, 13)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(89, 36)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 220
        Me.ButtonX1.Text = "Thoát"
        '
        'btnxem
        '
        Me.btnxem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxem.Image = My.Resources.Resources.search
        Me.btnxem.Location = New System.Drawing.Point(619, 13)
        Me.btnxem.Name = "btnxem"
        Me.btnxem.Size = New System.Drawing.Size(84, 36)
        Me.btnxem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxem.TabIndex = 219
        Me.btnxem.Text = "Xem"
        '
        'btnxuatexcel
        '
        Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxuatexcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxuatexcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnxuatexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxuatexcel.Image = My.Resources.Resources.Excel
        Me.btnxuatexcel.Location = New System.Drawing.Point(711, 13)
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.Size = New System.Drawing.Size(127, 36)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.TabIndex = 218
        Me.btnxuatexcel.Text = "Xuất excel"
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
        Me.dtp2.Location = New System.Drawing.Point(189, 11)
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
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.dtp2.Size = New System.Drawing.Size(146, 23)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp2.TabIndex = 217
        Me.dtp2.Value = New Date(2021, 3, 18, 9, 33, 30, 274)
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
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(11, 11)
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
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.dtp1.Size = New System.Drawing.Size(146, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp1.TabIndex = 216
        Me.dtp1.Value = New Date(2021, 3, 18, 9, 33, 30, 339)
        '
        'cbbbatdauca
        '
        Me.cbbbatdauca.DisplayMember = "Text"
        Me.cbbbatdauca.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbbatdauca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbbatdauca.FormattingEnabled = True
        Me.cbbbatdauca.ItemHeight = 17
        Me.cbbbatdauca.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8, Me.ComboItem9})
        Me.cbbbatdauca.Location = New System.Drawing.Point(163, 70)
        Me.cbbbatdauca.Name = "cbbbatdauca"
        Me.cbbbatdauca.Size = New System.Drawing.Size(172, 23)
        Me.cbbbatdauca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbbatdauca.TabIndex = 215
        Me.cbbbatdauca.WatermarkText = "Thời gian bắt đầu ca"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Tất cả"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Phòng"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "Mã Hợp Đồng"
        '
        'cbbnhanvien
        '
        Me.cbbnhanvien.DisplayMember = "Text"
        Me.cbbnhanvien.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbnhanvien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbnhanvien.FormattingEnabled = True
        Me.cbbnhanvien.ItemHeight = 17
        Me.cbbnhanvien.Location = New System.Drawing.Point(11, 70)
        Me.cbbnhanvien.Name = "cbbnhanvien"
        Me.cbbnhanvien.Size = New System.Drawing.Size(133, 23)
        Me.cbbnhanvien.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnhanvien.TabIndex = 214
        Me.cbbnhanvien.WatermarkText = "Chọn nhân viên"
        '
        'cbbchonthoigian
        '
        Me.cbbchonthoigian.DisplayMember = "Text"
        Me.cbbchonthoigian.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchonthoigian.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchonthoigian.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchonthoigian.FormattingEnabled = True
        Me.cbbchonthoigian.ItemHeight = 17
        Me.cbbchonthoigian.Items.AddRange(New Object() {Me.tuychinh, Me.cbchotngay, Me.cbchotngayhomqua, Me.homnay, Me._24gioqua, Me.homqua, Me.tuannaycn, Me.tuannayt2, Me._7ngayqua, Me.tuantruoc, Me.tuantruoct2, Me.tuanlamviectruoc, Me._14ngayqua, Me.thangnay, Me._30ngayqua, Me.thangtruoc, Me.theoca})
        Me.cbbchonthoigian.Location = New System.Drawing.Point(11, 39)
        Me.cbbchonthoigian.Name = "cbbchonthoigian"
        Me.cbbchonthoigian.Size = New System.Drawing.Size(324, 23)
        Me.cbbchonthoigian.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchonthoigian.TabIndex = 213
        '
        'tuychinh
        '
        Me.tuychinh.Text = "Tùy chỉnh"
        '
        'cbchotngay
        '
        Me.cbchotngay.Text = "Theo mốc chốt ngày"
        '
        'cbchotngayhomqua
        '
        Me.cbchotngayhomqua.Text = "Theo mốc chốt ngày -1"
        '
        'homnay
        '
        Me.homnay.Text = "Hôm nay"
        '
        '_24gioqua
        '
        Me._24gioqua.Text = "24 Giờ qua"
        '
        'homqua
        '
        Me.homqua.Text = "Hôm qua"
        '
        'tuannaycn
        '
        Me.tuannaycn.Text = "Tuần này ( CN - Hôm này )"
        '
        'tuannayt2
        '
        Me.tuannayt2.Text = "Tuần này ( T2 - Hôm nay )"
        '
        '_7ngayqua
        '
        Me._7ngayqua.Text = "7 ngày qua"
        '
        'tuantruoc
        '
        Me.tuantruoc.Text = "Tuần trước ( CN - T7 )"
        '
        'tuantruoct2
        '
        Me.tuantruoct2.Text = "Tuần trước ( T2 - CN )"
        '
        'tuanlamviectruoc
        '
        Me.tuanlamviectruoc.Text = "Tuần làm việc trước ( T2 - T6 )"
        '
        '_14ngayqua
        '
        Me._14ngayqua.Text = "14 ngày qua"
        '
        'thangnay
        '
        Me.thangnay.Text = "Tháng này"
        '
        '_30ngayqua
        '
        Me._30ngayqua.Text = "30 ngày qua"
        '
        'thangtruoc
        '
        Me.thangtruoc.Text = "Tháng trước"
        '
        'theoca
        '
        Me.theoca.Text = "Lọc theo ca"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(163, 13)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(20, 19)
        Me.LabelX1.TabIndex = 212
        Me.LabelX1.Text = "=>"
        '
        'tabnhatkykhach
        '
        Me.tabnhatkykhach.AttachedControl = Me.SuperTabControlPanel6
        Me.tabnhatkykhach.GlobalItem = False
        Me.tabnhatkykhach.Name = "tabnhatkykhach"
        Me.tabnhatkykhach.Text = "Nhật ký khách "
        Me.tabnhatkykhach.Visible = False
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(953, 440)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "SuperTabItem1"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(953, 465)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.tabkhoathetu
        '
        'tabkhoathetu
        '
        Me.tabkhoathetu.AttachedControl = Me.SuperTabControlPanel5
        Me.tabkhoathetu.GlobalItem = False
        Me.tabkhoathetu.Name = "tabkhoathetu"
        Me.tabkhoathetu.Text = "Nhật ký ghi thẻ"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(953, 465)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.nkhethong
        '
        'nkhethong
        '
        Me.nkhethong.AttachedControl = Me.SuperTabControlPanel2
        Me.nkhethong.GlobalItem = False
        Me.nkhethong.Name = "nkhethong"
        Me.nkhethong.Text = "Nhật ký hệ thống"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(953, 465)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.nkthutien
        '
        'nkthutien
        '
        Me.nkthutien.AttachedControl = Me.SuperTabControlPanel4
        Me.nkthutien.GlobalItem = False
        Me.nkthutien.Name = "nkthutien"
        Me.nkthutien.Text = "Nhật ký thu tiền"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(953, 465)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.nkgiaoca
        '
        'nkgiaoca
        '
        Me.nkgiaoca.AttachedControl = Me.SuperTabControlPanel3
        Me.nkgiaoca.GlobalItem = False
        Me.nkgiaoca.Name = "nkgiaoca"
        Me.nkgiaoca.Text = "Nhật ký giao ca"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Location = New System.Drawing.Point(439, 221)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(75, 23)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 3
        Me.btnthoat.Text = "Thoát"
        Me.btnthoat.Visible = False
        '
        'frmnhatky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(953, 465)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmnhatky"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nhật ký"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel6.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents nkthutien As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents nkgiaoca As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents nkhethong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTabControlPanel5 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabkhoathetu As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel6 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabnhatkykhach As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnxem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtp2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cbbbatdauca As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents cbbnhanvien As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbbchonthoigian As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents tuychinh As DevComponents.Editors.ComboItem
    Friend WithEvents cbchotngay As DevComponents.Editors.ComboItem
    Friend WithEvents cbchotngayhomqua As DevComponents.Editors.ComboItem
    Friend WithEvents homnay As DevComponents.Editors.ComboItem
    Friend WithEvents _24gioqua As DevComponents.Editors.ComboItem
    Friend WithEvents homqua As DevComponents.Editors.ComboItem
    Friend WithEvents tuannaycn As DevComponents.Editors.ComboItem
    Friend WithEvents tuannayt2 As DevComponents.Editors.ComboItem
    Friend WithEvents _7ngayqua As DevComponents.Editors.ComboItem
    Friend WithEvents tuantruoc As DevComponents.Editors.ComboItem
    Friend WithEvents tuantruoct2 As DevComponents.Editors.ComboItem
    Friend WithEvents tuanlamviectruoc As DevComponents.Editors.ComboItem
    Friend WithEvents _14ngayqua As DevComponents.Editors.ComboItem
    Friend WithEvents thangnay As DevComponents.Editors.ComboItem
    Friend WithEvents _30ngayqua As DevComponents.Editors.ComboItem
    Friend WithEvents thangtruoc As DevComponents.Editors.ComboItem
    Friend WithEvents theoca As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
