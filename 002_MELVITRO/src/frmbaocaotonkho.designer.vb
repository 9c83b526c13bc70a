<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaotonkho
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmbaocaotonkho))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtp = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.btn_xem = New DevComponents.DotNetBar.ButtonX()
        Me.cbbtheloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbbchungloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbmakho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.txttimkiem2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dgv_bc_nhap_kho = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_bc_nhap_kho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.dtp)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.LabelX13)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Controls.Add(Me.btn_xem)
        Me.GroupPanel1.Controls.Add(Me.cbbtheloai)
        Me.GroupPanel1.Controls.Add(Me.cbbchungloai)
        Me.GroupPanel1.Controls.Add(Me.cbmakho)
        Me.GroupPanel1.Controls.Add(Me.btnxuatexcel)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1077, 62)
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
        Me.GroupPanel1.TabIndex = 36
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(22, 5)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(63, 19)
        Me.LabelX3.TabIndex = 214
        Me.LabelX3.Text = "Thời gian"
        '
        'dtp
        '
        Me.dtp.AllowEmptyState = False
        '
        '
        '
        Me.dtp.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp.ButtonDropDown.Visible = True
        Me.dtp.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp.IsPopupCalendarOpen = False
        Me.dtp.Location = New System.Drawing.Point(95, 3)
        '
        '
        '
        Me.dtp.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtp.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtp.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtp.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtp.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtp.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtp.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtp.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtp.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtp.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtp.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp.MonthCalendar.TodayButtonVisible = True
        Me.dtp.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp.Name = "dtp"
        Me.dtp.ShowUpDown = True
        Me.dtp.Size = New System.Drawing.Size(146, 23)
        Me.dtp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp.TabIndex = 213
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(303, 32)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(89, 19)
        Me.LabelX2.TabIndex = 211
        Me.LabelX2.Text = "Chọn thể loại"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(303, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(108, 19)
        Me.LabelX1.TabIndex = 210
        Me.LabelX1.Text = "Chọn chủng loại"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(22, 33)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(68, 19)
        Me.LabelX13.TabIndex = 209
        Me.LabelX13.Text = "Chọn Kho"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(975, 8)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 208
        Me.btnthoat.Text = "Thoát"
        '
        'btn_xem
        '
        Me.btn_xem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_xem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_xem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_xem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btn_xem.Image = My.Resources.Resources.search
        Me.btn_xem.Location = New System.Drawing.Point(737, 8)
        Me.btn_xem.Name = "btn_xem"
        Me.btn_xem.Size = New System.Drawing.Size(84, 36)
        Me.btn_xem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_xem.TabIndex = 207
        Me.btn_xem.Text = "Xem"
        '
        'cbbtheloai
        '
        Me.cbbtheloai.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbbtheloai.DisplayMember = "Text"
        Me.cbbtheloai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbtheloai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbtheloai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbtheloai.FormattingEnabled = True
        Me.cbbtheloai.ItemHeight = 17
        Me.cbbtheloai.Location = New System.Drawing.Point(417, 30)
        Me.cbbtheloai.Name = "cbbtheloai"
        Me.cbbtheloai.Size = New System.Drawing.Size(145, 23)
        Me.cbbtheloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbtheloai.TabIndex = 206
        Me.cbbtheloai.WatermarkText = "Chọn thể loại"
        '
        'cbbchungloai
        '
        Me.cbbchungloai.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbbchungloai.DisplayMember = "Text"
        Me.cbbchungloai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchungloai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchungloai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchungloai.FormattingEnabled = True
        Me.cbbchungloai.ItemHeight = 17
        Me.cbbchungloai.Location = New System.Drawing.Point(417, 3)
        Me.cbbchungloai.Name = "cbbchungloai"
        Me.cbbchungloai.Size = New System.Drawing.Size(145, 23)
        Me.cbbchungloai.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchungloai.TabIndex = 205
        Me.cbbchungloai.WatermarkText = "Chọn chủng loại"
        '
        'cbmakho
        '
        Me.cbmakho.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbmakho.DisplayMember = "Text"
        Me.cbmakho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbmakho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmakho.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbmakho.FormattingEnabled = True
        Me.cbmakho.ItemHeight = 17
        Me.cbmakho.Location = New System.Drawing.Point(96, 31)
        Me.cbmakho.Name = "cbmakho"
        Me.cbmakho.Size = New System.Drawing.Size(145, 23)
        Me.cbmakho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbmakho.TabIndex = 198
        Me.cbmakho.WatermarkText = "Chọn kho"
        '
        'btnxuatexcel
        '
        Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxuatexcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxuatexcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnxuatexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxuatexcel.Image = My.Resources.Resources.Excel
        Me.btnxuatexcel.Location = New System.Drawing.Point(836, 8)
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.Size = New System.Drawing.Size(127, 36)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.TabIndex = 37
        Me.btnxuatexcel.Text = "Xuất excel"
        '
        'txttimkiem2
        '
        Me.txttimkiem2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttimkiem2.Border.Class = "TextBoxBorder"
        Me.txttimkiem2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem2.Dock = System.Windows.Forms.DockStyle.Top
        Me.txttimkiem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimkiem2.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem2.Location = New System.Drawing.Point(0, 62)
        Me.txttimkiem2.Margin = New System.Windows.Forms.Padding(0)
        Me.txttimkiem2.Name = "txttimkiem2"
        Me.txttimkiem2.PreventEnterBeep = True
        Me.txttimkiem2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttimkiem2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txttimkiem2.Size = New System.Drawing.Size(1077, 27)
        Me.txttimkiem2.TabIndex = 189
        Me.txttimkiem2.WatermarkImage = My.Resources.Resources.search
        '
        'dgv_bc_nhap_kho
        '
        Me.dgv_bc_nhap_kho.AllowUserToAddRows = False
        Me.dgv_bc_nhap_kho.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgv_bc_nhap_kho.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv_bc_nhap_kho.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_bc_nhap_kho.BackgroundColor = System.Drawing.Color.White
        Me.dgv_bc_nhap_kho.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_bc_nhap_kho.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv_bc_nhap_kho.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_bc_nhap_kho.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv_bc_nhap_kho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_bc_nhap_kho.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv_bc_nhap_kho.Location = New System.Drawing.Point(0, 89)
        Me.dgv_bc_nhap_kho.Margin = New System.Windows.Forms.Padding(0)
        Me.dgv_bc_nhap_kho.MultiSelect = False
        Me.dgv_bc_nhap_kho.Name = "dgv_bc_nhap_kho"
        Me.dgv_bc_nhap_kho.ReadOnly = True
        Me.dgv_bc_nhap_kho.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv_bc_nhap_kho.RowTemplate.Height = 30
        Me.dgv_bc_nhap_kho.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_bc_nhap_kho.Size = New System.Drawing.Size(1077, 438)
        Me.dgv_bc_nhap_kho.TabIndex = 190
        '
        'frmbaocaotonkho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(1077, 527)
        Me.Controls.Add(Me.dgv_bc_nhap_kho)
        Me.Controls.Add(Me.txttimkiem2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmbaocaotonkho"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Loại Phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_bc_nhap_kho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbmakho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbtheloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbbchungloai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btn_xem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttimkiem2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents dgv_bc_nhap_kho As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtp As DevComponents.Editors.DateTimeAdv.DateTimeInput
End Class
