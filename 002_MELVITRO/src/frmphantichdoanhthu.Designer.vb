<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmphantichdoanhthu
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
        Me.components = New System.ComponentModel.Container()
        Dim XYDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim DataVisualization_Charting_Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim DataVisualization_Charting_SeriesPoint1 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint(1.0R, New Object() {2.0R})
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmphantichdoanhthu))
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ccchart = New DevExpress.XtraCharts.ChartControl()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbkieugop = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.cbbphantich = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.quy = New DevComponents.Editors.ComboItem()
        Me.loinhuan = New DevComponents.Editors.ComboItem()
        Me.khuvuc = New DevComponents.Editors.ComboItem()
        Me.phong = New DevComponents.Editors.ComboItem()
        Me.mathang = New DevComponents.Editors.ComboItem()
        Me.cbbloaibieudo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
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
        Me.btnxem = New DevComponents.DotNetBar.ButtonX()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.chonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.chontatcaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.clchiphi = New DevComponents.Editors.ComboItem()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.ccchart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XYDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataVisualization_Charting_Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.ccchart)
        Me.GroupPanel3.Controls.Add(Me.dgv)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Location = New System.Drawing.Point(0, 97)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(944, 441)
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
        Me.GroupPanel3.TabIndex = 43
        '
        'ccchart
        '
        XYDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XYDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ccchart.Diagram = XYDiagram1
        Me.ccchart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccchart.Legend.Name = "Default Legend"
        Me.ccchart.Location = New System.Drawing.Point(425, 0)
        Me.ccchart.Name = "ccchart"
        Me.ccchart.PaletteName = "Office 2013"
        DataVisualization_Charting_Series1.CheckedInLegend = False
        DataVisualization_Charting_Series1.Name = "Series 1"
        DataVisualization_Charting_Series1.Points.AddRange(New DevExpress.XtraCharts.SeriesPoint() {DataVisualization_Charting_SeriesPoint1})
        Me.ccchart.SeriesSerializable = New DevExpress.XtraCharts.Series() {DataVisualization_Charting_Series1}
        Me.ccchart.Size = New System.Drawing.Size(517, 439)
        Me.ccchart.TabIndex = 2
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgv.ColumnHeadersHeight = 30
        Me.dgv.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgv.EnableHeadersVisualStyles = False
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.MinimumSize = New System.Drawing.Size(1, 0)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgv.RowHeadersVisible = False
        Me.dgv.RowHeadersWidth = 60
        Me.dgv.Size = New System.Drawing.Size(425, 439)
        Me.dgv.TabIndex = 1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.cbbkieugop)
        Me.GroupPanel1.Controls.Add(Me.cbbphantich)
        Me.GroupPanel1.Controls.Add(Me.cbbloaibieudo)
        Me.GroupPanel1.Controls.Add(Me.dtp2)
        Me.GroupPanel1.Controls.Add(Me.dtp1)
        Me.GroupPanel1.Controls.Add(Me.cbbbatdauca)
        Me.GroupPanel1.Controls.Add(Me.cbbnhanvien)
        Me.GroupPanel1.Controls.Add(Me.cbbchonthoigian)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.btnxem)
        Me.GroupPanel1.Controls.Add(Me.btnxuatexcel)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(944, 97)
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
        'cbbkieugop
        '
        Me.cbbkieugop.DisplayMember = "Text"
        Me.cbbkieugop.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbkieugop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbkieugop.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbkieugop.FormattingEnabled = True
        Me.cbbkieugop.ItemHeight = 17
        Me.cbbkieugop.Items.AddRange(New Object() {Me.ComboItem5, Me.ComboItem6})
        Me.cbbkieugop.Location = New System.Drawing.Point(341, 64)
        Me.cbbkieugop.Name = "cbbkieugop"
        Me.cbbkieugop.Size = New System.Drawing.Size(177, 23)
        Me.cbbkieugop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbkieugop.TabIndex = 249
        Me.cbbkieugop.ValueMember = "0"
        Me.cbbkieugop.WatermarkText = "Gộp theo"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Xem theo ngày"
        Me.ComboItem5.Value = "0"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Xem theo tháng"
        '
        'cbbphantich
        '
        Me.cbbphantich.DisplayMember = "Text"
        Me.cbbphantich.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbphantich.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbphantich.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbphantich.FormattingEnabled = True
        Me.cbbphantich.ItemHeight = 17
        Me.cbbphantich.Items.AddRange(New Object() {Me.quy, Me.loinhuan, Me.clchiphi, Me.khuvuc, Me.phong, Me.mathang})
        Me.cbbphantich.Location = New System.Drawing.Point(341, 8)
        Me.cbbphantich.Name = "cbbphantich"
        Me.cbbphantich.Size = New System.Drawing.Size(177, 23)
        Me.cbbphantich.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbphantich.TabIndex = 247
        Me.cbbphantich.WatermarkText = "Phân tích"
        '
        'quy
        '
        Me.quy.Text = "Quỹ"
        '
        'loinhuan
        '
        Me.loinhuan.Text = "Lợi nhuận"
        '
        'khuvuc
        '
        Me.khuvuc.Text = "So sánh giữa các khu vực"
        '
        'phong
        '
        Me.phong.Text = "So sánh giữa các phòng"
        '
        'mathang
        '
        Me.mathang.Text = "So sánh giữa các mặt hàng"
        '
        'cbbloaibieudo
        '
        Me.cbbloaibieudo.DisplayMember = "Text"
        Me.cbbloaibieudo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbloaibieudo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbloaibieudo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbloaibieudo.FormattingEnabled = True
        Me.cbbloaibieudo.ItemHeight = 17
        Me.cbbloaibieudo.Location = New System.Drawing.Point(341, 35)
        Me.cbbloaibieudo.Name = "cbbloaibieudo"
        Me.cbbloaibieudo.Size = New System.Drawing.Size(177, 23)
        Me.cbbloaibieudo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbloaibieudo.TabIndex = 245
        Me.cbbloaibieudo.WatermarkText = "Loại biểu đồ"
        '
        'dtp2
        '
        '
        '
        '
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "dd/MM/yyyy"
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.[Long]
        '
        '
        '
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(189, 6)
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
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground2
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.TodayButtonVisible = True
        Me.dtp2.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp2.Name = "dtp2"
        Me.dtp2.ShowUpDown = True
        Me.dtp2.Size = New System.Drawing.Size(146, 23)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp2.TabIndex = 239
        '
        'dtp1
        '
        '
        '
        '
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "dd/MM/yyyy"
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.[Long]
        '
        '
        '
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(11, 6)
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
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground2
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.TodayButtonVisible = True
        Me.dtp1.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp1.Name = "dtp1"
        Me.dtp1.ShowUpDown = True
        Me.dtp1.Size = New System.Drawing.Size(146, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp1.TabIndex = 238
        '
        'cbbbatdauca
        '
        Me.cbbbatdauca.DisplayMember = "Text"
        Me.cbbbatdauca.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbbatdauca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbbatdauca.FormattingEnabled = True
        Me.cbbbatdauca.ItemHeight = 17
        Me.cbbbatdauca.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8, Me.ComboItem9})
        Me.cbbbatdauca.Location = New System.Drawing.Point(163, 65)
        Me.cbbbatdauca.Name = "cbbbatdauca"
        Me.cbbbatdauca.Size = New System.Drawing.Size(172, 23)
        Me.cbbbatdauca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbbatdauca.TabIndex = 237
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
        Me.cbbnhanvien.Location = New System.Drawing.Point(11, 65)
        Me.cbbnhanvien.Name = "cbbnhanvien"
        Me.cbbnhanvien.Size = New System.Drawing.Size(133, 23)
        Me.cbbnhanvien.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnhanvien.TabIndex = 236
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
        Me.cbbchonthoigian.Location = New System.Drawing.Point(11, 34)
        Me.cbbchonthoigian.Name = "cbbchonthoigian"
        Me.cbbchonthoigian.Size = New System.Drawing.Size(324, 23)
        Me.cbbchonthoigian.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchonthoigian.TabIndex = 235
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
        Me.LabelX1.Location = New System.Drawing.Point(163, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(20, 19)
        Me.LabelX1.TabIndex = 234
        Me.LabelX1.Text = "=>"
        '
        'btnxem
        '
        Me.btnxem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxem.Image = My.Resources.Resources.search
        Me.btnxem.Location = New System.Drawing.Point(804, 8)
        Me.btnxem.Name = "btnxem"
        Me.btnxem.Size = New System.Drawing.Size(135, 36)
        Me.btnxem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxem.TabIndex = 232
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
        Me.btnxuatexcel.Location = New System.Drawing.Point(804, 55)
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.Size = New System.Drawing.Size(127, 36)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.TabIndex = 34
        Me.btnxuatexcel.Text = "Xuất excel"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.chonToolStripMenuItem, Me.chontatcaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(136, 48)
        '
        'chonToolStripMenuItem
        '
        Me.chonToolStripMenuItem.Checked = True
        Me.chonToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chonToolStripMenuItem.Name = "chonToolStripMenuItem"
        Me.chonToolStripMenuItem.ShowShortcutKeys = False
        Me.chonToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.chonToolStripMenuItem.Text = "Chọn"
        '
        'chontatcaToolStripMenuItem
        '
        Me.chontatcaToolStripMenuItem.Name = "chontatcaToolStripMenuItem"
        Me.chontatcaToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.chontatcaToolStripMenuItem.Text = "Chọn tất cả"
        '
        'clchiphi
        '
        Me.clchiphi.Text = "Chi phí đã phân bổ"
        '
        'frmphantichdoanhthu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(944, 538)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmphantichdoanhthu"
        Me.Text = "Phân tích doanh thu"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupPanel3.ResumeLayout(False)
        CType(XYDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataVisualization_Charting_Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccchart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnxem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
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
    Friend WithEvents ccchart As DevExpress.XtraCharts.ChartControl
    Friend WithEvents cbbloaibieudo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbbphantich As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents phong As DevComponents.Editors.ComboItem
    Friend WithEvents mathang As DevComponents.Editors.ComboItem
    Friend WithEvents khuvuc As DevComponents.Editors.ComboItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cbbkieugop As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents quy As DevComponents.Editors.ComboItem
    Friend WithEvents loinhuan As DevComponents.Editors.ComboItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents chonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chontatcaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents clchiphi As DevComponents.Editors.ComboItem
End Class
