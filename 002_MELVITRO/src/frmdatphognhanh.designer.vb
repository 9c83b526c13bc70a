Partial Class frmdatphognhanh
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmdatphognhanh))
        Me.cbtenkh = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtsophong2 = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txttongtien2 = New DevComponents.Editors.IntegerInput()
        Me.dgvphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.cbtenphong = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.chiphi2 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.DataGridViewDoubleInputColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.chon = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.tienphong2 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.phisale = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.thucthu2 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.cbkhach = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.ghichu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tl = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.txtthucthuphong = New DevComponents.Editors.IntegerInput()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.txthoahongphong = New DevComponents.Editors.IntegerInput()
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
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtsophong = New DevComponents.Editors.IntegerInput()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txttongtien = New DevComponents.Editors.IntegerInput()
        Me.dgvloaiphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.cbloaiphong = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.soluong = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.chiphi = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.sophong = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.tienphong = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.chiphidaily = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.thucthu = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.txtthucthu = New DevComponents.Editors.IntegerInput()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.txthoahong = New DevComponents.Editors.IntegerInput()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtsophong3 = New DevComponents.Editors.IntegerInput()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbghichurieng = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbviewtenkhacho = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbviewhoahong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbbchonhd = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.txtgiatrihd = New DevComponents.Editors.IntegerInput()
        Me.ckbgiatheohd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbsonguoi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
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
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtmausac = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtmabooking = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.clmausac = New DevComponents.DotNetBar.ColorPickerButton()
        Me.txtghichu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btndatvaxepphong = New DevComponents.DotNetBar.ButtonX()
        Me.pbdatvaxephong = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        CType(Me.txtsophong2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttongtien2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel8.SuspendLayout()
        CType(Me.txtthucthuphong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthoahongphong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtsophong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel7.SuspendLayout()
        CType(Me.txtthucthu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthoahong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsophong3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel6.SuspendLayout()
        CType(Me.txtgiatrihd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.txtextra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnoibo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        Me.SuspendLayout()
        'cbtenkh
        Me.cbtenkh.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbtenkh.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbtenkh.DisplayMember = "Text"
        Me.cbtenkh.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtenkh.FormattingEnabled = True
        Me.cbtenkh.ItemHeight = 17
        Me.cbtenkh.Location = New System.Drawing.Point(123, 6)
        Me.cbtenkh.Name = "cbtenkh"
        Me.cbtenkh.Size = New System.Drawing.Size(147, 23)
        Me.cbtenkh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtenkh.TabIndex = 152
        'LabelX6
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(11, 9)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(106, 19)
        Me.LabelX6.TabIndex = 150
        Me.LabelX6.Text = "Tên người đặt"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX5
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(5, 370)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(73, 19)
        Me.LabelX5.TabIndex = 149
        Me.LabelX5.Text = "Số phòng"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        'txtsophong2
        Me.txtsophong2.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsophong2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsophong2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsophong2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsophong2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsophong2.Increment = 3
        Me.txtsophong2.InputMouseWheelEnabled = False
        Me.txtsophong2.IsInputReadOnly = True
        Me.txtsophong2.Location = New System.Drawing.Point(84, 369)
        Me.txtsophong2.MouseWheelValueChangeEnabled = False
        Me.txtsophong2.Name = "txtsophong2"
        Me.txtsophong2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtsophong2.Size = New System.Drawing.Size(39, 23)
        Me.txtsophong2.TabIndex = 148
        Me.txtsophong2.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtsophong2.WatermarkText = "0"
        'LabelX4
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(131, 369)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(127, 19)
        Me.LabelX4.TabIndex = 147
        Me.LabelX4.Text = "Tiền phòng dự kiến"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        'txttongtien2
        Me.txttongtien2.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttongtien2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttongtien2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttongtien2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttongtien2.DisplayFormat = "#,### đ"
        Me.txttongtien2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttongtien2.Increment = 3
        Me.txttongtien2.InputMouseWheelEnabled = False
        Me.txttongtien2.IsInputReadOnly = True
        Me.txttongtien2.Location = New System.Drawing.Point(264, 368)
        Me.txttongtien2.MouseWheelValueChangeEnabled = False
        Me.txttongtien2.Name = "txttongtien2"
        Me.txttongtien2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttongtien2.Size = New System.Drawing.Size(114, 23)
        Me.txttongtien2.TabIndex = 146
        Me.txttongtien2.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txttongtien2.WatermarkText = "đ"
        'dgvphong
        Me.dgvphong.AllowUserToAddRows = False
        Me.dgvphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle67
        Me.dgvphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle65.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle65.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle65.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle65.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle65.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle65
        Me.dgvphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cbtenphong, Me.chiphi2, Me.DataGridViewDoubleInputColumn1, Me.chon, Me.tienphong2, Me.phisale, Me.thucthu2, Me.cbkhach, Me.ghichu, Me.tl})
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle74.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle74.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle74.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle74.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle74.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvphong.DefaultCellStyle = DataGridViewCellStyle74
        Me.dgvphong.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvphong.MultiSelect = False
        Me.dgvphong.Name = "dgvphong"
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle75.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle75.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle75.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle75.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle75.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle75
        Me.dgvphong.RowHeadersVisible = False
        Me.dgvphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.RowTemplate.Height = 30
        Me.dgvphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvphong.Size = New System.Drawing.Size(395, 360)
        Me.dgvphong.TabIndex = 71
        'cbtenphong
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
        'chiphi2
        Me.chiphi2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.chiphi2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chiphi2.DisplayFormat = "#,###0 đ"
        Me.chiphi2.FillWeight = 117.3858!
        Me.chiphi2.HeaderText = "Chi phí dự kiến"
        Me.chiphi2.Increment = 1.0R
        Me.chiphi2.Name = "chiphi2"
        Me.chiphi2.ReadOnly = True
        'DataGridViewDoubleInputColumn1
        Me.DataGridViewDoubleInputColumn1.Checked = True
        Me.DataGridViewDoubleInputColumn1.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.DataGridViewDoubleInputColumn1.CheckValue = "N"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Khaki
        Me.DataGridViewDoubleInputColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewDoubleInputColumn1.FillWeight = 30.45685!
        Me.DataGridViewDoubleInputColumn1.HeaderText = "Chọn đặt"
        Me.DataGridViewDoubleInputColumn1.Name = "DataGridViewDoubleInputColumn1"
        Me.DataGridViewDoubleInputColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDoubleInputColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        'chon
        Me.chon.FillWeight = 117.3858!
        Me.chon.HeaderText = "Thao tác"
        Me.chon.Name = "chon"
        Me.chon.ReadOnly = True
        Me.chon.Text = "Chọn"
        Me.chon.Visible = False
        'tienphong2
        Me.tienphong2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tienphong2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Khaki
        Me.tienphong2.DefaultCellStyle = DataGridViewCellStyle4
        Me.tienphong2.DisplayFormat = "#,###0"
        Me.tienphong2.FillWeight = 117.3858!
        Me.tienphong2.HeaderText = "Giá 01 ngày"
        Me.tienphong2.Increment = 1.0R
        Me.tienphong2.Name = "tienphong2"
        Me.tienphong2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        'phisale
        Me.phisale.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.phisale.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Khaki
        Me.phisale.DefaultCellStyle = DataGridViewCellStyle9
        Me.phisale.DisplayFormat = "#,###0"
        Me.phisale.HeaderText = "Phí Sale"
        Me.phisale.Increment = 1.0R
        Me.phisale.Name = "phisale"
        Me.phisale.Visible = False
        'thucthu2
        Me.thucthu2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.thucthu2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thucthu2.DisplayFormat = "#,###0"
        Me.thucthu2.HeaderText = "Thực thu"
        Me.thucthu2.Increment = 1.0R
        Me.thucthu2.Name = "thucthu2"
        Me.thucthu2.ReadOnly = True
        Me.thucthu2.Visible = False
        'cbkhach
        Me.cbkhach.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbkhach.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Khaki
        Me.cbkhach.DefaultCellStyle = DataGridViewCellStyle10
        Me.cbkhach.DropDownHeight = 106
        Me.cbkhach.DropDownWidth = 121
        Me.cbkhach.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbkhach.HeaderText = "Tên khách"
        Me.cbkhach.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbkhach.IntegralHeight = False
        Me.cbkhach.ItemHeight = 15
        Me.cbkhach.Name = "cbkhach"
        Me.cbkhach.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbkhach.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbkhach.Visible = False
        'ghichu
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Khaki
        Me.ghichu.DefaultCellStyle = DataGridViewCellStyle13
        Me.ghichu.HeaderText = "Ghi chú"
        Me.ghichu.Name = "ghichu"
        Me.ghichu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ghichu.Visible = False
        'tl
        Me.tl.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tl.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tl.HeaderText = "theloai"
        Me.tl.Name = "tl"
        Me.tl.ReadOnly = True
        Me.tl.Visible = False
        'GroupPanel8
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.LabelX20)
        Me.GroupPanel8.Controls.Add(Me.txtthucthuphong)
        Me.GroupPanel8.Controls.Add(Me.LabelX21)
        Me.GroupPanel8.Controls.Add(Me.txthoahongphong)
        Me.GroupPanel8.Controls.Add(Me.LabelX5)
        Me.GroupPanel8.Controls.Add(Me.txtsophong2)
        Me.GroupPanel8.Controls.Add(Me.LabelX4)
        Me.GroupPanel8.Controls.Add(Me.txttongtien2)
        Me.GroupPanel8.Controls.Add(Me.dgvphong)
        Me.GroupPanel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel8.Location = New System.Drawing.Point(567, 171)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Size = New System.Drawing.Size(397, 493)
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
        Me.GroupPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.TabIndex = 27
        Me.GroupPanel8.Text = "Các phòng có thể thuê"
        'LabelX20
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX20.Location = New System.Drawing.Point(20, 423)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(238, 19)
        Me.LabelX20.TabIndex = 199
        Me.LabelX20.Text = "Tổng tiền thực thu"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX20.Visible = False
        'txtthucthuphong
        Me.txtthucthuphong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtthucthuphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthucthuphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthucthuphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthucthuphong.DisplayFormat = "#,### đ"
        Me.txtthucthuphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthucthuphong.Increment = 3
        Me.txtthucthuphong.InputMouseWheelEnabled = False
        Me.txtthucthuphong.IsInputReadOnly = True
        Me.txtthucthuphong.Location = New System.Drawing.Point(264, 421)
        Me.txtthucthuphong.MouseWheelValueChangeEnabled = False
        Me.txtthucthuphong.Name = "txtthucthuphong"
        Me.txtthucthuphong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtthucthuphong.Size = New System.Drawing.Size(114, 23)
        Me.txtthucthuphong.TabIndex = 198
        Me.txtthucthuphong.Visible = False
        Me.txtthucthuphong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtthucthuphong.WatermarkText = "đ"
        'LabelX21
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX21.Location = New System.Drawing.Point(20, 398)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(238, 19)
        Me.LabelX21.TabIndex = 197
        Me.LabelX21.Text = "Tổng tiền hoa hồng"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX21.Visible = False
        'txthoahongphong
        Me.txthoahongphong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txthoahongphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txthoahongphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthoahongphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txthoahongphong.DisplayFormat = "#,### đ"
        Me.txthoahongphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txthoahongphong.Increment = 3
        Me.txthoahongphong.InputMouseWheelEnabled = False
        Me.txthoahongphong.IsInputReadOnly = True
        Me.txthoahongphong.Location = New System.Drawing.Point(264, 395)
        Me.txthoahongphong.MouseWheelValueChangeEnabled = False
        Me.txthoahongphong.Name = "txthoahongphong"
        Me.txthoahongphong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txthoahongphong.Size = New System.Drawing.Size(114, 23)
        Me.txthoahongphong.TabIndex = 196
        Me.txthoahongphong.Visible = False
        Me.txthoahongphong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txthoahongphong.WatermarkText = "đ"
        'cbnguon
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
        'LabelX12
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(7, 38)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(82, 19)
        Me.LabelX12.TabIndex = 190
        Me.LabelX12.Text = "Nguồn"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        'txtdatcoc
        Me.txtdatcoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtdatcoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdatcoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtdatcoc.DisplayFormat = "#,### đ"
        Me.txtdatcoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdatcoc.Increment = 3
        Me.txtdatcoc.InputMouseWheelEnabled = False
        Me.txtdatcoc.Location = New System.Drawing.Point(95, 61)
        Me.txtdatcoc.MouseWheelValueChangeEnabled = False
        Me.txtdatcoc.Name = "txtdatcoc"
        Me.txtdatcoc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdatcoc.Size = New System.Drawing.Size(79, 23)
        Me.txtdatcoc.TabIndex = 188
        Me.txtdatcoc.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtdatcoc.WatermarkText = "đ"
        'LabelX11
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(5, 63)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(84, 19)
        Me.LabelX11.TabIndex = 189
        Me.LabelX11.Text = "Đặt cọc"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        'cbtendoan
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
        'LabelX10
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(7, 10)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(84, 19)
        Me.LabelX10.TabIndex = 153
        Me.LabelX10.Text = "Tên đoàn"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        'GroupPanel2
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
        Me.GroupPanel2.Location = New System.Drawing.Point(445, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(338, 169)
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
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 152
        Me.GroupPanel2.Text = "Thông tin người đặt"
        'btnaddkhach
        Me.btnaddkhach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnaddkhach.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnaddkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnaddkhach.Image = My.Resources.Resources.add
        Me.btnaddkhach.Location = New System.Drawing.Point(283, 5)
        Me.btnaddkhach.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnaddkhach.Name = "btnaddkhach"
        Me.btnaddkhach.Size = New System.Drawing.Size(37, 29)
        Me.btnaddkhach.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnaddkhach.TabIndex = 159
        'txtdienthoai
        Me.txtdienthoai.BackColor = System.Drawing.Color.White
        Me.txtdienthoai.Border.Class = "TextBoxBorder"
        Me.txtdienthoai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdienthoai.ForeColor = System.Drawing.Color.Black
        Me.txtdienthoai.Location = New System.Drawing.Point(123, 56)
        Me.txtdienthoai.Name = "txtdienthoai"
        Me.txtdienthoai.Size = New System.Drawing.Size(147, 20)
        Me.txtdienthoai.TabIndex = 158
        'txtdiachi
        Me.txtdiachi.BackColor = System.Drawing.Color.White
        Me.txtdiachi.Border.Class = "TextBoxBorder"
        Me.txtdiachi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdiachi.ForeColor = System.Drawing.Color.Black
        Me.txtdiachi.Location = New System.Drawing.Point(123, 80)
        Me.txtdiachi.Name = "txtdiachi"
        Me.txtdiachi.Size = New System.Drawing.Size(147, 20)
        Me.txtdiachi.TabIndex = 157
        'LabelX7
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(11, 59)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(106, 19)
        Me.LabelX7.TabIndex = 153
        Me.LabelX7.Text = "Số ĐT"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        'txtnghenghiep
        Me.txtnghenghiep.BackColor = System.Drawing.Color.White
        Me.txtnghenghiep.Border.Class = "TextBoxBorder"
        Me.txtnghenghiep.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnghenghiep.ForeColor = System.Drawing.Color.Black
        Me.txtnghenghiep.Location = New System.Drawing.Point(123, 32)
        Me.txtnghenghiep.Name = "txtnghenghiep"
        Me.txtnghenghiep.Size = New System.Drawing.Size(147, 20)
        Me.txtnghenghiep.TabIndex = 156
        'LabelX8
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(11, 82)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(106, 19)
        Me.LabelX8.TabIndex = 154
        Me.LabelX8.Text = "Địa chỉ"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX9
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(11, 34)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(106, 19)
        Me.LabelX9.TabIndex = 155
        Me.LabelX9.Text = "Công ty"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX1
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(5, 366)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(137, 19)
        Me.LabelX1.TabIndex = 147
        Me.LabelX1.Text = "Tổng số phòng trống"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        'txtsophong
        Me.txtsophong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsophong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsophong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsophong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsophong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsophong.Increment = 3
        Me.txtsophong.InputMouseWheelEnabled = False
        Me.txtsophong.IsInputReadOnly = True
        Me.txtsophong.Location = New System.Drawing.Point(148, 366)
        Me.txtsophong.MouseWheelValueChangeEnabled = False
        Me.txtsophong.Name = "txtsophong"
        Me.txtsophong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtsophong.Size = New System.Drawing.Size(39, 23)
        Me.txtsophong.TabIndex = 146
        Me.txtsophong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtsophong.WatermarkText = "0"
        'LabelX16
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(23, 421)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(238, 19)
        Me.LabelX16.TabIndex = 145
        Me.LabelX16.Text = "Tổng tiền dự kiến"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        'txttongtien
        Me.txttongtien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttongtien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttongtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttongtien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttongtien.DisplayFormat = "#,### đ"
        Me.txttongtien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttongtien.Increment = 3
        Me.txttongtien.InputMouseWheelEnabled = False
        Me.txttongtien.IsInputReadOnly = True
        Me.txttongtien.Location = New System.Drawing.Point(267, 419)
        Me.txttongtien.MouseWheelValueChangeEnabled = False
        Me.txttongtien.Name = "txttongtien"
        Me.txttongtien.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttongtien.Size = New System.Drawing.Size(114, 23)
        Me.txttongtien.TabIndex = 144
        Me.txttongtien.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txttongtien.WatermarkText = "đ"
        'dgvloaiphong
        Me.dgvloaiphong.AllowUserToAddRows = False
        Me.dgvloaiphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvloaiphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle68
        Me.dgvloaiphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvloaiphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvloaiphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvloaiphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle51
        Me.dgvloaiphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvloaiphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cbloaiphong, Me.soluong, Me.chiphi, Me.sophong, Me.tienphong, Me.chiphidaily, Me.thucthu})
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle52.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvloaiphong.DefaultCellStyle = DataGridViewCellStyle52
        Me.dgvloaiphong.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvloaiphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvloaiphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvloaiphong.MultiSelect = False
        Me.dgvloaiphong.Name = "dgvloaiphong"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle53.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle53.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle53.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvloaiphong.RowHeadersDefaultCellStyle = DataGridViewCellStyle53
        Me.dgvloaiphong.RowHeadersVisible = False
        Me.dgvloaiphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvloaiphong.RowTemplate.Height = 30
        Me.dgvloaiphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvloaiphong.Size = New System.Drawing.Size(386, 360)
        Me.dgvloaiphong.TabIndex = 71
        'cbloaiphong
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
        'soluong
        Me.soluong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.soluong.DisplayFormat = "#0"
        Me.soluong.FillWeight = 65.65144!
        Me.soluong.HeaderText = "Số phòng trống"
        Me.soluong.Increment = 1.0R
        Me.soluong.Name = "soluong"
        Me.soluong.ReadOnly = True
        'chiphi
        Me.chiphi.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.chiphi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chiphi.DisplayFormat = "#,###0 đ"
        Me.chiphi.FillWeight = 65.65144!
        Me.chiphi.HeaderText = "Chi phí dự kiến"
        Me.chiphi.Increment = 1.0R
        Me.chiphi.Name = "chiphi"
        Me.chiphi.ReadOnly = True
        'sophong
        Me.sophong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.sophong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Khaki
        Me.sophong.DefaultCellStyle = DataGridViewCellStyle2
        Me.sophong.DisplayFormat = "#0"
        Me.sophong.FillWeight = 65.65144!
        Me.sophong.HeaderText = "Số phòng đặt"
        Me.sophong.Name = "sophong"
        'tienphong
        Me.tienphong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tienphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Khaki
        Me.tienphong.DefaultCellStyle = DataGridViewCellStyle5
        Me.tienphong.DisplayFormat = "#,###0"
        Me.tienphong.HeaderText = "Giá 01 ngày"
        Me.tienphong.Increment = 1.0R
        Me.tienphong.Name = "tienphong"
        Me.tienphong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        'chiphidaily
        Me.chiphidaily.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.chiphidaily.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Khaki
        Me.chiphidaily.DefaultCellStyle = DataGridViewCellStyle6
        Me.chiphidaily.DisplayFormat = "#,###0"
        Me.chiphidaily.HeaderText = "Phí sale"
        Me.chiphidaily.Increment = 1.0R
        Me.chiphidaily.Name = "chiphidaily"
        Me.chiphidaily.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chiphidaily.Visible = False
        'thucthu
        Me.thucthu.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.thucthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thucthu.DisplayFormat = "#,###0"
        Me.thucthu.HeaderText = "Thực thu"
        Me.thucthu.Increment = 1.0R
        Me.thucthu.Name = "thucthu"
        Me.thucthu.ReadOnly = True
        Me.thucthu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.thucthu.Visible = False
        'GroupPanel7
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.LabelX19)
        Me.GroupPanel7.Controls.Add(Me.txtthucthu)
        Me.GroupPanel7.Controls.Add(Me.LabelX18)
        Me.GroupPanel7.Controls.Add(Me.txthoahong)
        Me.GroupPanel7.Controls.Add(Me.LabelX13)
        Me.GroupPanel7.Controls.Add(Me.txtsophong3)
        Me.GroupPanel7.Controls.Add(Me.LabelX1)
        Me.GroupPanel7.Controls.Add(Me.txtsophong)
        Me.GroupPanel7.Controls.Add(Me.LabelX16)
        Me.GroupPanel7.Controls.Add(Me.txttongtien)
        Me.GroupPanel7.Controls.Add(Me.dgvloaiphong)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel7.Location = New System.Drawing.Point(179, 171)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(388, 493)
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
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.TabIndex = 26
        Me.GroupPanel7.Text = "Các loại phòng có thể cho thuê"
        'LabelX19
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX19.Location = New System.Drawing.Point(23, 471)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(238, 19)
        Me.LabelX19.TabIndex = 195
        Me.LabelX19.Text = "Tổng tiền thực thu"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX19.Visible = False
        'txtthucthu
        Me.txtthucthu.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtthucthu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthucthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthucthu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthucthu.DisplayFormat = "#,### đ"
        Me.txtthucthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthucthu.Increment = 3
        Me.txtthucthu.InputMouseWheelEnabled = False
        Me.txtthucthu.IsInputReadOnly = True
        Me.txtthucthu.Location = New System.Drawing.Point(267, 469)
        Me.txtthucthu.MouseWheelValueChangeEnabled = False
        Me.txtthucthu.Name = "txtthucthu"
        Me.txtthucthu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtthucthu.Size = New System.Drawing.Size(114, 23)
        Me.txtthucthu.TabIndex = 194
        Me.txtthucthu.Visible = False
        Me.txtthucthu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtthucthu.WatermarkText = "đ"
        'LabelX18
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(23, 446)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(238, 19)
        Me.LabelX18.TabIndex = 193
        Me.LabelX18.Text = "Tổng tiền hoa hồng"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX18.Visible = False
        'txthoahong
        Me.txthoahong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txthoahong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txthoahong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthoahong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txthoahong.DisplayFormat = "#,### đ"
        Me.txthoahong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txthoahong.Increment = 3
        Me.txthoahong.InputMouseWheelEnabled = False
        Me.txthoahong.IsInputReadOnly = True
        Me.txthoahong.Location = New System.Drawing.Point(267, 444)
        Me.txthoahong.MouseWheelValueChangeEnabled = False
        Me.txthoahong.Name = "txthoahong"
        Me.txthoahong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txthoahong.Size = New System.Drawing.Size(114, 23)
        Me.txthoahong.TabIndex = 192
        Me.txthoahong.Visible = False
        Me.txthoahong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txthoahong.WatermarkText = "đ"
        'LabelX13
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(23, 395)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(238, 19)
        Me.LabelX13.TabIndex = 191
        Me.LabelX13.Text = "Tổng số phòng đặt"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        'txtsophong3
        Me.txtsophong3.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsophong3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsophong3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsophong3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsophong3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsophong3.Increment = 3
        Me.txtsophong3.InputMouseWheelEnabled = False
        Me.txtsophong3.IsInputReadOnly = True
        Me.txtsophong3.Location = New System.Drawing.Point(267, 392)
        Me.txtsophong3.MouseWheelValueChangeEnabled = False
        Me.txtsophong3.Name = "txtsophong3"
        Me.txtsophong3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtsophong3.Size = New System.Drawing.Size(39, 23)
        Me.txtsophong3.TabIndex = 190
        Me.txtsophong3.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtsophong3.WatermarkText = "0"
        'dtp2
        Me.dtp2.AllowEmptyState = False
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(11, 90)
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
        Me.dtp2.Size = New System.Drawing.Size(150, 23)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp2.TabIndex = 44
        Me.dtp2.Value = New Date(2017, 4, 30, 22, 0, 42, 666)
        'dtp1
        Me.dtp1.AllowEmptyState = False
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yy"
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(11, 39)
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
        Me.dtp1.Size = New System.Drawing.Size(150, 23)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp1.TabIndex = 43
        Me.dtp1.Value = New Date(2017, 4, 30, 22, 0, 42, 768)
        'LabelX3
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(11, 65)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(27, 19)
        Me.LabelX3.TabIndex = 35
        Me.LabelX3.Text = "đến"
        'LabelX2
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(11, 11)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(87, 19)
        Me.LabelX2.TabIndex = 36
        Me.LabelX2.Text = "Thời gian đặt"
        'GroupPanel6
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.ckbghichurieng)
        Me.GroupPanel6.Controls.Add(Me.ckbviewtenkhacho)
        Me.GroupPanel6.Controls.Add(Me.ckbviewhoahong)
        Me.GroupPanel6.Controls.Add(Me.cbbchonhd)
        Me.GroupPanel6.Controls.Add(Me.txtgiatrihd)
        Me.GroupPanel6.Controls.Add(Me.ckbgiatheohd)
        Me.GroupPanel6.Controls.Add(Me.cbsonguoi)
        Me.GroupPanel6.Controls.Add(Me.dtp2)
        Me.GroupPanel6.Controls.Add(Me.dtp1)
        Me.GroupPanel6.Controls.Add(Me.LabelX3)
        Me.GroupPanel6.Controls.Add(Me.LabelX2)
        Me.GroupPanel6.Controls.Add(Me.btnxem)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel6.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(179, 725)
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
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 25
        'ckbghichurieng
        Me.ckbghichurieng.BackColor = System.Drawing.Color.Transparent
        Me.ckbghichurieng.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbghichurieng.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbghichurieng.Location = New System.Drawing.Point(13, 409)
        Me.ckbghichurieng.Name = "ckbghichurieng"
        Me.ckbghichurieng.Size = New System.Drawing.Size(150, 23)
        Me.ckbghichurieng.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbghichurieng.TabIndex = 194
        Me.ckbghichurieng.Text = "Hiển thị ghi chú riêng"
        'ckbviewtenkhacho
        Me.ckbviewtenkhacho.BackColor = System.Drawing.Color.Transparent
        Me.ckbviewtenkhacho.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbviewtenkhacho.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbviewtenkhacho.Location = New System.Drawing.Point(13, 380)
        Me.ckbviewtenkhacho.Name = "ckbviewtenkhacho"
        Me.ckbviewtenkhacho.Size = New System.Drawing.Size(150, 23)
        Me.ckbviewtenkhacho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbviewtenkhacho.TabIndex = 193
        Me.ckbviewtenkhacho.Text = "Hiển thị tên khách ở"
        'ckbviewhoahong
        Me.ckbviewhoahong.BackColor = System.Drawing.Color.Transparent
        Me.ckbviewhoahong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbviewhoahong.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbviewhoahong.Location = New System.Drawing.Point(13, 351)
        Me.ckbviewhoahong.Name = "ckbviewhoahong"
        Me.ckbviewhoahong.Size = New System.Drawing.Size(150, 23)
        Me.ckbviewhoahong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbviewhoahong.TabIndex = 192
        Me.ckbviewhoahong.Text = "Hiển thị phí SALE"
        'cbbchonhd
        Me.cbbchonhd.DisplayMember = "Text"
        Me.cbbchonhd.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchonhd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchonhd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchonhd.FormattingEnabled = True
        Me.cbbchonhd.ItemHeight = 17
        Me.cbbchonhd.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cbbchonhd.Location = New System.Drawing.Point(11, 195)
        Me.cbbchonhd.Name = "cbbchonhd"
        Me.cbbchonhd.Size = New System.Drawing.Size(150, 23)
        Me.cbbchonhd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchonhd.TabIndex = 191
        Me.cbbchonhd.Visible = False
        'ComboItem1
        Me.ComboItem1.Text = "Giá 1 ngày"
        'ComboItem2
        Me.ComboItem2.Text = "Tổng HĐ"
        'txtgiatrihd
        Me.txtgiatrihd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiatrihd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiatrihd.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiatrihd.DisplayFormat = "#,### đ"
        Me.txtgiatrihd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiatrihd.Increment = 3
        Me.txtgiatrihd.InputMouseWheelEnabled = False
        Me.txtgiatrihd.Location = New System.Drawing.Point(11, 224)
        Me.txtgiatrihd.MouseWheelValueChangeEnabled = False
        Me.txtgiatrihd.Name = "txtgiatrihd"
        Me.txtgiatrihd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtgiatrihd.Size = New System.Drawing.Size(150, 23)
        Me.txtgiatrihd.TabIndex = 190
        Me.txtgiatrihd.Visible = False
        Me.txtgiatrihd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtgiatrihd.WatermarkText = "đ"
        'ckbgiatheohd
        Me.ckbgiatheohd.BackColor = System.Drawing.Color.Transparent
        Me.ckbgiatheohd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbgiatheohd.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbgiatheohd.Location = New System.Drawing.Point(11, 166)
        Me.ckbgiatheohd.Name = "ckbgiatheohd"
        Me.ckbgiatheohd.Size = New System.Drawing.Size(150, 23)
        Me.ckbgiatheohd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbgiatheohd.TabIndex = 189
        Me.ckbgiatheohd.Text = "Tính giá theo HĐ"
        'cbsonguoi
        Me.cbsonguoi.DisplayMember = "Text"
        Me.cbsonguoi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbsonguoi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbsonguoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbsonguoi.FormattingEnabled = True
        Me.cbsonguoi.ItemHeight = 17
        Me.cbsonguoi.Location = New System.Drawing.Point(11, 137)
        Me.cbsonguoi.Name = "cbsonguoi"
        Me.cbsonguoi.Size = New System.Drawing.Size(150, 23)
        Me.cbsonguoi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbsonguoi.TabIndex = 188
        Me.cbsonguoi.WatermarkText = "Số người ở"
        'btnxem
        Me.btnxem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxem.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnxem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxem.Image = My.Resources.Resources.search
        Me.btnxem.Location = New System.Drawing.Point(11, 253)
        Me.btnxem.Name = "btnxem"
        Me.btnxem.Size = New System.Drawing.Size(150, 48)
        Me.btnxem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxem.TabIndex = 42
        Me.btnxem.Text = "Kiểm tra đặt phòng"
        'GroupPanel1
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
        Me.GroupPanel1.Controls.Add(Me.cbbngoaite)
        Me.GroupPanel1.Controls.Add(Me.txtmausac)
        Me.GroupPanel1.Controls.Add(Me.LabelX15)
        Me.GroupPanel1.Controls.Add(Me.txtmabooking)
        Me.GroupPanel1.Controls.Add(Me.LabelX17)
        Me.GroupPanel1.Controls.Add(Me.clmausac)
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
        Me.GroupPanel1.Location = New System.Drawing.Point(179, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(785, 171)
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
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 188
        'txtextra
        Me.txtextra.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtextra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtextra.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtextra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtextra.Location = New System.Drawing.Point(398, 91)
        Me.txtextra.Name = "txtextra"
        Me.txtextra.ShowUpDown = True
        Me.txtextra.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtextra, New DevComponents.DotNetBar.SuperTooltipInfo("Giường phụ", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003))
        Me.txtextra.TabIndex = 215
        'txtnoibo
        Me.txtnoibo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnoibo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnoibo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnoibo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnoibo.Location = New System.Drawing.Point(349, 90)
        Me.txtnoibo.Name = "txtnoibo"
        Me.txtnoibo.ShowUpDown = True
        Me.txtnoibo.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtnoibo, New DevComponents.DotNetBar.SuperTooltipInfo("Nội bộ", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003))
        Me.txtnoibo.TabIndex = 214
        'txttreem
        Me.txttreem.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttreem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttreem.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttreem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttreem.Location = New System.Drawing.Point(294, 91)
        Me.txttreem.Name = "txttreem"
        Me.txttreem.ShowUpDown = True
        Me.txttreem.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txttreem, New DevComponents.DotNetBar.SuperTooltipInfo("Số trẻ em", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003))
        Me.txttreem.TabIndex = 213
        'txtnguoilon
        Me.txtnguoilon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnguoilon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnguoilon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnguoilon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnguoilon.Location = New System.Drawing.Point(241, 91)
        Me.txtnguoilon.Name = "txtnguoilon"
        Me.txtnguoilon.ShowUpDown = True
        Me.txtnguoilon.Size = New System.Drawing.Size(43, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtnguoilon, New DevComponents.DotNetBar.SuperTooltipInfo("Số người lớn", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003))
        Me.txtnguoilon.TabIndex = 212
        'txtttkhach
        Me.txtttkhach.Border.Class = "TextBoxBorder"
        Me.txtttkhach.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtttkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtttkhach.Location = New System.Drawing.Point(96, 91)
        Me.txtttkhach.Name = "txtttkhach"
        Me.txtttkhach.Size = New System.Drawing.Size(137, 23)
        Me.txtttkhach.TabIndex = 211
        'LabelX23
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(16, 91)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(75, 23)
        Me.LabelX23.TabIndex = 210
        Me.LabelX23.Text = "TT khách"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        'txttencty
        Me.txttencty.Border.Class = "TextBoxBorder"
        Me.txttencty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttencty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttencty.Location = New System.Drawing.Point(319, 62)
        Me.txttencty.Name = "txttencty"
        Me.txttencty.Size = New System.Drawing.Size(120, 23)
        Me.txttencty.TabIndex = 209
        'LabelX22
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(239, 65)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(75, 19)
        Me.LabelX22.TabIndex = 208
        Me.LabelX22.Text = "Tên Cty"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        'cbbngoaite
        Me.cbbngoaite.DisplayMember = "Text"
        Me.cbbngoaite.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbngoaite.DropDownHeight = 53
        Me.cbbngoaite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbngoaite.DropDownWidth = 11
        Me.cbbngoaite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbngoaite.FormattingEnabled = True
        Me.cbbngoaite.IntegralHeight = False
        Me.cbbngoaite.ItemHeight = 17
        Me.cbbngoaite.Location = New System.Drawing.Point(180, 61)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.PopupCloseButtonVisible = False
        Me.cbbngoaite.PreservePopupSize = False
        Me.cbbngoaite.PreventEnterBeep = True
        Me.cbbngoaite.Size = New System.Drawing.Size(53, 23)
        Me.cbbngoaite.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbngoaite.TabIndex = 207
        'txtmausac
        Me.txtmausac.Border.Class = "TextBoxBorder"
        Me.txtmausac.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmausac.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmausac.Location = New System.Drawing.Point(361, 37)
        Me.txtmausac.Name = "txtmausac"
        Me.txtmausac.ReadOnly = True
        Me.txtmausac.Size = New System.Drawing.Size(78, 23)
        Me.txtmausac.TabIndex = 206
        'LabelX15
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(228, 39)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(86, 19)
        Me.LabelX15.TabIndex = 205
        Me.LabelX15.Text = "Màu sắc"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        'txtmabooking
        Me.txtmabooking.Border.Class = "TextBoxBorder"
        Me.txtmabooking.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmabooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmabooking.Location = New System.Drawing.Point(319, 8)
        Me.txtmabooking.Name = "txtmabooking"
        Me.txtmabooking.Size = New System.Drawing.Size(120, 23)
        Me.txtmabooking.TabIndex = 204
        'LabelX17
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(228, 11)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(86, 19)
        Me.LabelX17.TabIndex = 203
        Me.LabelX17.Text = "Mã booking"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        'clmausac
        Me.clmausac.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.clmausac.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.clmausac.Image = CType(resources.GetObject("clmausac.Image"), System.Drawing.Image)
        Me.clmausac.Location = New System.Drawing.Point(319, 37)
        Me.clmausac.Name = "clmausac"
        Me.clmausac.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.clmausac.Size = New System.Drawing.Size(37, 23)
        Me.clmausac.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.clmausac.TabIndex = 202
        'txtghichu
        Me.txtghichu.Border.Class = "TextBoxBorder"
        Me.txtghichu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtghichu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtghichu.Location = New System.Drawing.Point(95, 118)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(344, 42)
        Me.txtghichu.TabIndex = 193
        'LabelX14
        Me.LabelX14.AutoSize = True
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(36, 118)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(53, 19)
        Me.LabelX14.TabIndex = 192
        Me.LabelX14.Text = "Ghi chú"
        'GroupPanel3
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.btndatvaxepphong)
        Me.GroupPanel3.Controls.Add(Me.pbdatvaxephong)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel3.Location = New System.Drawing.Point(179, 664)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(785, 61)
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
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 189
        'btndatvaxepphong
        Me.btndatvaxepphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btndatvaxepphong.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btndatvaxepphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btndatvaxepphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btndatvaxepphong.Location = New System.Drawing.Point(0, 19)
        Me.btndatvaxepphong.Name = "btndatvaxepphong"
        Me.btndatvaxepphong.Size = New System.Drawing.Size(783, 40)
        Me.btndatvaxepphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btndatvaxepphong.TabIndex = 189
        Me.btndatvaxepphong.Text = "Lưu và thoát"
        'pbdatvaxephong
        Me.pbdatvaxephong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.pbdatvaxephong.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbdatvaxephong.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.pbdatvaxephong.ForeColor = System.Drawing.Color.Red
        Me.pbdatvaxephong.Location = New System.Drawing.Point(0, 0)
        Me.pbdatvaxephong.Name = "pbdatvaxephong"
        Me.pbdatvaxephong.Size = New System.Drawing.Size(783, 19)
        Me.pbdatvaxephong.TabIndex = 188
        Me.pbdatvaxephong.TextVisible = True
        Me.pbdatvaxephong.Visible = False
        'frmdatphognhanh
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
        Me.Name = "frmdatphognhanh"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Đặt phòng nhanh"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.txtsophong2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttongtien2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel8.ResumeLayout(False)
        CType(Me.txtthucthuphong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthoahongphong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdatcoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.txtsophong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        CType(Me.txtthucthu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthoahong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsophong3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel6.PerformLayout()
        CType(Me.txtgiatrihd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.txtextra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnoibo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttreem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
