<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaomau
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
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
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
        Me.cbbnhanvien = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbbbatdauca = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btn_xem = New DevComponents.DotNetBar.ButtonX()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.cbbcot = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.dtp1)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.dtp2)
        Me.GroupPanel1.Controls.Add(Me.cbbchonthoigian)
        Me.GroupPanel1.Controls.Add(Me.cbbnhanvien)
        Me.GroupPanel1.Controls.Add(Me.cbbbatdauca)
        Me.GroupPanel1.Controls.Add(Me.btn_xem)
        Me.GroupPanel1.Controls.Add(Me.btnxuatexcel)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Controls.Add(Me.cbbcot)
        Me.GroupPanel1.Controls.Add(Me.txttimkiem)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Size = New System.Drawing.Size(1100, 105)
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
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.TabIndex = 1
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
        Me.dtp1.Location = New System.Drawing.Point(11, 11)
        Me.dtp1.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp1.MonthCalendar.TodayButtonVisible = True
        Me.dtp1.ShowUpDown = True
        Me.dtp1.Size = New System.Drawing.Size(146, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp1.Name = "dtp1"
        Me.dtp1.TabIndex = 2
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(163, 13)
        Me.LabelX1.Text = "=>"
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.TabIndex = 3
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
        Me.dtp2.Location = New System.Drawing.Point(189, 11)
        Me.dtp2.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp2.MonthCalendar.TodayButtonVisible = True
        Me.dtp2.ShowUpDown = True
        Me.dtp2.Size = New System.Drawing.Size(146, 23)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp2.Name = "dtp2"
        Me.dtp2.TabIndex = 4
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
        Me.cbbchonthoigian.Size = New System.Drawing.Size(324, 23)
        Me.cbbchonthoigian.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchonthoigian.Name = "cbbchonthoigian"
        Me.cbbchonthoigian.TabIndex = 5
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
        Me.tuannaycn.Text = "Tuần này ( CN - Hôm nay )"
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
        'cbbnhanvien
        '
        Me.cbbnhanvien.DisplayMember = "Text"
        Me.cbbnhanvien.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbnhanvien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbnhanvien.FormattingEnabled = True
        Me.cbbnhanvien.ItemHeight = 17
        Me.cbbnhanvien.Location = New System.Drawing.Point(11, 70)
        Me.cbbnhanvien.Size = New System.Drawing.Size(133, 23)
        Me.cbbnhanvien.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnhanvien.WatermarkText = "Chọn nhân viên"
        Me.cbbnhanvien.Name = "cbbnhanvien"
        Me.cbbnhanvien.TabIndex = 6
        '
        'cbbbatdauca
        '
        Me.cbbbatdauca.DisplayMember = "Text"
        Me.cbbbatdauca.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbbatdauca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbbatdauca.FormattingEnabled = True
        Me.cbbbatdauca.ItemHeight = 17
        Me.cbbbatdauca.Location = New System.Drawing.Point(163, 70)
        Me.cbbbatdauca.Size = New System.Drawing.Size(172, 23)
        Me.cbbbatdauca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbbatdauca.WatermarkText = "Thời gian bắt đầu ca"
        Me.cbbbatdauca.Name = "cbbbatdauca"
        Me.cbbbatdauca.TabIndex = 7
        '
        'btn_xem
        '
        Me.btn_xem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_xem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_xem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btn_xem.Image = My.Resources.Resources.search
        Me.btn_xem.Location = New System.Drawing.Point(640, 11)
        Me.btn_xem.Size = New System.Drawing.Size(100, 36)
        Me.btn_xem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_xem.Text = "Xem"
        Me.btn_xem.Name = "btn_xem"
        Me.btn_xem.TabIndex = 8
        '
        'btnxuatexcel
        '
        Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxuatexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxuatexcel.Image = My.Resources.Resources.Excel
        Me.btnxuatexcel.Location = New System.Drawing.Point(750, 11)
        Me.btnxuatexcel.Size = New System.Drawing.Size(127, 36)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.Text = "Xuất excel"
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.TabIndex = 9
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(887, 11)
        Me.btnthoat.Size = New System.Drawing.Size(100, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Text = "Thoát"
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.TabIndex = 10
        '
        'cbbcot
        '
        Me.cbbcot.DisplayMember = "Text"
        Me.cbbcot.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbcot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbcot.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbcot.FormattingEnabled = True
        Me.cbbcot.ItemHeight = 17
        Me.cbbcot.Location = New System.Drawing.Point(350, 66)
        Me.cbbcot.Size = New System.Drawing.Size(160, 23)
        Me.cbbcot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbcot.WatermarkText = "chọn cột cần tìm ..."
        Me.cbbcot.Name = "cbbcot"
        Me.cbbcot.TabIndex = 11
        '
        'txttimkiem
        '
        Me.txttimkiem.BackColor = System.Drawing.Color.White
        Me.txttimkiem.Border.Class = "TextBoxBorder"
        Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimkiem.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem.Location = New System.Drawing.Point(520, 66)
        Me.txttimkiem.PreventEnterBeep = True
        Me.txttimkiem.Size = New System.Drawing.Size(467, 23)
        Me.txttimkiem.WatermarkText = "Tìm kiếm"
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.TabIndex = 12
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.dgv)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Size = New System.Drawing.Size(1100, 500)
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
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.TabIndex = 13
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.MultiSelect = False
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersWidth = 60
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Name = "dgv"
        Me.dgv.TabIndex = 14
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel2.Size = New System.Drawing.Size(1100, 45)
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
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.TabIndex = 15
        '
        'frmbaocaomau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1100, 650)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "frmbaocaomau"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Báo cáo"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtp2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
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
    Friend WithEvents cbbnhanvien As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbbbatdauca As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btn_xem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbcot As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
End Class
