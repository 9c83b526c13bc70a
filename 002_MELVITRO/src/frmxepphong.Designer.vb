Partial Class frmxepphong
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle25 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmxepphong))
        Me.cbtenkh = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.dgvphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.maloaiphong = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.cbtenphong = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.DataGridViewDoubleInputColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.chon = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.hinhthuc2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gia01ngay = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.giahdp = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.mathuephong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chuoigia_p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kq = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.tl = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbnguon = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtdatcoc = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.cbtendoan = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnaddkhach = New DevComponents.DotNetBar.ButtonX()
        Me.txtdienthoai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtdiachi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtnghenghiep = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.dgvloaiphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.cbloaiphong = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.sophong = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.autoxepphong = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.cbhinhthuc = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.gia1ngay = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.fdgia = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.soluonglp2 = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.chuoi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnxepphong = New DevComponents.DotNetBar.ButtonX()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvdatphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnxem = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtextra = New DevComponents.Editors.IntegerInput()
        Me.txtnoibo = New DevComponents.Editors.IntegerInput()
        Me.txttreem = New DevComponents.Editors.IntegerInput()
        Me.txtnguoilon = New DevComponents.Editors.IntegerInput()
        Me.txtttkhach = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.txttencty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.txtmausac = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtmabooking = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.clmausac = New DevComponents.DotNetBar.ColorPickerButton()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtpketthuc = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpbatdau = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtghichu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btndatvaxepphong = New DevComponents.DotNetBar.ButtonX()
        Me.pbdatvaxephong = New DevComponents.DotNetBar.Controls.ProgressBarX()
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel8.SuspendLayout()
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel7.SuspendLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel6.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        CType(Me.dgvdatphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.txtextra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnoibo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpketthuc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpbatdau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbtenkh
        '
        Me.cbtenkh.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbtenkh.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbtenkh.DisplayMember = "Text"
        Me.cbtenkh.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtenkh.FormattingEnabled = True
        Me.cbtenkh.ItemHeight = 17
        Me.cbtenkh.Location = New System.Drawing.Point(107, 6)
        Me.cbtenkh.Name = "cbtenkh"
        Me.cbtenkh.Size = New System.Drawing.Size(147, 23)
        Me.cbtenkh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtenkh.TabIndex = 152
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(9, 10)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(92, 19)
        Me.LabelX6.TabIndex = 150
        Me.LabelX6.Text = "Tên khách"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dgvphong
        '
        Me.dgvphong.AllowUserToAddRows = False
        Me.dgvphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.maloaiphong, Me.cbtenphong, Me.DataGridViewDoubleInputColumn1, Me.chon, Me.hinhthuc2, Me.gia01ngay, Me.giahdp, Me.mathuephong, Me.chuoigia_p, Me.kq, Me.tl})
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvphong.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgvphong.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvphong.MultiSelect = False
        Me.dgvphong.Name = "dgvphong"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvphong.RowHeadersVisible = False
        Me.dgvphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.RowTemplate.Height = 30
        Me.dgvphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvphong.Size = New System.Drawing.Size(395, 414)
        Me.dgvphong.TabIndex = 71
        '
        'maloaiphong
        '
        Me.maloaiphong.DropDownHeight = 106
        Me.maloaiphong.DropDownWidth = 121
        Me.maloaiphong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.maloaiphong.HeaderText = "Loại phòng"
        Me.maloaiphong.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.maloaiphong.IntegralHeight = False
        Me.maloaiphong.ItemHeight = 15
        Me.maloaiphong.Name = "maloaiphong"
        Me.maloaiphong.ReadOnly = True
        Me.maloaiphong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.maloaiphong.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'cbtenphong
        '
        Me.cbtenphong.DropDownHeight = 106
        Me.cbtenphong.DropDownWidth = 121
        Me.cbtenphong.FillWeight = 117.3858!
        Me.cbtenphong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtenphong.HeaderText = "Tên phòng"
        Me.cbtenphong.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbtenphong.IntegralHeight = False
        Me.cbtenphong.ItemHeight = 15
        Me.cbtenphong.Name = "cbtenphong"
        Me.cbtenphong.ReadOnly = True
        Me.cbtenphong.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'DataGridViewDoubleInputColumn1
        '
        Me.DataGridViewDoubleInputColumn1.Checked = True
        Me.DataGridViewDoubleInputColumn1.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.DataGridViewDoubleInputColumn1.CheckValue = "N"
        Me.DataGridViewDoubleInputColumn1.CheckValueChecked = "True"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Khaki
        Me.DataGridViewDoubleInputColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewDoubleInputColumn1.FillWeight = 30.45685!
        Me.DataGridViewDoubleInputColumn1.HeaderText = "Chọn đặt"
        Me.DataGridViewDoubleInputColumn1.Name = "DataGridViewDoubleInputColumn1"
        Me.DataGridViewDoubleInputColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDoubleInputColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'chon
        '
        Me.chon.FillWeight = 117.3858!
        Me.chon.HeaderText = "Thao tác"
        Me.chon.Name = "chon"
        Me.chon.ReadOnly = True
        Me.chon.Text = "Chọn"
        Me.chon.Visible = False
        '
        'hinhthuc2
        '
        Me.hinhthuc2.HeaderText = "hinhthuc"
        Me.hinhthuc2.Name = "hinhthuc2"
        Me.hinhthuc2.Visible = False
        '
        'gia01ngay
        '
        '
        '
        '
        Me.gia01ngay.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.gia01ngay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Khaki
        Me.gia01ngay.DefaultCellStyle = DataGridViewCellStyle19
        Me.gia01ngay.DisplayFormat = "#,###0"
        Me.gia01ngay.HeaderText = "Giá 01 Ngày"
        Me.gia01ngay.Increment = 1.0R
        Me.gia01ngay.Name = "gia01ngay"
        Me.gia01ngay.Visible = False
        '
        'giahdp
        '
        '
        '
        '
        Me.giahdp.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.giahdp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Khaki
        Me.giahdp.DefaultCellStyle = DataGridViewCellStyle20
        Me.giahdp.DisplayFormat = "#,###0"
        Me.giahdp.HeaderText = "Giá HĐ"
        Me.giahdp.Increment = 1.0R
        Me.giahdp.Name = "giahdp"
        Me.giahdp.Visible = False
        '
        'mathuephong
        '
        Me.mathuephong.HeaderText = "mathuephong"
        Me.mathuephong.Name = "mathuephong"
        Me.mathuephong.Visible = False
        '
        'chuoigia_p
        '
        Me.chuoigia_p.HeaderText = "chuoi gia phong"
        Me.chuoigia_p.Name = "chuoigia_p"
        Me.chuoigia_p.Visible = False
        '
        'kq
        '
        '
        '
        '
        Me.kq.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.kq.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.kq.HeaderText = "kq"
        Me.kq.Name = "kq"
        Me.kq.Visible = False
        '
        'tl
        '
        '
        '
        '
        Me.tl.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tl.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tl.HeaderText = "theloai"
        Me.tl.Name = "tl"
        Me.tl.Visible = False
        '
        'GroupPanel8
        '
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.dgvphong)
        Me.GroupPanel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel8.Location = New System.Drawing.Point(567, 199)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Size = New System.Drawing.Size(397, 465)
        '
        '
        '
        Me.GroupPanel8.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel8.Style.BackColorGradientAngle = 90
        Me.GroupPanel8.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel8.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel8.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderLeftWidth = 1
        Me.GroupPanel8.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderRightWidth = 1
        Me.GroupPanel8.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderTopWidth = 1
        Me.GroupPanel8.Style.CornerDiameter = 4
        Me.GroupPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel8.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.TabIndex = 27
        Me.GroupPanel8.Text = "Các phòng có thể thuê"
        '
        'cbnguon
        '
        Me.cbnguon.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbnguon.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbnguon.DisplayMember = "Text"
        Me.cbnguon.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbnguon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbnguon.FormattingEnabled = True
        Me.cbnguon.ItemHeight = 17
        Me.cbnguon.Location = New System.Drawing.Point(96, 34)
        Me.cbnguon.Name = "cbnguon"
        Me.cbnguon.Size = New System.Drawing.Size(126, 23)
        Me.cbnguon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbnguon.TabIndex = 191
        Me.cbnguon.WatermarkText = "Nhập tên đoàn"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(43, 38)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(46, 19)
        Me.LabelX12.TabIndex = 190
        Me.LabelX12.Text = "Nguồn"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtdatcoc
        '
        '
        '
        '
        Me.txtdatcoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdatcoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdatcoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdatcoc.DisplayFormat = "#,### đ"
        Me.txtdatcoc.Enabled = False
        Me.txtdatcoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdatcoc.Increment = 3
        Me.txtdatcoc.InputMouseWheelEnabled = False
        Me.txtdatcoc.IsInputReadOnly = True
        Me.txtdatcoc.Location = New System.Drawing.Point(95, 60)
        Me.txtdatcoc.MouseWheelValueChangeEnabled = False
        Me.txtdatcoc.Name = "txtdatcoc"
        Me.txtdatcoc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdatcoc.Size = New System.Drawing.Size(79, 23)
        Me.txtdatcoc.TabIndex = 188
        Me.txtdatcoc.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtdatcoc.WatermarkText = "đ"
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(43, 64)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(46, 19)
        Me.LabelX11.TabIndex = 189
        Me.LabelX11.Text = "Đã đặt"
        '
        'cbtendoan
        '
        Me.cbtendoan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbtendoan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbtendoan.DisplayMember = "Text"
        Me.cbtendoan.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtendoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtendoan.FormattingEnabled = True
        Me.cbtendoan.ItemHeight = 17
        Me.cbtendoan.Location = New System.Drawing.Point(96, 7)
        Me.cbtendoan.Name = "cbtendoan"
        Me.cbtendoan.Size = New System.Drawing.Size(126, 23)
        Me.cbtendoan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtendoan.TabIndex = 154
        Me.cbtendoan.WatermarkText = "Nhập tên đoàn"
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(25, 11)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(64, 19)
        Me.LabelX10.TabIndex = 153
        Me.LabelX10.Text = "Tên đoàn"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.btnaddkhach)
        Me.GroupPanel2.Controls.Add(Me.LabelX6)
        Me.GroupPanel2.Controls.Add(Me.txtdienthoai)
        Me.GroupPanel2.Controls.Add(Me.cbtenkh)
        Me.GroupPanel2.Controls.Add(Me.txtdiachi)
        Me.GroupPanel2.Controls.Add(Me.LabelX7)
        Me.GroupPanel2.Controls.Add(Me.txtnghenghiep)
        Me.GroupPanel2.Controls.Add(Me.LabelX8)
        Me.GroupPanel2.Controls.Add(Me.LabelX9)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel2.Location = New System.Drawing.Point(446, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(307, 197)
        '
        '
        '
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
        Me.GroupPanel2.TabIndex = 152
        Me.GroupPanel2.Text = "Thông tin khách hàng"
        '
        'btnaddkhach
        '
        Me.btnaddkhach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnaddkhach.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnaddkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnaddkhach.Image = My.Resources.Resources.add
        Me.btnaddkhach.Location = New System.Drawing.Point(267, 5)
        Me.btnaddkhach.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnaddkhach.Name = "btnaddkhach"
        Me.btnaddkhach.Size = New System.Drawing.Size(37, 29)
        Me.btnaddkhach.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnaddkhach.TabIndex = 159
        '
        'txtdienthoai
        '
        Me.txtdienthoai.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtdienthoai.Border.Class = "TextBoxBorder"
        Me.txtdienthoai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdienthoai.ForeColor = System.Drawing.Color.Black
        Me.txtdienthoai.Location = New System.Drawing.Point(107, 61)
        Me.txtdienthoai.Name = "txtdienthoai"
        Me.txtdienthoai.Size = New System.Drawing.Size(147, 20)
        Me.txtdienthoai.TabIndex = 158
        '
        'txtdiachi
        '
        Me.txtdiachi.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtdiachi.Border.Class = "TextBoxBorder"
        Me.txtdiachi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdiachi.ForeColor = System.Drawing.Color.Black
        Me.txtdiachi.Location = New System.Drawing.Point(107, 85)
        Me.txtdiachi.Name = "txtdiachi"
        Me.txtdiachi.Size = New System.Drawing.Size(147, 20)
        Me.txtdiachi.TabIndex = 157
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(9, 63)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(92, 19)
        Me.LabelX7.TabIndex = 153
        Me.LabelX7.Text = "Số ĐT"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtnghenghiep
        '
        Me.txtnghenghiep.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtnghenghiep.Border.Class = "TextBoxBorder"
        Me.txtnghenghiep.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnghenghiep.ForeColor = System.Drawing.Color.Black
        Me.txtnghenghiep.Location = New System.Drawing.Point(107, 35)
        Me.txtnghenghiep.Name = "txtnghenghiep"
        Me.txtnghenghiep.Size = New System.Drawing.Size(147, 20)
        Me.txtnghenghiep.TabIndex = 156
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(9, 87)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(92, 19)
        Me.LabelX8.TabIndex = 154
        Me.LabelX8.Text = "Địa chỉ"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(9, 35)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(92, 19)
        Me.LabelX9.TabIndex = 155
        Me.LabelX9.Text = "Công ty"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dgvloaiphong
        '
        Me.dgvloaiphong.AllowUserToAddRows = False
        Me.dgvloaiphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvloaiphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle24
        Me.dgvloaiphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvloaiphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvloaiphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvloaiphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvloaiphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvloaiphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cbloaiphong, Me.sophong, Me.autoxepphong, Me.cbhinhthuc, Me.gia1ngay, Me.fdgia, Me.soluonglp2, Me.chuoi})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvloaiphong.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvloaiphong.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvloaiphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvloaiphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvloaiphong.MultiSelect = False
        Me.dgvloaiphong.Name = "dgvloaiphong"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvloaiphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvloaiphong.RowHeadersVisible = False
        Me.dgvloaiphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvloaiphong.RowTemplate.Height = 30
        Me.dgvloaiphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvloaiphong.Size = New System.Drawing.Size(356, 447)
        Me.dgvloaiphong.TabIndex = 71
        '
        'cbloaiphong
        '
        Me.cbloaiphong.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.cbloaiphong.DropDownHeight = 106
        Me.cbloaiphong.DropDownWidth = 121
        Me.cbloaiphong.FillWeight = 150.0!
        Me.cbloaiphong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbloaiphong.HeaderText = "Loại phòng"
        Me.cbloaiphong.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbloaiphong.IntegralHeight = False
        Me.cbloaiphong.ItemHeight = 15
        Me.cbloaiphong.Name = "cbloaiphong"
        Me.cbloaiphong.ReadOnly = True
        Me.cbloaiphong.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbloaiphong.Width = 130
        '
        'sophong
        '
        '
        '
        '
        Me.sophong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.sophong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Khaki
        Me.sophong.DefaultCellStyle = DataGridViewCellStyle8
        Me.sophong.DisplayFormat = "#0"
        Me.sophong.FillWeight = 65.65144!
        Me.sophong.HeaderText = "Số phòng đặt"
        Me.sophong.Name = "sophong"
        '
        'autoxepphong
        '
        Me.autoxepphong.HeaderText = "Xếp phòng"
        Me.autoxepphong.Name = "autoxepphong"
        Me.autoxepphong.ReadOnly = True
        Me.autoxepphong.Text = "AUTO"
        '
        'cbhinhthuc
        '
        Me.cbhinhthuc.DropDownHeight = 106
        Me.cbhinhthuc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbhinhthuc.DropDownWidth = 121
        Me.cbhinhthuc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbhinhthuc.HeaderText = "Hình thức"
        Me.cbhinhthuc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbhinhthuc.IntegralHeight = False
        Me.cbhinhthuc.ItemHeight = 15
        Me.cbhinhthuc.Name = "cbhinhthuc"
        Me.cbhinhthuc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbhinhthuc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbhinhthuc.Visible = False
        '
        'gia1ngay
        '
        '
        '
        '
        Me.gia1ngay.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.gia1ngay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Khaki
        Me.gia1ngay.DefaultCellStyle = DataGridViewCellStyle14
        Me.gia1ngay.DisplayFormat = "#,###0"
        Me.gia1ngay.HeaderText = "Giá 01 ngày"
        Me.gia1ngay.Increment = 1.0R
        Me.gia1ngay.Name = "gia1ngay"
        Me.gia1ngay.Visible = False
        '
        'fdgia
        '
        '
        '
        '
        Me.fdgia.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.fdgia.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.Khaki
        Me.fdgia.DefaultCellStyle = DataGridViewCellStyle15
        Me.fdgia.DisplayFormat = "#,###0"
        Me.fdgia.HeaderText = "Giá HĐ"
        Me.fdgia.Increment = 1.0R
        Me.fdgia.Name = "fdgia"
        Me.fdgia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fdgia.Visible = False
        '
        'soluonglp2
        '
        '
        '
        '
        Me.soluonglp2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluonglp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.soluonglp2.HeaderText = "soluong2"
        Me.soluonglp2.Name = "soluonglp2"
        Me.soluonglp2.Visible = False
        '
        'chuoi
        '
        Me.chuoi.HeaderText = "chuoi"
        Me.chuoi.Name = "chuoi"
        Me.chuoi.Visible = False
        '
        'GroupPanel7
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.btnxepphong)
        Me.GroupPanel7.Controls.Add(Me.dgvloaiphong)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel7.Location = New System.Drawing.Point(209, 199)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(358, 465)
        '
        '
        '
        Me.GroupPanel7.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderLeftWidth = 1
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRightWidth = 1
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
        Me.GroupPanel7.TabIndex = 26
        Me.GroupPanel7.Text = "Các loại phòng có thể cho thuê"
        '
        'btnxepphong
        '
        Me.btnxepphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxepphong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxepphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxepphong.Location = New System.Drawing.Point(228, 453)
        Me.btnxepphong.Name = "btnxepphong"
        Me.btnxepphong.Size = New System.Drawing.Size(118, 38)
        Me.btnxepphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxepphong.TabIndex = 190
        Me.btnxepphong.Text = "Xếp phòng"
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
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.[Custom]
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(25, 73)
        '
        '
        '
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
        Me.dtp2.Size = New System.Drawing.Size(150, 23)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp2.TabIndex = 44
        Me.dtp2.Value = New Date(2017, 4, 30, 22, 0, 42, 666)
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
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.[Custom]
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(25, 26)
        '
        '
        '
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
        Me.dtp1.Size = New System.Drawing.Size(150, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp1.TabIndex = 43
        Me.dtp1.Value = New Date(2017, 4, 30, 22, 0, 42, 768)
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
        Me.LabelX3.Location = New System.Drawing.Point(25, 53)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(28, 19)
        Me.LabelX3.TabIndex = 35
        Me.LabelX3.Text = "đến"
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(25, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(90, 19)
        Me.LabelX2.TabIndex = 36
        Me.LabelX2.Text = "Thời gian đặt"
        '
        'GroupPanel6
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel6.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel6.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(209, 725)
        '
        '
        '
        Me.GroupPanel6.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 25
        '
        'GroupPanel5
        '
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.dgvdatphong)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel5.Location = New System.Drawing.Point(0, 198)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(207, 526)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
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
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 154
        '
        'dgvdatphong
        '
        Me.dgvdatphong.AllowUserToAddRows = False
        Me.dgvdatphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvdatphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvdatphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvdatphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvdatphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvdatphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvdatphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvdatphong.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgvdatphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvdatphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvdatphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvdatphong.MultiSelect = False
        Me.dgvdatphong.Name = "dgvdatphong"
        Me.dgvdatphong.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvdatphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvdatphong.RowHeadersVisible = False
        Me.dgvdatphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvdatphong.RowTemplate.Height = 30
        Me.dgvdatphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvdatphong.Size = New System.Drawing.Size(205, 524)
        Me.dgvdatphong.TabIndex = 72
        '
        'GroupPanel4
        '
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.txttimkiem)
        Me.GroupPanel4.Controls.Add(Me.LabelX2)
        Me.GroupPanel4.Controls.Add(Me.LabelX3)
        Me.GroupPanel4.Controls.Add(Me.btnxem)
        Me.GroupPanel4.Controls.Add(Me.dtp2)
        Me.GroupPanel4.Controls.Add(Me.dtp1)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(207, 198)
        '
        '
        '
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
        Me.GroupPanel4.TabIndex = 153
        '
        'txttimkiem
        '
        Me.txttimkiem.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttimkiem.Border.Class = "TextBoxBorder"
        Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem.Location = New System.Drawing.Point(25, 104)
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.Size = New System.Drawing.Size(147, 20)
        Me.txttimkiem.TabIndex = 157
        '
        'btnxem
        '
        Me.btnxem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxem.Image = My.Resources.Resources.search
        Me.btnxem.Location = New System.Drawing.Point(25, 136)
        Me.btnxem.Name = "btnxem"
        Me.btnxem.Size = New System.Drawing.Size(150, 48)
        Me.btnxem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxem.TabIndex = 42
        Me.btnxem.Text = "Tìm kiếm đặt phòng"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtextra)
        Me.GroupPanel1.Controls.Add(Me.txtnoibo)
        Me.GroupPanel1.Controls.Add(Me.txttreem)
        Me.GroupPanel1.Controls.Add(Me.txtnguoilon)
        Me.GroupPanel1.Controls.Add(Me.txtttkhach)
        Me.GroupPanel1.Controls.Add(Me.LabelX23)
        Me.GroupPanel1.Controls.Add(Me.txttencty)
        Me.GroupPanel1.Controls.Add(Me.LabelX22)
        Me.GroupPanel1.Controls.Add(Me.txtmausac)
        Me.GroupPanel1.Controls.Add(Me.LabelX15)
        Me.GroupPanel1.Controls.Add(Me.txtmabooking)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.clmausac)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.dtpketthuc)
        Me.GroupPanel1.Controls.Add(Me.dtpbatdau)
        Me.GroupPanel1.Controls.Add(Me.txtghichu)
        Me.GroupPanel1.Controls.Add(Me.LabelX14)
        Me.GroupPanel1.Controls.Add(Me.cbnguon)
        Me.GroupPanel1.Controls.Add(Me.LabelX10)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel1.Controls.Add(Me.LabelX12)
        Me.GroupPanel1.Controls.Add(Me.cbtendoan)
        Me.GroupPanel1.Controls.Add(Me.LabelX11)
        Me.GroupPanel1.Controls.Add(Me.txtdatcoc)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Location = New System.Drawing.Point(209, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(755, 199)
        '
        '
        '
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
        Me.GroupPanel1.TabIndex = 188
        '
        'txtextra
        '
        '
        '
        '
        Me.txtextra.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtextra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtextra.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtextra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtextra.Location = New System.Drawing.Point(396, 169)
        Me.txtextra.Name = "txtextra"
        Me.txtextra.ShowUpDown = True
        Me.txtextra.Size = New System.Drawing.Size(43, 23)
        Me.txtextra.TabIndex = 234
        '
        'txtnoibo
        '
        '
        '
        '
        Me.txtnoibo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnoibo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnoibo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnoibo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnoibo.Location = New System.Drawing.Point(347, 168)
        Me.txtnoibo.Name = "txtnoibo"
        Me.txtnoibo.ShowUpDown = True
        Me.txtnoibo.Size = New System.Drawing.Size(43, 23)
        Me.txtnoibo.TabIndex = 225
        '
        'txttreem
        '
        '
        '
        '
        Me.txttreem.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttreem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttreem.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttreem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttreem.Location = New System.Drawing.Point(298, 168)
        Me.txttreem.Name = "txttreem"
        Me.txttreem.ShowUpDown = True
        Me.txttreem.Size = New System.Drawing.Size(43, 23)
        Me.txttreem.TabIndex = 224
        '
        'txtnguoilon
        '
        '
        '
        '
        Me.txtnguoilon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnguoilon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnguoilon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnguoilon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnguoilon.Location = New System.Drawing.Point(249, 167)
        Me.txtnguoilon.Name = "txtnguoilon"
        Me.txtnguoilon.ShowUpDown = True
        Me.txtnguoilon.Size = New System.Drawing.Size(43, 23)
        Me.txtnguoilon.TabIndex = 223
        '
        'txtttkhach
        '
        '
        '
        '
        Me.txtttkhach.Border.Class = "TextBoxBorder"
        Me.txtttkhach.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtttkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtttkhach.Location = New System.Drawing.Point(85, 170)
        Me.txtttkhach.Name = "txtttkhach"
        Me.txtttkhach.Size = New System.Drawing.Size(138, 23)
        Me.txtttkhach.TabIndex = 222
        '
        'LabelX23
        '
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(5, 170)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(75, 23)
        Me.LabelX23.TabIndex = 221
        Me.LabelX23.Text = "TT khách"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txttencty
        '
        '
        '
        '
        Me.txttencty.Border.Class = "TextBoxBorder"
        Me.txttencty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttencty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttencty.Location = New System.Drawing.Point(85, 144)
        Me.txttencty.Name = "txttencty"
        Me.txttencty.Size = New System.Drawing.Size(138, 23)
        Me.txttencty.TabIndex = 220
        '
        'LabelX22
        '
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(5, 147)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(75, 19)
        Me.LabelX22.TabIndex = 219
        Me.LabelX22.Text = "Tên Cty"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtmausac
        '
        '
        '
        '
        Me.txtmausac.Border.Class = "TextBoxBorder"
        Me.txtmausac.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmausac.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmausac.Location = New System.Drawing.Point(361, 37)
        Me.txtmausac.Name = "txtmausac"
        Me.txtmausac.ReadOnly = True
        Me.txtmausac.Size = New System.Drawing.Size(78, 23)
        Me.txtmausac.TabIndex = 206
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(228, 39)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(86, 19)
        Me.LabelX15.TabIndex = 205
        Me.LabelX15.Text = "Màu sắc"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtmabooking
        '
        '
        '
        '
        Me.txtmabooking.Border.Class = "TextBoxBorder"
        Me.txtmabooking.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmabooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmabooking.Location = New System.Drawing.Point(319, 8)
        Me.txtmabooking.Name = "txtmabooking"
        Me.txtmabooking.Size = New System.Drawing.Size(120, 23)
        Me.txtmabooking.TabIndex = 204
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(228, 11)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(86, 19)
        Me.LabelX5.TabIndex = 203
        Me.LabelX5.Text = "Mã booking"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'clmausac
        '
        Me.clmausac.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.clmausac.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.clmausac.Image = CType(resources.GetObject("clmausac.Image"), System.Drawing.Image)
        Me.clmausac.Location = New System.Drawing.Point(319, 37)
        Me.clmausac.Name = "clmausac"
        Me.clmausac.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.clmausac.Size = New System.Drawing.Size(37, 23)
        Me.clmausac.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.clmausac.TabIndex = 202
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(62, 122)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(27, 19)
        Me.LabelX4.TabIndex = 197
        Me.LabelX4.Text = "đến"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.LabelX1.Location = New System.Drawing.Point(48, 90)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(41, 19)
        Me.LabelX1.TabIndex = 196
        Me.LabelX1.Text = "Đặt từ"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpketthuc
        '
        Me.dtpketthuc.AllowEmptyState = False
        '
        '
        '
        Me.dtpketthuc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpketthuc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpketthuc.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpketthuc.ButtonDropDown.Visible = True
        Me.dtpketthuc.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtpketthuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtpketthuc.Format = DevComponents.Editors.eDateTimePickerFormat.[Custom]
        Me.dtpketthuc.IsInputReadOnly = True
        Me.dtpketthuc.IsPopupCalendarOpen = False
        Me.dtpketthuc.Location = New System.Drawing.Point(95, 119)
        '
        '
        '
        '
        '
        '
        Me.dtpketthuc.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtpketthuc.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpketthuc.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpketthuc.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpketthuc.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpketthuc.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpketthuc.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpketthuc.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpketthuc.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpketthuc.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpketthuc.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpketthuc.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtpketthuc.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtpketthuc.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtpketthuc.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtpketthuc.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpketthuc.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpketthuc.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpketthuc.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpketthuc.MonthCalendar.TodayButtonVisible = True
        Me.dtpketthuc.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtpketthuc.Name = "dtpketthuc"
        Me.dtpketthuc.Size = New System.Drawing.Size(127, 23)
        Me.dtpketthuc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpketthuc.TabIndex = 195
        Me.dtpketthuc.Value = New Date(2017, 4, 30, 22, 0, 42, 666)
        '
        'dtpbatdau
        '
        Me.dtpbatdau.AllowEmptyState = False
        '
        '
        '
        Me.dtpbatdau.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpbatdau.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpbatdau.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpbatdau.ButtonDropDown.Visible = True
        Me.dtpbatdau.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtpbatdau.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtpbatdau.Format = DevComponents.Editors.eDateTimePickerFormat.[Custom]
        Me.dtpbatdau.IsPopupCalendarOpen = False
        Me.dtpbatdau.Location = New System.Drawing.Point(95, 89)
        '
        '
        '
        '
        '
        '
        Me.dtpbatdau.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtpbatdau.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpbatdau.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpbatdau.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpbatdau.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpbatdau.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpbatdau.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpbatdau.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpbatdau.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpbatdau.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpbatdau.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpbatdau.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtpbatdau.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtpbatdau.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtpbatdau.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtpbatdau.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpbatdau.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpbatdau.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpbatdau.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpbatdau.MonthCalendar.TodayButtonVisible = True
        Me.dtpbatdau.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtpbatdau.Name = "dtpbatdau"
        Me.dtpbatdau.Size = New System.Drawing.Size(127, 23)
        Me.dtpbatdau.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpbatdau.TabIndex = 194
        Me.dtpbatdau.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.Time24H
        Me.dtpbatdau.Value = New Date(2017, 4, 30, 22, 0, 42, 768)
        '
        'txtghichu
        '
        '
        '
        '
        Me.txtghichu.Border.Class = "TextBoxBorder"
        Me.txtghichu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtghichu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtghichu.Location = New System.Drawing.Point(228, 89)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(212, 53)
        Me.txtghichu.TabIndex = 193
        '
        'LabelX14
        '
        Me.LabelX14.AutoSize = True
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(228, 64)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(53, 19)
        Me.LabelX14.TabIndex = 192
        Me.LabelX14.Text = "Ghi chú"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.btndatvaxepphong)
        Me.GroupPanel3.Controls.Add(Me.pbdatvaxephong)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel3.Location = New System.Drawing.Point(209, 664)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(755, 61)
        '
        '
        '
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
        Me.GroupPanel3.TabIndex = 189
        '
        'btndatvaxepphong
        '
        Me.btndatvaxepphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btndatvaxepphong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btndatvaxepphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btndatvaxepphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btndatvaxepphong.Location = New System.Drawing.Point(0, 19)
        Me.btndatvaxepphong.Name = "btndatvaxepphong"
        Me.btndatvaxepphong.Size = New System.Drawing.Size(753, 40)
        Me.btndatvaxepphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btndatvaxepphong.TabIndex = 189
        Me.btndatvaxepphong.Text = "Lưu lại"
        '
        'pbdatvaxephong
        '
        '
        '
        '
        Me.pbdatvaxephong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.pbdatvaxephong.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbdatvaxephong.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.pbdatvaxephong.ForeColor = System.Drawing.Color.Red
        Me.pbdatvaxephong.Location = New System.Drawing.Point(0, 0)
        Me.pbdatvaxephong.Name = "pbdatvaxephong"
        Me.pbdatvaxephong.Size = New System.Drawing.Size(753, 19)
        Me.pbdatvaxephong.TabIndex = 188
        Me.pbdatvaxephong.TextVisible = True
        Me.pbdatvaxephong.Visible = False
        '
        'frmxepphong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(964, 725)
        Me.Controls.Add(Me.GroupPanel7)
        Me.Controls.Add(Me.GroupPanel8)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel6)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmxepphong"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Xếp phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel8.ResumeLayout(False)
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        CType(Me.dgvdatphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.txtextra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnoibo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpketthuc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpbatdau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
