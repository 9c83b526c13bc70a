<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaokhotonghop
    Inherits DevComponents.DotNetBar.Office2007Form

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmbaocaokhotonghop))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.btnprint = New DevComponents.DotNetBar.ButtonX()
    Me.btn_xem = New DevComponents.DotNetBar.ButtonX()
    Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.cbbcot = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.cbbmakho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.cbbchonloaibaocao = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.bctonghop = New DevComponents.Editors.ComboItem()
    Me.bcnhaphang = New DevComponents.Editors.ComboItem()
    Me.bcbanhang = New DevComponents.Editors.ComboItem()
    Me.bcchebien = New DevComponents.Editors.ComboItem()
    Me.bcchuyenkho = New DevComponents.Editors.ComboItem()
    Me.bcchothue = New DevComponents.Editors.ComboItem()
    Me.bcbanhangkhac = New DevComponents.Editors.ComboItem()
    Me.bcnhacungcap = New DevComponents.Editors.ComboItem()
    Me.ckbnhomtheomathang = New System.Windows.Forms.CheckBox()
    Me.GroupPanel10 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
    Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
    Me.cbbnhanvien = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
    Me.cbbbatdauca = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.ComboItem7 = New DevComponents.Editors.ComboItem()
    Me.ComboItem8 = New DevComponents.Editors.ComboItem()
    Me.ComboItem9 = New DevComponents.Editors.ComboItem()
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
    Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
    Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.txt_tong_tien = New DevComponents.Editors.DoubleInput()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.menulocdulieu = New System.Windows.Forms.ToolStripMenuItem()
    Me.menushowall = New System.Windows.Forms.ToolStripMenuItem()
    Me.menuhienthiloc = New System.Windows.Forms.ToolStripMenuItem()
    Me.SuanhaphangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.InMãVạchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.menuancot = New System.Windows.Forms.ToolStripMenuItem()
    Me.menuhiencot = New System.Windows.Forms.ToolStripMenuItem()
    Me.menuhienallcot = New System.Windows.Forms.ToolStripMenuItem()
    Me.GroupPanel1.SuspendLayout()
    Me.GroupPanel9.SuspendLayout()
    Me.GroupPanel4.SuspendLayout()
    Me.GroupPanel10.SuspendLayout()
    CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupPanel2.SuspendLayout()
    CType(Me.txt_tong_tien, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupPanel3.SuspendLayout()
    CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ContextMenuStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'GroupPanel1
    '
    Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.GroupPanel1.Controls.Add(Me.btnprint)
    Me.GroupPanel1.Controls.Add(Me.btn_xem)
    Me.GroupPanel1.Controls.Add(Me.GroupPanel9)
    Me.GroupPanel1.Controls.Add(Me.GroupPanel4)
    Me.GroupPanel1.Controls.Add(Me.GroupPanel10)
    Me.GroupPanel1.Controls.Add(Me.btnxuatexcel)
    resources.ApplyResources(Me.GroupPanel1, "GroupPanel1")
    Me.GroupPanel1.Name = "GroupPanel1"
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
    Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    'btnprint
    '
    Me.btnprint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    resources.ApplyResources(Me.btnprint, "btnprint")
    Me.btnprint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.btnprint.Image = CType(resources.GetObject("btnprint.Image"), System.Drawing.Image)
    Me.btnprint.ImageFixedSize = New System.Drawing.Size(24, 24)
    Me.btnprint.Name = "btnprint"
    Me.btnprint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    '
    'btn_xem
    '
    Me.btn_xem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    resources.ApplyResources(Me.btn_xem, "btn_xem")
    Me.btn_xem.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.btn_xem.Image = My.Resources.Resources.search
    Me.btn_xem.Name = "btn_xem"
    Me.btn_xem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    '
    'GroupPanel9
    '
    Me.GroupPanel9.BackColor = System.Drawing.Color.Transparent
    Me.GroupPanel9.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.GroupPanel9.Controls.Add(Me.cbbcot)
    Me.GroupPanel9.Controls.Add(Me.txttimkiem)
    resources.ApplyResources(Me.GroupPanel9, "GroupPanel9")
    Me.GroupPanel9.DrawTitleBox = False
    Me.GroupPanel9.Name = "GroupPanel9"
    Me.GroupPanel9.Style.BackColor = System.Drawing.Color.Transparent
    Me.GroupPanel9.Style.BackColor2 = System.Drawing.Color.Transparent
    Me.GroupPanel9.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel9.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.GroupPanel9.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel9.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel9.Style.BorderRightWidth = 1
    Me.GroupPanel9.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel9.Style.BorderTopWidth = 1
    Me.GroupPanel9.Style.CornerDiameter = 4
    Me.GroupPanel9.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel9.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.GroupPanel9.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.GroupPanel9.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
    Me.GroupPanel9.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel9.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    'cbbcot
    '
    Me.cbbcot.DisplayMember = "Text"
    Me.cbbcot.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cbbcot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.cbbcot, "cbbcot")
    Me.cbbcot.FormattingEnabled = True
    Me.cbbcot.Name = "cbbcot"
    Me.cbbcot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    '
    'txttimkiem
    '
    Me.txttimkiem.BackColor = System.Drawing.Color.White
    Me.txttimkiem.Border.Class = "TextBoxBorder"
    Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    resources.ApplyResources(Me.txttimkiem, "txttimkiem")
    Me.txttimkiem.ForeColor = System.Drawing.Color.Black
    Me.txttimkiem.Name = "txttimkiem"
    Me.txttimkiem.PreventEnterBeep = True
    Me.txttimkiem.WatermarkImage = My.Resources.Resources.search
    '
    'GroupPanel4
    '
    Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
    Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.GroupPanel4.Controls.Add(Me.cbbmakho)
    Me.GroupPanel4.Controls.Add(Me.cbbchonloaibaocao)
    Me.GroupPanel4.Controls.Add(Me.ckbnhomtheomathang)
    resources.ApplyResources(Me.GroupPanel4, "GroupPanel4")
    Me.GroupPanel4.DrawTitleBox = False
    Me.GroupPanel4.Name = "GroupPanel4"
    Me.GroupPanel4.Style.BackColor = System.Drawing.Color.Transparent
    Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.Transparent
    Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel4.Style.BorderRightWidth = 1
    Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel4.Style.BorderTopWidth = 1
    Me.GroupPanel4.Style.CornerDiameter = 4
    Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
    Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    'cbbmakho
    '
    Me.cbbmakho.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
    Me.cbbmakho.DisplayMember = "Text"
    Me.cbbmakho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cbbmakho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.cbbmakho, "cbbmakho")
    Me.cbbmakho.FormattingEnabled = True
    Me.cbbmakho.Name = "cbbmakho"
    Me.cbbmakho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    '
    'cbbchonloaibaocao
    '
    Me.cbbchonloaibaocao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
    Me.cbbchonloaibaocao.DisplayMember = "Text"
    Me.cbbchonloaibaocao.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cbbchonloaibaocao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.cbbchonloaibaocao, "cbbchonloaibaocao")
    Me.cbbchonloaibaocao.FormattingEnabled = True
    Me.cbbchonloaibaocao.Items.AddRange(New Object() {Me.bctonghop, Me.bcnhaphang, Me.bcbanhang, Me.bcchebien, Me.bcchuyenkho, Me.bcchothue, Me.bcbanhangkhac, Me.bcnhacungcap})
    Me.cbbchonloaibaocao.Name = "cbbchonloaibaocao"
    Me.cbbchonloaibaocao.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    '
    'bctonghop
    '
    resources.ApplyResources(Me.bctonghop, "bctonghop")
    '
    'bcnhaphang
    '
    resources.ApplyResources(Me.bcnhaphang, "bcnhaphang")
    '
    'bcbanhang
    '
    resources.ApplyResources(Me.bcbanhang, "bcbanhang")
    '
    'bcchebien
    '
    resources.ApplyResources(Me.bcchebien, "bcchebien")
    '
    'bcchuyenkho
    '
    resources.ApplyResources(Me.bcchuyenkho, "bcchuyenkho")
    '
    'bcchothue
    '
    resources.ApplyResources(Me.bcchothue, "bcchothue")
    '
    'bcbanhangkhac
    '
    resources.ApplyResources(Me.bcbanhangkhac, "bcbanhangkhac")
    '
    'bcnhacungcap
    '
    resources.ApplyResources(Me.bcnhacungcap, "bcnhacungcap")
    '
    'ckbnhomtheomathang
    '
    resources.ApplyResources(Me.ckbnhomtheomathang, "ckbnhomtheomathang")
    Me.ckbnhomtheomathang.Name = "ckbnhomtheomathang"
    Me.ckbnhomtheomathang.UseVisualStyleBackColor = True
    '
    'GroupPanel10
    '
    Me.GroupPanel10.BackColor = System.Drawing.Color.Transparent
    Me.GroupPanel10.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.GroupPanel10.Controls.Add(Me.dtp1)
    Me.GroupPanel10.Controls.Add(Me.LabelX3)
    Me.GroupPanel10.Controls.Add(Me.cbbnhanvien)
    Me.GroupPanel10.Controls.Add(Me.dtp2)
    Me.GroupPanel10.Controls.Add(Me.cbbbatdauca)
    Me.GroupPanel10.Controls.Add(Me.cbbchonthoigian)
    resources.ApplyResources(Me.GroupPanel10, "GroupPanel10")
    Me.GroupPanel10.DrawTitleBox = False
    Me.GroupPanel10.Name = "GroupPanel10"
    Me.GroupPanel10.Style.BackColor = System.Drawing.Color.Transparent
    Me.GroupPanel10.Style.BackColor2 = System.Drawing.Color.Transparent
    Me.GroupPanel10.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel10.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.GroupPanel10.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel10.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel10.Style.BorderRightWidth = 1
    Me.GroupPanel10.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel10.Style.BorderTopWidth = 1
    Me.GroupPanel10.Style.CornerDiameter = 4
    Me.GroupPanel10.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel10.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.GroupPanel10.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.GroupPanel10.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
    Me.GroupPanel10.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel10.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    'dtp1
    '
    Me.dtp1.AllowEmptyState = False
    Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
    Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
    Me.dtp1.ButtonDropDown.Visible = True
    resources.ApplyResources(Me.dtp1, "dtp1")
    Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.[Short]
    Me.dtp1.IsPopupCalendarOpen = False
    Me.dtp1.MonthCalendar.AnnuallyMarkedDates = CType(resources.GetObject("dtp1.MonthCalendar.AnnuallyMarkedDates"), Date())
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
    Me.dtp1.MonthCalendar.MarkedDates = CType(resources.GetObject("dtp1.MonthCalendar.MarkedDates"), Date())
    Me.dtp1.MonthCalendar.MonthlyMarkedDates = CType(resources.GetObject("dtp1.MonthCalendar.MonthlyMarkedDates"), Date())
    Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
    Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
    Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.dtp1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtp1.MonthCalendar.TodayButtonVisible = True
    Me.dtp1.MonthCalendar.WeeklyMarkedDays = CType(resources.GetObject("dtp1.MonthCalendar.WeeklyMarkedDays"), System.DayOfWeek())
    Me.dtp1.Name = "dtp1"
    Me.dtp1.ShowUpDown = True
    Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.dtp1.Value = New Date(2017, 10, 10, 9, 14, 30, 413)
    '
    'LabelX3
    '
    resources.ApplyResources(Me.LabelX3, "LabelX3")
    Me.LabelX3.BackColor = System.Drawing.Color.Transparent
    Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX3.Name = "LabelX3"
    '
    'cbbnhanvien
    '
    Me.cbbnhanvien.DisplayMember = "Text"
    Me.cbbnhanvien.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    resources.ApplyResources(Me.cbbnhanvien, "cbbnhanvien")
    Me.cbbnhanvien.FormattingEnabled = True
    Me.cbbnhanvien.Name = "cbbnhanvien"
    Me.cbbnhanvien.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    '
    'dtp2
    '
    Me.dtp2.AllowEmptyState = False
    Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
    Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
    Me.dtp2.ButtonDropDown.Visible = True
    resources.ApplyResources(Me.dtp2, "dtp2")
    Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.[Short]
    Me.dtp2.IsPopupCalendarOpen = False
    Me.dtp2.MonthCalendar.AnnuallyMarkedDates = CType(resources.GetObject("dtp2.MonthCalendar.AnnuallyMarkedDates"), Date())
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
    Me.dtp2.MonthCalendar.MarkedDates = CType(resources.GetObject("dtp2.MonthCalendar.MarkedDates"), Date())
    Me.dtp2.MonthCalendar.MonthlyMarkedDates = CType(resources.GetObject("dtp2.MonthCalendar.MonthlyMarkedDates"), Date())
    Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
    Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
    Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.dtp2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtp2.MonthCalendar.TodayButtonVisible = True
    Me.dtp2.MonthCalendar.WeeklyMarkedDays = CType(resources.GetObject("dtp2.MonthCalendar.WeeklyMarkedDays"), System.DayOfWeek())
    Me.dtp2.Name = "dtp2"
    Me.dtp2.ShowUpDown = True
    Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.dtp2.Value = New Date(2017, 10, 10, 9, 14, 30, 243)
    '
    'cbbbatdauca
    '
    Me.cbbbatdauca.DisplayMember = "Text"
    Me.cbbbatdauca.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    resources.ApplyResources(Me.cbbbatdauca, "cbbbatdauca")
    Me.cbbbatdauca.FormattingEnabled = True
    Me.cbbbatdauca.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8, Me.ComboItem9})
    Me.cbbbatdauca.Name = "cbbbatdauca"
    Me.cbbbatdauca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    '
    'ComboItem7
    '
    resources.ApplyResources(Me.ComboItem7, "ComboItem7")
    '
    'ComboItem8
    '
    resources.ApplyResources(Me.ComboItem8, "ComboItem8")
    '
    'ComboItem9
    '
    resources.ApplyResources(Me.ComboItem9, "ComboItem9")
    '
    'cbbchonthoigian
    '
    Me.cbbchonthoigian.DisplayMember = "Text"
    Me.cbbchonthoigian.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cbbchonthoigian.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    resources.ApplyResources(Me.cbbchonthoigian, "cbbchonthoigian")
    Me.cbbchonthoigian.FormattingEnabled = True
    Me.cbbchonthoigian.Items.AddRange(New Object() {Me.tuychinh, Me.cbchotngay, Me.cbchotngayhomqua, Me.homnay, Me._24gioqua, Me.homqua, Me.tuannaycn, Me.tuannayt2, Me._7ngayqua, Me.tuantruoc, Me.tuantruoct2, Me.tuanlamviectruoc, Me._14ngayqua, Me.thangnay, Me._30ngayqua, Me.thangtruoc, Me.theoca})
    Me.cbbchonthoigian.Name = "cbbchonthoigian"
    Me.cbbchonthoigian.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    '
    'tuychinh
    '
    resources.ApplyResources(Me.tuychinh, "tuychinh")
    '
    'cbchotngay
    '
    resources.ApplyResources(Me.cbchotngay, "cbchotngay")
    '
    'cbchotngayhomqua
    '
    resources.ApplyResources(Me.cbchotngayhomqua, "cbchotngayhomqua")
    '
    'homnay
    '
    resources.ApplyResources(Me.homnay, "homnay")
    '
    '_24gioqua
    '
    resources.ApplyResources(Me._24gioqua, "_24gioqua")
    '
    'homqua
    '
    resources.ApplyResources(Me.homqua, "homqua")
    '
    'tuannaycn
    '
    resources.ApplyResources(Me.tuannaycn, "tuannaycn")
    '
    'tuannayt2
    '
    resources.ApplyResources(Me.tuannayt2, "tuannayt2")
    '
    '_7ngayqua
    '
    resources.ApplyResources(Me._7ngayqua, "_7ngayqua")
    '
    'tuantruoc
    '
    resources.ApplyResources(Me.tuantruoc, "tuantruoc")
    '
    'tuantruoct2
    '
    resources.ApplyResources(Me.tuantruoct2, "tuantruoct2")
    '
    'tuanlamviectruoc
    '
    resources.ApplyResources(Me.tuanlamviectruoc, "tuanlamviectruoc")
    '
    '_14ngayqua
    '
    resources.ApplyResources(Me._14ngayqua, "_14ngayqua")
    '
    'thangnay
    '
    resources.ApplyResources(Me.thangnay, "thangnay")
    '
    '_30ngayqua
    '
    resources.ApplyResources(Me._30ngayqua, "_30ngayqua")
    '
    'thangtruoc
    '
    resources.ApplyResources(Me.thangtruoc, "thangtruoc")
    '
    'theoca
    '
    resources.ApplyResources(Me.theoca, "theoca")
    '
    'btnxuatexcel
    '
    Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    resources.ApplyResources(Me.btnxuatexcel, "btnxuatexcel")
    Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.btnxuatexcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnxuatexcel.Image = My.Resources.Resources.Excel
    Me.btnxuatexcel.Name = "btnxuatexcel"
    Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    '
    'GroupPanel2
    '
    Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.GroupPanel2.Controls.Add(Me.txt_tong_tien)
    Me.GroupPanel2.Controls.Add(Me.Label4)
    resources.ApplyResources(Me.GroupPanel2, "GroupPanel2")
    Me.GroupPanel2.Name = "GroupPanel2"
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
    Me.GroupPanel2.Style.CornerDiameter = 4
    Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
    Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    'txt_tong_tien
    '
    resources.ApplyResources(Me.txt_tong_tien, "txt_tong_tien")
    Me.txt_tong_tien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
    Me.txt_tong_tien.BackgroundStyle.Class = "DateTimeInputBackground"
    Me.txt_tong_tien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.txt_tong_tien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
    Me.txt_tong_tien.DisplayFormat = "#,### đ"
    Me.txt_tong_tien.Increment = 1R
    Me.txt_tong_tien.IsInputReadOnly = True
    Me.txt_tong_tien.Name = "txt_tong_tien"
    Me.txt_tong_tien.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
    '
    'Label4
    '
    resources.ApplyResources(Me.Label4, "Label4")
    Me.Label4.BackColor = System.Drawing.Color.Transparent
    Me.Label4.ForeColor = System.Drawing.Color.Red
    Me.Label4.Name = "Label4"
    '
    'GroupPanel3
    '
    Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.GroupPanel3.Controls.Add(Me.dgv)
    resources.ApplyResources(Me.GroupPanel3, "GroupPanel3")
    Me.GroupPanel3.Name = "GroupPanel3"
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
    Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgv.DefaultCellStyle = DataGridViewCellStyle3
    resources.ApplyResources(Me.dgv, "dgv")
    Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
    Me.dgv.MultiSelect = False
    Me.dgv.Name = "dgv"
    Me.dgv.ReadOnly = True
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
    DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
    Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
    Me.dgv.RowTemplate.Height = 30
    Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menulocdulieu, Me.menushowall, Me.menuhienthiloc, Me.SuanhaphangToolStripMenuItem, Me.InMãVạchToolStripMenuItem, Me.ToolStripSeparator1, Me.menuancot, Me.menuhiencot, Me.menuhienallcot})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
    '
    'menulocdulieu
    '
    Me.menulocdulieu.Image = My.Resources.Resources.filter
    Me.menulocdulieu.Name = "menulocdulieu"
    resources.ApplyResources(Me.menulocdulieu, "menulocdulieu")
    '
    'menushowall
    '
    Me.menushowall.Image = My.Resources.Resources.baocaonhapkho
    Me.menushowall.Name = "menushowall"
    resources.ApplyResources(Me.menushowall, "menushowall")
    '
    'menuhienthiloc
    '
    Me.menuhienthiloc.Image = My.Resources.Resources.baocaotonkho
    Me.menuhienthiloc.Name = "menuhienthiloc"
    resources.ApplyResources(Me.menuhienthiloc, "menuhienthiloc")
    '
    'SuanhaphangToolStripMenuItem
    '
    Me.SuanhaphangToolStripMenuItem.Name = "SuanhaphangToolStripMenuItem"
    resources.ApplyResources(Me.SuanhaphangToolStripMenuItem, "SuanhaphangToolStripMenuItem")
    '
    'InMãVạchToolStripMenuItem
    '
    Me.InMãVạchToolStripMenuItem.Name = "InMãVạchToolStripMenuItem"
    resources.ApplyResources(Me.InMãVạchToolStripMenuItem, "InMãVạchToolStripMenuItem")
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
    '
    'menuancot
    '
    Me.menuancot.Name = "menuancot"
    resources.ApplyResources(Me.menuancot, "menuancot")
    '
    'menuhiencot
    '
    Me.menuhiencot.Name = "menuhiencot"
    resources.ApplyResources(Me.menuhiencot, "menuhiencot")
    '
    'menuhienallcot
    '
    Me.menuhienallcot.Name = "menuhienallcot"
    resources.ApplyResources(Me.menuhienallcot, "menuhienallcot")
    '
    'frmbaocaokhotonghop
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
    Me.BottomLeftCornerSize = 0
    Me.BottomRightCornerSize = 0
    Me.Controls.Add(Me.GroupPanel3)
    Me.Controls.Add(Me.GroupPanel1)
    Me.Controls.Add(Me.GroupPanel2)
    Me.DoubleBuffered = True
    Me.HelpButton = True
    Me.MaximizeBox = True
    Me.MinimizeBox = False
    Me.Name = "frmbaocaokhotonghop"
    Me.Opacity = 0.95R
    Me.ShowInTaskbar = False
    Me.TopLeftCornerSize = 0
    Me.TopRightCornerSize = 0
    Me.GroupPanel1.ResumeLayout(False)
    Me.GroupPanel9.ResumeLayout(False)
    Me.GroupPanel4.ResumeLayout(False)
    Me.GroupPanel4.PerformLayout()
    Me.GroupPanel10.ResumeLayout(False)
    Me.GroupPanel10.PerformLayout()
    CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupPanel2.ResumeLayout(False)
    Me.GroupPanel2.PerformLayout()
    CType(Me.txt_tong_tien, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupPanel3.ResumeLayout(False)
    CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ContextMenuStrip1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
  Friend WithEvents cbbmakho As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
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
  Friend WithEvents dtp2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
  Friend WithEvents dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
  Friend WithEvents txt_tong_tien As DevComponents.Editors.DoubleInput
  Friend WithEvents cbbchonloaibaocao As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents bctonghop As DevComponents.Editors.ComboItem
  Friend WithEvents bcnhaphang As DevComponents.Editors.ComboItem
  Friend WithEvents bcbanhang As DevComponents.Editors.ComboItem
  Friend WithEvents bcchebien As DevComponents.Editors.ComboItem
  Friend WithEvents bcchuyenkho As DevComponents.Editors.ComboItem
  Friend WithEvents bcchothue As DevComponents.Editors.ComboItem
  Friend WithEvents ckbnhomtheomathang As System.Windows.Forms.CheckBox
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents menulocdulieu As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents menushowall As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents menuhienthiloc As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents bcbanhangkhac As DevComponents.Editors.ComboItem
  Friend WithEvents bcnhacungcap As DevComponents.Editors.ComboItem
  Friend WithEvents SuanhaphangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents GroupPanel10 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents GroupPanel9 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents cbbcot As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
  Private WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
  Friend WithEvents btn_xem As DevComponents.DotNetBar.ButtonX
  Friend WithEvents InMãVạchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents btnprint As DevComponents.DotNetBar.ButtonX
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents menuancot As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents menuhiencot As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents menuhienallcot As System.Windows.Forms.ToolStripMenuItem
End Class
