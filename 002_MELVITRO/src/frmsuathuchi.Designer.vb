<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsuathuchi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmsuathuchi))
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel()
        Me.txtsotien = New DevComponents.Editors.IntegerInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtnoidung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtmathuchi = New DevComponents.Editors.IntegerInput()
        Me.cbthuchi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.btnxoa = New DevComponents.DotNetBar.ButtonX()
        Me.btnedt = New DevComponents.DotNetBar.ButtonX()
        Me.btnchonloaichiphi = New DevComponents.DotNetBar.ButtonX()
        Me.cbbloaichiphi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.dtpden = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dtptu = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cbbloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ckbphanbo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtmathuchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtptu, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ReflectionLabel1.Text = "<b>Sửa xóa thu chi</b><font color=""#17365D""></font>"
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
        Me.txtsotien.Location = New System.Drawing.Point(197, 96)
        Me.txtsotien.MouseWheelValueChangeEnabled = False
        Me.txtsotien.Name = "txtsotien"
        Me.txtsotien.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtsotien.Size = New System.Drawing.Size(89, 23)
        Me.txtsotien.TabIndex = 133
        Me.txtsotien.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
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
        Me.LabelX1.Location = New System.Drawing.Point(122, 96)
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
        Me.LabelX2.Location = New System.Drawing.Point(19, 127)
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
        Me.txtnoidung.Location = New System.Drawing.Point(19, 156)
        Me.txtnoidung.Multiline = True
        Me.txtnoidung.Name = "txtnoidung"
        Me.txtnoidung.Size = New System.Drawing.Size(267, 80)
        Me.txtnoidung.TabIndex = 13
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.LabelX6)
        Me.GroupPanel2.Controls.Add(Me.dtpden)
        Me.GroupPanel2.Controls.Add(Me.LabelX5)
        Me.GroupPanel2.Controls.Add(Me.dtptu)
        Me.GroupPanel2.Controls.Add(Me.cbbloai)
        Me.GroupPanel2.Controls.Add(Me.ckbphanbo)
        Me.GroupPanel2.Controls.Add(Me.btnthoat)
        Me.GroupPanel2.Controls.Add(Me.LabelX4)
        Me.GroupPanel2.Controls.Add(Me.txtmathuchi)
        Me.GroupPanel2.Controls.Add(Me.cbthuchi)
        Me.GroupPanel2.Controls.Add(Me.btnxoa)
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
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(314, 456)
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
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(206, 409)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(80, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnthoat.TabIndex = 203
        Me.btnthoat.Text = "Thoát"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(19, 67)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(169, 23)
        Me.LabelX4.TabIndex = 202
        Me.LabelX4.Text = "Mã thu chi"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtmathuchi
        '
        '
        '
        '
        Me.txtmathuchi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtmathuchi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmathuchi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtmathuchi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmathuchi.Increment = 3
        Me.txtmathuchi.InputMouseWheelEnabled = False
        Me.txtmathuchi.IsInputReadOnly = True
        Me.txtmathuchi.Location = New System.Drawing.Point(197, 67)
        Me.txtmathuchi.MouseWheelValueChangeEnabled = False
        Me.txtmathuchi.Name = "txtmathuchi"
        Me.txtmathuchi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmathuchi.Size = New System.Drawing.Size(89, 23)
        Me.txtmathuchi.TabIndex = 201
        Me.txtmathuchi.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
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
        Me.cbthuchi.Location = New System.Drawing.Point(19, 96)
        Me.cbthuchi.Name = "cbthuchi"
        Me.cbthuchi.Size = New System.Drawing.Size(97, 23)
        Me.cbthuchi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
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
        'btnxoa
        '
        Me.btnxoa.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxoa.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxoa.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnxoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxoa.Image = My.Resources.Resources.Delete1
        Me.btnxoa.Location = New System.Drawing.Point(113, 409)
        Me.btnxoa.Name = "btnxoa"
        Me.btnxoa.Size = New System.Drawing.Size(80, 36)
        Me.btnxoa.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnxoa.TabIndex = 151
        Me.btnxoa.Text = "Xóa"
        '
        'btnedt
        '
        Me.btnedt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnedt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnedt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnedt.Image = My.Resources.Resources.edit
        Me.btnedt.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnedt.Location = New System.Drawing.Point(20, 409)
        Me.btnedt.Name = "btnedt"
        Me.btnedt.Size = New System.Drawing.Size(79, 36)
        Me.btnedt.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnedt.TabIndex = 199
        Me.btnedt.Text = "Sửa"
        '
        'btnchonloaichiphi
        '
        Me.btnchonloaichiphi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnchonloaichiphi.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnchonloaichiphi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnchonloaichiphi.Image = My.Resources.Resources.add
        Me.btnchonloaichiphi.Location = New System.Drawing.Point(249, 242)
        Me.btnchonloaichiphi.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnchonloaichiphi.Name = "btnchonloaichiphi"
        Me.btnchonloaichiphi.Size = New System.Drawing.Size(37, 34)
        Me.btnchonloaichiphi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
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
        Me.cbbloaichiphi.Location = New System.Drawing.Point(119, 249)
        Me.cbbloaichiphi.Name = "cbbloaichiphi"
        Me.cbbloaichiphi.Size = New System.Drawing.Size(125, 23)
        Me.cbbloaichiphi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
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
        Me.LabelX3.Location = New System.Drawing.Point(19, 251)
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
        Me.tb.Location = New System.Drawing.Point(0, 424)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(312, 30)
        Me.tb.TabIndex = 134
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(60, 363)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(79, 19)
        Me.LabelX6.TabIndex = 245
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
        Me.dtpden.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpden.ButtonDropDown.Visible = True
        Me.dtpden.CustomFormat = " dd/MM/yyyy"
        Me.dtpden.Enabled = False
        Me.dtpden.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtpden.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpden.IsPopupCalendarOpen = False
        Me.dtpden.Location = New System.Drawing.Point(153, 363)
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
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpden.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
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
        Me.dtpden.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpden.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpden.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpden.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpden.MonthCalendar.TodayButtonVisible = True
        Me.dtpden.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtpden.Name = "dtpden"
        Me.dtpden.Size = New System.Drawing.Size(113, 23)
        Me.dtpden.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtpden.TabIndex = 244
        Me.dtpden.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.Time12H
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
        Me.LabelX5.Location = New System.Drawing.Point(60, 338)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(79, 19)
        Me.LabelX5.TabIndex = 243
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
        Me.dtptu.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtptu.ButtonDropDown.Visible = True
        Me.dtptu.CustomFormat = " dd/MM/yyyy"
        Me.dtptu.Enabled = False
        Me.dtptu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtptu.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtptu.IsPopupCalendarOpen = False
        Me.dtptu.Location = New System.Drawing.Point(153, 334)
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
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtptu.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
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
        Me.dtptu.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtptu.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtptu.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtptu.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtptu.MonthCalendar.TodayButtonVisible = True
        Me.dtptu.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtptu.Name = "dtptu"
        Me.dtptu.Size = New System.Drawing.Size(113, 23)
        Me.dtptu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtptu.TabIndex = 242
        Me.dtptu.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.Time12H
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
        Me.cbbloai.Location = New System.Drawing.Point(153, 304)
        Me.cbbloai.Name = "cbbloai"
        Me.cbbloai.Size = New System.Drawing.Size(113, 23)
        Me.cbbloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cbbloai.TabIndex = 241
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
        Me.ckbphanbo.Location = New System.Drawing.Point(20, 307)
        Me.ckbphanbo.Name = "ckbphanbo"
        Me.ckbphanbo.Size = New System.Drawing.Size(127, 19)
        Me.ckbphanbo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ckbphanbo.TabIndex = 240
        Me.ckbphanbo.Text = "Phân bổ chi phí"
        '
        'frmsuathuchi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(314, 456)
        Me.Controls.Add(Me.GroupPanel2)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmsuathuchi"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sửa xóa thu chi"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txtmathuchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtptu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents txtsotien As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtnoidung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents tb As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnchonloaichiphi As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbloaichiphi As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnxoa As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnedt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbthuchi As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtmathuchi As DevComponents.Editors.IntegerInput
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpden As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtptu As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cbbloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ckbphanbo As DevComponents.DotNetBar.Controls.CheckBoxX

End Class
