<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmchi_phi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmchi_phi))
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel()
        Me.txtsotien = New DevComponents.Editors.IntegerInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtnoidung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.dtpden = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dtptu = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cbbloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ckbphanbo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckinhoadon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbthuchi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.btnedt = New DevComponents.DotNetBar.ButtonX()
        Me.btnchonloaichiphi = New DevComponents.DotNetBar.ButtonX()
        Me.cbbloaichiphi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dtpden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtptu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel7.SuspendLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReflectionLabel1
        '
        Me.ReflectionLabel1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.ReflectionLabel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionLabel1.BackgroundStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReflectionLabel1.Font = New System.Drawing.Font("Times New Roman", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflectionLabel1.Location = New System.Drawing.Point(45, 14)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(197, 49)
        Me.ReflectionLabel1.TabIndex = 9
        Me.ReflectionLabel1.Text = "<b>Thu chi phát sinh</b><font color=""#17365D""></font>"
        '
        'txtsotien
        '
        '
        '
        '
        Me.txtsotien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsotien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsotien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsotien.DisplayFormat = "#,### đ"
        Me.txtsotien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsotien.Increment = 3
        Me.txtsotien.InputMouseWheelEnabled = False
        Me.txtsotien.Location = New System.Drawing.Point(197, 91)
        Me.txtsotien.MouseWheelValueChangeEnabled = False
        Me.txtsotien.Name = "txtsotien"
        Me.txtsotien.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtsotien.Size = New System.Drawing.Size(89, 23)
        Me.txtsotien.TabIndex = 133
        Me.txtsotien.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtsotien.WatermarkText = "đ"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(122, 91)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(69, 23)
        Me.LabelX1.TabIndex = 10
        Me.LabelX1.Text = "Số tiền"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(19, 122)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(267, 23)
        Me.LabelX2.TabIndex = 12
        Me.LabelX2.Text = "Nội dung"
        '
        'txtnoidung
        '
        '
        '
        '
        Me.txtnoidung.Border.Class = "TextBoxBorder"
        Me.txtnoidung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnoidung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnoidung.Location = New System.Drawing.Point(19, 151)
        Me.txtnoidung.Multiline = True
        Me.txtnoidung.Name = "txtnoidung"
        Me.txtnoidung.Size = New System.Drawing.Size(267, 80)
        Me.txtnoidung.TabIndex = 13
        '
        'GroupPanel2
        '
        '
        '
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.LabelX6)
        Me.GroupPanel2.Controls.Add(Me.dtpden)
        Me.GroupPanel2.Controls.Add(Me.LabelX5)
        Me.GroupPanel2.Controls.Add(Me.dtptu)
        Me.GroupPanel2.Controls.Add(Me.cbbloai)
        Me.GroupPanel2.Controls.Add(Me.ckbphanbo)
        Me.GroupPanel2.Controls.Add(Me.LabelX4)
        Me.GroupPanel2.Controls.Add(Me.dtp1)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel7)
        Me.GroupPanel2.Controls.Add(Me.cbthuchi)
        Me.GroupPanel2.Controls.Add(Me.btnthoat)
        Me.GroupPanel2.Controls.Add(Me.btnedt)
        Me.GroupPanel2.Controls.Add(Me.btnchonloaichiphi)
        Me.GroupPanel2.Controls.Add(Me.cbbloaichiphi)
        Me.GroupPanel2.Controls.Add(Me.LabelX3)
        Me.GroupPanel2.Controls.Add(Me.tb)
        Me.GroupPanel2.Controls.Add(Me.ReflectionLabel1)
        Me.GroupPanel2.Controls.Add(Me.txtsotien)
        Me.GroupPanel2.Controls.Add(Me.LabelX1)
        Me.GroupPanel2.Controls.Add(Me.LabelX2)
        Me.GroupPanel2.Controls.Add(Me.txtnoidung)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(301, 646)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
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
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 136
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(59, 389)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(79, 19)
        Me.LabelX6.TabIndex = 239
        Me.LabelX6.Text = "Đến"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpden
        '
        Me.dtpden.AllowEmptyState = False
        '
        '
        '
        Me.dtpden.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpden.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpden.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpden.ButtonDropDown.Visible = True
        Me.dtpden.CustomFormat = " dd/MM/yyyy"
        Me.dtpden.Enabled = False
        Me.dtpden.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtpden.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpden.IsPopupCalendarOpen = False
        Me.dtpden.Location = New System.Drawing.Point(152, 389)
        '
        '
        '
        Me.dtpden.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtpden.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpden.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpden.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpden.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtpden.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtpden.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtpden.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtpden.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtpden.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpden.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtpden.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpden.MonthCalendar.TodayButtonVisible = True
        Me.dtpden.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtpden.Name = "dtpden"
        Me.dtpden.Size = New System.Drawing.Size(113, 23)
        Me.dtpden.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.dtpden.TabIndex = 238
        Me.dtpden.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.Time24H
        Me.dtpden.Value = New Date(2016, 11, 16, 23, 42, 4, 554)
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(59, 364)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(79, 19)
        Me.LabelX5.TabIndex = 237
        Me.LabelX5.Text = "Từ"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtptu
        '
        Me.dtptu.AllowEmptyState = False
        '
        '
        '
        Me.dtptu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtptu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtptu.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtptu.ButtonDropDown.Visible = True
        Me.dtptu.CustomFormat = " dd/MM/yyyy"
        Me.dtptu.Enabled = False
        Me.dtptu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtptu.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtptu.IsPopupCalendarOpen = False
        Me.dtptu.Location = New System.Drawing.Point(152, 360)
        '
        '
        '
        Me.dtptu.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtptu.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtptu.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtptu.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtptu.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtptu.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtptu.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtptu.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtptu.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtptu.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtptu.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtptu.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtptu.MonthCalendar.TodayButtonVisible = True
        Me.dtptu.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtptu.Name = "dtptu"
        Me.dtptu.Size = New System.Drawing.Size(113, 23)
        Me.dtptu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.dtptu.TabIndex = 236
        Me.dtptu.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.Time24H
        Me.dtptu.Value = New Date(2016, 11, 16, 23, 42, 4, 554)
        '
        'cbbloai
        '
        Me.cbbloai.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbbloai.DisplayMember = "Text"
        Me.cbbloai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbloai.Enabled = False
        Me.cbbloai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbloai.FormattingEnabled = True
        Me.cbbloai.ItemHeight = 17
        Me.cbbloai.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cbbloai.Location = New System.Drawing.Point(152, 330)
        Me.cbbloai.Name = "cbbloai"
        Me.cbbloai.Size = New System.Drawing.Size(113, 23)
        Me.cbbloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cbbloai.TabIndex = 235
        Me.cbbloai.ValueMember = "0"
        Me.cbbloai.WatermarkText = "Loại thu chi"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Theo ngày"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Theo tháng"
        '
        'ckbphanbo
        '
        Me.ckbphanbo.AutoSize = True
        '
        '
        '
        Me.ckbphanbo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbphanbo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbphanbo.Location = New System.Drawing.Point(19, 333)
        Me.ckbphanbo.Name = "ckbphanbo"
        Me.ckbphanbo.Size = New System.Drawing.Size(127, 19)
        Me.ckbphanbo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ckbphanbo.TabIndex = 233
        Me.ckbphanbo.Text = "Phân bổ chi phí"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(34, 287)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(79, 19)
        Me.LabelX4.TabIndex = 232
        Me.LabelX4.Text = "Ngày"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtp1
        '
        Me.dtp1.AllowEmptyState = False
        '
        '
        '
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(119, 286)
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
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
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
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.TodayButtonVisible = True
        Me.dtp1.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(146, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.dtp1.TabIndex = 231
        Me.dtp1.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.Time24H
        Me.dtp1.Value = New Date(CType(0, Long))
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
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 545)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(299, 69)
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
        Me.GroupPanel7.TabIndex = 201
        Me.GroupPanel7.Text = "Thiết lập in hóa đơn"
        Me.GroupPanel7.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'cbngonngu
        '
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbngonngu.FormattingEnabled = True
        Me.cbngonngu.ItemHeight = 17
        Me.cbngonngu.Location = New System.Drawing.Point(182, 27)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(112, 23)
        Me.cbngonngu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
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
        Me.txtsoban.Location = New System.Drawing.Point(248, 0)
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
        Me.LabelX11.Location = New System.Drawing.Point(142, 2)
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
        Me.ckxemtruoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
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
        Me.ckinhoadon.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ckinhoadon.TabIndex = 148
        Me.ckinhoadon.Text = "In hóa đơn"
        '
        'cbthuchi
        '
        Me.cbthuchi.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbthuchi.DisplayMember = "Text"
        Me.cbthuchi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbthuchi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbthuchi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbthuchi.FormattingEnabled = True
        Me.cbthuchi.ItemHeight = 17
        Me.cbthuchi.Items.AddRange(New Object() {Me.ComboItem5, Me.ComboItem6})
        Me.cbthuchi.Location = New System.Drawing.Point(19, 91)
        Me.cbthuchi.Name = "cbthuchi"
        Me.cbthuchi.Size = New System.Drawing.Size(97, 23)
        Me.cbthuchi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cbthuchi.TabIndex = 200
        Me.cbthuchi.WatermarkText = "Thu chi"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Chi phí "
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Thu nhập"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(157, 443)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnthoat.TabIndex = 151
        Me.btnthoat.Text = "Thoát"
        '
        'btnedt
        '
        Me.btnedt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnedt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnedt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnedt.Image = My.Resources.Resources.add
        Me.btnedt.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnedt.Location = New System.Drawing.Point(38, 443)
        Me.btnedt.Name = "btnedt"
        Me.btnedt.Size = New System.Drawing.Size(100, 36)
        Me.btnedt.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnedt.TabIndex = 199
        Me.btnedt.Text = "Thêm"
        '
        'btnchonloaichiphi
        '
        Me.btnchonloaichiphi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnchonloaichiphi.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnchonloaichiphi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnchonloaichiphi.Image = My.Resources.Resources.add
        Me.btnchonloaichiphi.Location = New System.Drawing.Point(249, 237)
        Me.btnchonloaichiphi.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnchonloaichiphi.Name = "btnchonloaichiphi"
        Me.btnchonloaichiphi.Size = New System.Drawing.Size(37, 34)
        Me.btnchonloaichiphi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnchonloaichiphi.TabIndex = 197
        Me.btnchonloaichiphi.Tooltip = "Chọn loại chi phí"
        '
        'cbbloaichiphi
        '
        Me.cbbloaichiphi.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbbloaichiphi.DisplayMember = "Text"
        Me.cbbloaichiphi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbloaichiphi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbloaichiphi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbloaichiphi.FormattingEnabled = True
        Me.cbbloaichiphi.ItemHeight = 17
        Me.cbbloaichiphi.Location = New System.Drawing.Point(119, 244)
        Me.cbbloaichiphi.Name = "cbbloaichiphi"
        Me.cbbloaichiphi.Size = New System.Drawing.Size(125, 23)
        Me.cbbloaichiphi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cbbloaichiphi.TabIndex = 196
        Me.cbbloaichiphi.WatermarkText = "Loại thu chi"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(19, 246)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(94, 19)
        Me.LabelX3.TabIndex = 195
        Me.LabelX3.Text = "Loại thu chi"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.tb.Location = New System.Drawing.Point(0, 614)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(299, 30)
        Me.tb.TabIndex = 134
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GroupPanel1
        '
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel1.Location = New System.Drawing.Point(301, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(841, 646)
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
        Me.GroupPanel1.TabIndex = 138
        '
        'frmchi_phi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(1142, 646)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel2)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(16, 600)
        Me.Name = "frmchi_phi"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quản lý thu chi ngoài"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.dtpden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtptu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel7.PerformLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents txtsotien As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtnoidung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents tb As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnchonloaichiphi As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbloaichiphi As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnedt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbthuchi As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbngonngu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtsoban As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ckxemtruoc As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckinhoadon As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents ckbphanbo As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cbbloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpden As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtptu As DevComponents.Editors.DateTimeAdv.DateTimeInput
End Class
