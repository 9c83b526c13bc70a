<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaothuchi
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmbaocaothuchi))
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dgvthu = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.dgvchi = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cbbnhanvien = New DevComponents.DotNetBar.Controls.ComboBoxEx()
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
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtchiphi = New DevComponents.Editors.IntegerInput()
        Me.txtthungoai = New DevComponents.Editors.IntegerInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtcon = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbcot = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel10 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_xem = New DevComponents.DotNetBar.ButtonX()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tg = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.cbtaikhoan = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.thu = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.sotien = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.noidung = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tt = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.malohang = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.cbmaloaichiphi = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.manhacungcap = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.conno = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.mathuephong = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.inhd = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvthu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtchiphi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtthungoai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel9.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel10.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.cbngonngu)
        Me.GroupPanel2.Controls.Add(Me.txtsoban)
        Me.GroupPanel2.Controls.Add(Me.LabelX11)
        Me.GroupPanel2.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel2.Controls.Add(Me.dgvthu)
        Me.GroupPanel2.Controls.Add(Me.dgvchi)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 486)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(1155, 161)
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
        Me.GroupPanel2.TabIndex = 39
        '
        'cbngonngu
        '
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbngonngu.FormattingEnabled = True
        Me.cbngonngu.ItemHeight = 17
        Me.cbngonngu.Location = New System.Drawing.Point(737, 30)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(131, 23)
        Me.cbngonngu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbngonngu.TabIndex = 163
        Me.cbngonngu.WatermarkText = "Mẫu hóa đơn"
        '
        'txtsoban
        '
        '
        '
        '
        Me.txtsoban.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsoban.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtsoban.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsoban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsoban.Location = New System.Drawing.Point(824, 57)
        Me.txtsoban.Name = "txtsoban"
        Me.txtsoban.ShowUpDown = True
        Me.txtsoban.Size = New System.Drawing.Size(49, 23)
        Me.txtsoban.TabIndex = 162
        Me.txtsoban.Value = 1
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(737, 59)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(81, 19)
        Me.LabelX11.TabIndex = 161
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
        Me.ckxemtruoc.Location = New System.Drawing.Point(737, 5)
        Me.ckxemtruoc.Name = "ckxemtruoc"
        Me.ckxemtruoc.Size = New System.Drawing.Size(131, 19)
        Me.ckxemtruoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckxemtruoc.TabIndex = 160
        Me.ckxemtruoc.Text = "Xem trước khi in"
        '
        'dgvthu
        '
        Me.dgvthu.AllowUserToAddRows = False
        Me.dgvthu.AllowUserToDeleteRows = False
        Me.dgvthu.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvthu.BackgroundColor = System.Drawing.Color.White
        Me.dgvthu.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvthu.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvthu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvthu.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvthu.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvthu.Location = New System.Drawing.Point(363, 5)
        Me.dgvthu.Name = "dgvthu"
        Me.dgvthu.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvthu.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvthu.RowHeadersWidth = 60
        Me.dgvthu.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvthu.RowTemplate.Height = 30
        Me.dgvthu.Size = New System.Drawing.Size(349, 151)
        Me.SuperTooltip1.SetSuperTooltip(Me.dgvthu, New DevComponents.DotNetBar.SuperTooltipInfo("Click Double vào mục chọn để xem chi tiết", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.dgvthu.TabIndex = 43
        '
        'dgvchi
        '
        Me.dgvchi.AllowUserToAddRows = False
        Me.dgvchi.AllowUserToDeleteRows = False
        Me.dgvchi.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvchi.BackgroundColor = System.Drawing.Color.White
        Me.dgvchi.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvchi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvchi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvchi.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvchi.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvchi.Location = New System.Drawing.Point(3, 5)
        Me.dgvchi.Name = "dgvchi"
        Me.dgvchi.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvchi.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvchi.RowHeadersWidth = 60
        Me.dgvchi.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvchi.RowTemplate.Height = 30
        Me.dgvchi.Size = New System.Drawing.Size(349, 151)
        Me.SuperTooltip1.SetSuperTooltip(Me.dgvchi, New DevComponents.DotNetBar.SuperTooltipInfo("Click Double vào mục chọn để xem chi tiết", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.dgvchi.TabIndex = 42
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Location = New System.Drawing.Point(0, 99)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(1155, 548)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRightWidth = 1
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
        Me.GroupPanel3.TabIndex = 35
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(156, 2)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(20, 19)
        Me.LabelX3.TabIndex = 153
        Me.LabelX3.Text = "=>"
        '
        'cbbnhanvien
        '
        Me.cbbnhanvien.DisplayMember = "Text"
        Me.cbbnhanvien.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbnhanvien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbnhanvien.FormattingEnabled = True
        Me.cbbnhanvien.ItemHeight = 17
        Me.cbbnhanvien.Location = New System.Drawing.Point(4, 54)
        Me.cbbnhanvien.Name = "cbbnhanvien"
        Me.cbbnhanvien.Size = New System.Drawing.Size(133, 23)
        Me.cbbnhanvien.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnhanvien.TabIndex = 156
        Me.cbbnhanvien.WatermarkText = "Chọn nhân viên"
        '
        'cbbbatdauca
        '
        Me.cbbbatdauca.DisplayMember = "Text"
        Me.cbbbatdauca.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbbatdauca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbbatdauca.FormattingEnabled = True
        Me.cbbbatdauca.ItemHeight = 17
        Me.cbbbatdauca.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8, Me.ComboItem9})
        Me.cbbbatdauca.Location = New System.Drawing.Point(156, 54)
        Me.cbbbatdauca.Name = "cbbbatdauca"
        Me.cbbbatdauca.Size = New System.Drawing.Size(172, 23)
        Me.cbbbatdauca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbbatdauca.TabIndex = 157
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
        'cbbchonthoigian
        '
        Me.cbbchonthoigian.DisplayMember = "Text"
        Me.cbbchonthoigian.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchonthoigian.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchonthoigian.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchonthoigian.FormattingEnabled = True
        Me.cbbchonthoigian.ItemHeight = 17
        Me.cbbchonthoigian.Items.AddRange(New Object() {Me.tuychinh, Me.cbchotngay, Me.cbchotngayhomqua, Me.homnay, Me._24gioqua, Me.homqua, Me.tuannaycn, Me.tuannayt2, Me._7ngayqua, Me.tuantruoc, Me.tuantruoct2, Me.tuanlamviectruoc, Me._14ngayqua, Me.thangnay, Me._30ngayqua, Me.thangtruoc, Me.theoca})
        Me.cbbchonthoigian.Location = New System.Drawing.Point(4, 25)
        Me.cbbchonthoigian.Name = "cbbchonthoigian"
        Me.cbbchonthoigian.Size = New System.Drawing.Size(324, 23)
        Me.cbbchonthoigian.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchonthoigian.TabIndex = 207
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
        'dtp1
        '
        Me.dtp1.AllowEmptyState = False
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
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(4, -2)
        '
        '
        '
        Me.dtp1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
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
        Me.dtp1.TabIndex = 208
        Me.dtp1.Value = New Date(2017, 11, 15, 14, 0, 16, 723)
        '
        'dtp2
        '
        Me.dtp2.AllowEmptyState = False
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
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(182, -2)
        '
        '
        '
        Me.dtp2.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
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
        Me.dtp2.TabIndex = 209
        Me.dtp2.Value = New Date(2017, 11, 15, 14, 0, 16, 788)
        '
        'txtchiphi
        '
        '
        '
        '
        Me.txtchiphi.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtchiphi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtchiphi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtchiphi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtchiphi.DisplayFormat = "#,### đ"
        Me.txtchiphi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtchiphi.Increment = 3
        Me.txtchiphi.InputMouseWheelEnabled = False
        Me.txtchiphi.IsInputReadOnly = True
        Me.txtchiphi.Location = New System.Drawing.Point(130, 27)
        Me.txtchiphi.MouseWheelValueChangeEnabled = False
        Me.txtchiphi.Name = "txtchiphi"
        Me.txtchiphi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtchiphi.Size = New System.Drawing.Size(135, 23)
        Me.txtchiphi.TabIndex = 210
        Me.txtchiphi.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtchiphi.WatermarkText = "đ"
        '
        'txtthungoai
        '
        '
        '
        '
        Me.txtthungoai.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtthungoai.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthungoai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtthungoai.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthungoai.DisplayFormat = "#,### đ"
        Me.txtthungoai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthungoai.Increment = 3
        Me.txtthungoai.InputMouseWheelEnabled = False
        Me.txtthungoai.IsInputReadOnly = True
        Me.txtthungoai.Location = New System.Drawing.Point(130, 1)
        Me.txtthungoai.MouseWheelValueChangeEnabled = False
        Me.txtthungoai.Name = "txtthungoai"
        Me.txtthungoai.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtthungoai.Size = New System.Drawing.Size(135, 23)
        Me.txtthungoai.TabIndex = 211
        Me.txtthungoai.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtthungoai.WatermarkText = "đ"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 29)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(121, 19)
        Me.LabelX1.TabIndex = 212
        Me.LabelX1.Text = "Chi phí"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(121, 19)
        Me.LabelX2.TabIndex = 213
        Me.LabelX2.Text = "Thu ngoài"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtcon
        '
        '
        '
        '
        Me.txtcon.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtcon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtcon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtcon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtcon.DisplayFormat = "#,### đ"
        Me.txtcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtcon.ForeColor = System.Drawing.Color.Red
        Me.txtcon.Increment = 3
        Me.txtcon.InputMouseWheelEnabled = False
        Me.txtcon.IsInputReadOnly = True
        Me.txtcon.Location = New System.Drawing.Point(130, 54)
        Me.txtcon.MouseWheelValueChangeEnabled = False
        Me.txtcon.Name = "txtcon"
        Me.txtcon.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtcon.Size = New System.Drawing.Size(135, 24)
        Me.txtcon.TabIndex = 214
        Me.txtcon.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtcon.WatermarkText = "đ"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(3, 57)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(121, 19)
        Me.LabelX4.TabIndex = 215
        Me.LabelX4.Text = "Còn"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.GroupPanel9)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel10)
        Me.GroupPanel1.Controls.Add(Me.btnxuatexcel)
        Me.GroupPanel1.Controls.Add(Me.btn_xem)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1155, 99)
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
        Me.GroupPanel1.TabIndex = 33
        '
        'GroupPanel9
        '
        Me.GroupPanel9.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel9.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel9.Controls.Add(Me.cbbcot)
        Me.GroupPanel9.Controls.Add(Me.txttimkiem)
        Me.GroupPanel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel9.DrawTitleBox = False
        Me.GroupPanel9.Location = New System.Drawing.Point(605, 0)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(146, 97)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel9.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel9.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel9.TabIndex = 241
        Me.GroupPanel9.Text = "Tìm kiếm"
        '
        'cbbcot
        '
        Me.cbbcot.DisplayMember = "Text"
        Me.cbbcot.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbcot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbcot.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbcot.FormattingEnabled = True
        Me.cbbcot.ItemHeight = 17
        Me.cbbcot.Location = New System.Drawing.Point(6, 0)
        Me.cbbcot.Name = "cbbcot"
        Me.cbbcot.Size = New System.Drawing.Size(138, 23)
        Me.cbbcot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbcot.TabIndex = 232
        Me.cbbcot.WatermarkText = "chọn cột cần tìm ..."
        '
        'txttimkiem
        '
        Me.txttimkiem.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttimkiem.Border.Class = "TextBoxBorder"
        Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimkiem.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem.Location = New System.Drawing.Point(6, 28)
        Me.txttimkiem.Margin = New System.Windows.Forms.Padding(0)
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.PreventEnterBeep = True
        Me.txttimkiem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttimkiem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txttimkiem.Size = New System.Drawing.Size(138, 23)
        Me.txttimkiem.TabIndex = 231
        Me.txttimkiem.WatermarkImage = My.Resources.Resources.search
        Me.txttimkiem.WatermarkText = "nhập từ cần tìm ..."
        '
        'GroupPanel4
        '
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.LabelX2)
        Me.GroupPanel4.Controls.Add(Me.txtchiphi)
        Me.GroupPanel4.Controls.Add(Me.txtthungoai)
        Me.GroupPanel4.Controls.Add(Me.LabelX4)
        Me.GroupPanel4.Controls.Add(Me.LabelX1)
        Me.GroupPanel4.Controls.Add(Me.txtcon)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel4.DrawTitleBox = False
        Me.GroupPanel4.Location = New System.Drawing.Point(335, 0)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(270, 97)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 240
        Me.GroupPanel4.Text = "Chọn thời gian"
        '
        'GroupPanel10
        '
        Me.GroupPanel10.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel10.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel10.Controls.Add(Me.dtp1)
        Me.GroupPanel10.Controls.Add(Me.LabelX3)
        Me.GroupPanel10.Controls.Add(Me.cbbnhanvien)
        Me.GroupPanel10.Controls.Add(Me.cbbbatdauca)
        Me.GroupPanel10.Controls.Add(Me.cbbchonthoigian)
        Me.GroupPanel10.Controls.Add(Me.dtp2)
        Me.GroupPanel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel10.DrawTitleBox = False
        Me.GroupPanel10.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel10.Name = "GroupPanel10"
        Me.GroupPanel10.Size = New System.Drawing.Size(335, 97)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel10.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel10.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel10.TabIndex = 239
        Me.GroupPanel10.Text = "Chọn thời gian"
        '
        'btnxuatexcel
        '
        Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxuatexcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnxuatexcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnxuatexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxuatexcel.Image = My.Resources.Resources.Excel
        Me.btnxuatexcel.Location = New System.Drawing.Point(1029, 54)
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.Size = New System.Drawing.Size(113, 36)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.TabIndex = 34
        Me.btnxuatexcel.Text = "Xuất excel"
        '
        'btn_xem
        '
        Me.btn_xem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_xem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_xem.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_xem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btn_xem.Image = My.Resources.Resources.search
        Me.btn_xem.Location = New System.Drawing.Point(1029, 9)
        Me.btn_xem.Name = "btn_xem"
        Me.btn_xem.Size = New System.Drawing.Size(113, 36)
        Me.btn_xem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_xem.TabIndex = 33
        Me.btn_xem.Text = "Xem"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.tg, Me.cbtaikhoan, Me.thu, Me.sotien, Me.noidung, Me.tt, Me.malohang, Me.cbmaloaichiphi, Me.manhacungcap, Me.conno, Me.mathuephong, Me.inhd})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(0, 99)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgv.RowHeadersWidth = 60
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.Size = New System.Drawing.Size(1155, 387)
        Me.dgv.TabIndex = 41
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 50
        '
        'tg
        '
        '
        '
        '
        Me.tg.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.tg.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tg.CustomFormat = "HH:mm dd/MM/yy"
        Me.tg.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.tg.HeaderText = "Thời gian"
        Me.tg.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.tg.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.tg.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tg.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.tg.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tg.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.tg.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.tg.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.tg.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.tg.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tg.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.tg.Name = "tg"
        Me.tg.ReadOnly = True
        '
        'cbtaikhoan
        '
        Me.cbtaikhoan.DropDownHeight = 106
        Me.cbtaikhoan.DropDownWidth = 121
        Me.cbtaikhoan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtaikhoan.HeaderText = "Tài khoản"
        Me.cbtaikhoan.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbtaikhoan.IntegralHeight = False
        Me.cbtaikhoan.ItemHeight = 15
        Me.cbtaikhoan.Name = "cbtaikhoan"
        Me.cbtaikhoan.ReadOnly = True
        Me.cbtaikhoan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbtaikhoan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbtaikhoan.Width = 78
        '
        'thu
        '
        '
        '
        '
        Me.thu.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.thu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thu.DisplayFormat = "#,###"
        Me.thu.HeaderText = "Thu"
        Me.thu.Increment = 1.0R
        Me.thu.Name = "thu"
        Me.thu.ReadOnly = True
        Me.thu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.thu.Width = 78
        '
        'sotien
        '
        '
        '
        '
        Me.sotien.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.sotien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sotien.DisplayFormat = "#,###"
        Me.sotien.HeaderText = "Chi"
        Me.sotien.Increment = 1.0R
        Me.sotien.Name = "sotien"
        Me.sotien.ReadOnly = True
        Me.sotien.Width = 78
        '
        'noidung
        '
        Me.noidung.HeaderText = "Nội dung"
        Me.noidung.Name = "noidung"
        Me.noidung.ReadOnly = True
        Me.noidung.Width = 120
        '
        'tt
        '
        Me.tt.Checked = True
        Me.tt.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.tt.CheckValue = "N"
        Me.tt.HeaderText = "Thanh toán"
        Me.tt.Name = "tt"
        Me.tt.ReadOnly = True
        Me.tt.Width = 79
        '
        'malohang
        '
        Me.malohang.HeaderText = "Mã lô hàng (nếu có)"
        Me.malohang.Name = "malohang"
        Me.malohang.ReadOnly = True
        Me.malohang.Width = 78
        '
        'cbmaloaichiphi
        '
        Me.cbmaloaichiphi.HeaderText = "Loại thu chi"
        Me.cbmaloaichiphi.Name = "cbmaloaichiphi"
        Me.cbmaloaichiphi.ReadOnly = True
        Me.cbmaloaichiphi.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbmaloaichiphi.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'manhacungcap
        '
        Me.manhacungcap.HeaderText = "Nhà cung cấp"
        Me.manhacungcap.Name = "manhacungcap"
        Me.manhacungcap.ReadOnly = True
        Me.manhacungcap.Width = 78
        '
        'conno
        '
        '
        '
        '
        Me.conno.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.conno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.conno.DisplayFormat = "#,###"
        Me.conno.HeaderText = "Còn nợ"
        Me.conno.Increment = 1.0R
        Me.conno.Name = "conno"
        Me.conno.ReadOnly = True
        Me.conno.Width = 79
        '
        'mathuephong
        '
        Me.mathuephong.HeaderText = "Mã thuê phòng"
        Me.mathuephong.Name = "mathuephong"
        Me.mathuephong.ReadOnly = True
        Me.mathuephong.Width = 78
        '
        'inhd
        '
        Me.inhd.HeaderText = "In Phiếu"
        Me.inhd.Name = "inhd"
        Me.inhd.ReadOnly = True
        Me.inhd.Text = Nothing
        '
        'frmbaocaothuchi
        '
        Me.AcceptButton = Me.btn_xem
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(1155, 647)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmbaocaothuchi"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Báo cáo chuyển phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvthu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtchiphi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtthungoai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel9.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel10.ResumeLayout(False)
        Me.GroupPanel10.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btn_xem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbnhanvien As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbbbatdauca As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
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
    Friend WithEvents dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtp2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents txtchiphi As DevComponents.Editors.IntegerInput
    Friend WithEvents txtthungoai As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtcon As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents dgvchi As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents dgvthu As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents ID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents tg As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents cbtaikhoan As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents thu As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents sotien As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents noidung As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents tt As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents malohang As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents cbmaloaichiphi As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents manhacungcap As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents conno As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents mathuephong As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents inhd As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents cbngonngu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtsoban As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ckxemtruoc As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel10 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel9 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbbcot As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
End Class
