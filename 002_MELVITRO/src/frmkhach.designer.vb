Partial Class frmkhach
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmkhach))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.btnaddnhomkhach = New DevComponents.DotNetBar.ButtonX()
        Me.cbbnhomkhach = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.btngopkhach = New DevComponents.DotNetBar.ButtonX()
        Me.btndienthongtin = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.dgvcustom = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.txtgdaily = New DevComponents.Editors.IntegerInput()
        Me.txtgdncc = New DevComponents.Editors.IntegerInput()
        Me.txtgdkh = New DevComponents.Editors.IntegerInput()
        Me.txtmakhach = New DevComponents.Editors.IntegerInput()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.cbdaily = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbncc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbkhachhang = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.cbquoctich = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbgioitinh = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.dtngaysinh = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtngaycap = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtthoihanvisa = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dttamtruden = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dttamtrutu = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.txtnguoinhan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtsovisa = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txtdienthoai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtemail = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.btnedt = New DevComponents.DotNetBar.ButtonX()
        Me.btnsua = New DevComponents.DotNetBar.ButtonX()
        Me.txtdiachi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txtghichu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtnghenghiep = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txttenkh = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtcmnd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.dgvdskhach = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.chon = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbtimkiem = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menuxemthongtinkhach = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dgvcustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgdaily, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgdncc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgdkh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmakhach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtngaysinh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtngaycap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtthoihanvisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttamtruden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dttamtrutu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dgvdskhach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LabelX22)
        Me.GroupPanel1.Controls.Add(Me.btnaddnhomkhach)
        Me.GroupPanel1.Controls.Add(Me.cbbnhomkhach)
        Me.GroupPanel1.Controls.Add(Me.LabelX21)
        Me.GroupPanel1.Controls.Add(Me.btngopkhach)
        Me.GroupPanel1.Controls.Add(Me.LabelX20)
        Me.GroupPanel1.Controls.Add(Me.dgvcustom)
        Me.GroupPanel1.Controls.Add(Me.LabelX18)
        Me.GroupPanel1.Controls.Add(Me.LabelX19)
        Me.GroupPanel1.Controls.Add(Me.txtgdaily)
        Me.GroupPanel1.Controls.Add(Me.txtgdncc)
        Me.GroupPanel1.Controls.Add(Me.txtgdkh)
        Me.GroupPanel1.Controls.Add(Me.txtmakhach)
        Me.GroupPanel1.Controls.Add(Me.LabelX17)
        Me.GroupPanel1.Controls.Add(Me.cbdaily)
        Me.GroupPanel1.Controls.Add(Me.cbncc)
        Me.GroupPanel1.Controls.Add(Me.cbkhachhang)
        Me.GroupPanel1.Controls.Add(Me.LabelX15)
        Me.GroupPanel1.Controls.Add(Me.cbquoctich)
        Me.GroupPanel1.Controls.Add(Me.cbgioitinh)
        Me.GroupPanel1.Controls.Add(Me.dtngaysinh)
        Me.GroupPanel1.Controls.Add(Me.dtngaycap)
        Me.GroupPanel1.Controls.Add(Me.dtthoihanvisa)
        Me.GroupPanel1.Controls.Add(Me.dttamtruden)
        Me.GroupPanel1.Controls.Add(Me.dttamtrutu)
        Me.GroupPanel1.Controls.Add(Me.LabelX14)
        Me.GroupPanel1.Controls.Add(Me.txtnguoinhan)
        Me.GroupPanel1.Controls.Add(Me.LabelX13)
        Me.GroupPanel1.Controls.Add(Me.LabelX12)
        Me.GroupPanel1.Controls.Add(Me.txtsovisa)
        Me.GroupPanel1.Controls.Add(Me.LabelX11)
        Me.GroupPanel1.Controls.Add(Me.LabelX10)
        Me.GroupPanel1.Controls.Add(Me.LabelX9)
        Me.GroupPanel1.Controls.Add(Me.txtdienthoai)
        Me.GroupPanel1.Controls.Add(Me.LabelX8)
        Me.GroupPanel1.Controls.Add(Me.txtemail)
        Me.GroupPanel1.Controls.Add(Me.LabelX7)
        Me.GroupPanel1.Controls.Add(Me.LabelX6)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.btnedt)
        Me.GroupPanel1.Controls.Add(Me.btnsua)
        Me.GroupPanel1.Controls.Add(Me.txtdiachi)
        Me.GroupPanel1.Controls.Add(Me.LabelX16)
        Me.GroupPanel1.Controls.Add(Me.txtghichu)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.txtnghenghiep)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.txttenkh)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.txtcmnd)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(527, 690)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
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
        Me.GroupPanel1.TabIndex = 0
        '
        'LabelX22
        '
        Me.LabelX22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(9, 651)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(172, 23)
        Me.LabelX22.TabIndex = 201
        Me.LabelX22.Text = "Thêm hình ảnh"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnaddnhomkhach
        '
        Me.btnaddnhomkhach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnaddnhomkhach.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnaddnhomkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnaddnhomkhach.Image = My.Resources.Resources.add
        Me.btnaddnhomkhach.Location = New System.Drawing.Point(228, 284)
        Me.btnaddnhomkhach.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnaddnhomkhach.Name = "btnaddnhomkhach"
        Me.btnaddnhomkhach.Size = New System.Drawing.Size(35, 30)
        Me.btnaddnhomkhach.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnaddnhomkhach.TabIndex = 200
        Me.btnaddnhomkhach.Tooltip = "Chọn nhà cung cấp"
        '
        'cbbnhomkhach
        '
        Me.cbbnhomkhach.DisplayMember = "Text"
        Me.cbbnhomkhach.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbnhomkhach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbnhomkhach.FormattingEnabled = True
        Me.cbbnhomkhach.ItemHeight = 17
        Me.cbbnhomkhach.Location = New System.Drawing.Point(105, 286)
        Me.cbbnhomkhach.Name = "cbbnhomkhach"
        Me.cbbnhomkhach.Size = New System.Drawing.Size(118, 23)
        Me.cbbnhomkhach.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnhomkhach.TabIndex = 199
        '
        'LabelX21
        '
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX21.Location = New System.Drawing.Point(3, 286)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(95, 19)
        Me.LabelX21.TabIndex = 198
        Me.LabelX21.Text = "Nhóm khách"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btngopkhach
        '
        Me.btngopkhach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btngopkhach.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btngopkhach.Enabled = False
        Me.btngopkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btngopkhach.Image = My.Resources.Resources.edit
        Me.btngopkhach.Location = New System.Drawing.Point(342, 623)
        Me.btngopkhach.Name = "btngopkhach"
        Me.btngopkhach.Size = New System.Drawing.Size(166, 38)
        Me.btngopkhach.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btngopkhach.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btndienthongtin})
        Me.btngopkhach.SubItemsExpandWidth = 24
        Me.btngopkhach.TabIndex = 197
        Me.btngopkhach.Text = "Gộp khách"
        '
        'btndienthongtin
        '
        Me.btndienthongtin.GlobalItem = False
        Me.btndienthongtin.Name = "btndienthongtin"
        Me.btndienthongtin.Text = "Tự điền thông tin"
        '
        'LabelX20
        '
        Me.LabelX20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX20.Location = New System.Drawing.Point(187, 654)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(172, 23)
        Me.LabelX20.TabIndex = 196
        Me.LabelX20.Text = "Gộp khách trùng lặp"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dgvcustom
        '
        Me.dgvcustom.AllowUserToAddRows = False
        Me.dgvcustom.AllowUserToDeleteRows = False
        Me.dgvcustom.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvcustom.BackgroundColor = System.Drawing.Color.White
        Me.dgvcustom.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvcustom.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvcustom.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvcustom.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvcustom.ColumnHeadersVisible = False
        Me.dgvcustom.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvcustom.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvcustom.EnableHeadersVisualStyles = False
        Me.dgvcustom.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvcustom.Location = New System.Drawing.Point(42, 328)
        Me.dgvcustom.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvcustom.MultiSelect = False
        Me.dgvcustom.Name = "dgvcustom"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvcustom.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvcustom.RowHeadersWidth = 150
        Me.dgvcustom.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvcustom.RowTemplate.Height = 30
        Me.dgvcustom.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvcustom.Size = New System.Drawing.Size(440, 204)
        Me.SuperTooltip1.SetSuperTooltip(Me.dgvcustom, New DevComponents.DotNetBar.SuperTooltipInfo("Hướng dẫn nhập thông tin khách hàng", "Cảm ơn quý khách đã quan tâm", "<b>Double click vào dòng chứa thông tin của khách hàng</b>", My.Resources.Resources.guide, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.dgvcustom.TabIndex = 195
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        '
        'LabelX18
        '
        Me.LabelX18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(446, 654)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(71, 23)
        Me.LabelX18.TabIndex = 194
        Me.LabelX18.Text = "/ File mẫu"
        '
        'LabelX19
        '
        Me.LabelX19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX19.Location = New System.Drawing.Point(360, 654)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(89, 23)
        Me.LabelX19.TabIndex = 193
        Me.LabelX19.Text = "Import ... "
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtgdaily
        '
        '
        '
        '
        Me.txtgdaily.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgdaily.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgdaily.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgdaily.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtgdaily.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgdaily.IsInputReadOnly = True
        Me.txtgdaily.Location = New System.Drawing.Point(411, 292)
        Me.txtgdaily.Name = "txtgdaily"
        Me.txtgdaily.Size = New System.Drawing.Size(71, 24)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtgdaily, New DevComponents.DotNetBar.SuperTooltipInfo("Số lần giới thiệu khách", "", "Click để xem chi tiết", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txtgdaily.TabIndex = 86
        Me.txtgdaily.Visible = False
        '
        'txtgdncc
        '
        '
        '
        '
        Me.txtgdncc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgdncc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgdncc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgdncc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtgdncc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgdncc.IsInputReadOnly = True
        Me.txtgdncc.Location = New System.Drawing.Point(411, 263)
        Me.txtgdncc.Name = "txtgdncc"
        Me.txtgdncc.Size = New System.Drawing.Size(71, 24)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtgdncc, New DevComponents.DotNetBar.SuperTooltipInfo("Số lần cung cấp hàng", "", "Click để xem chi tiết", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txtgdncc.TabIndex = 85
        Me.txtgdncc.Visible = False
        '
        'txtgdkh
        '
        '
        '
        '
        Me.txtgdkh.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgdkh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgdkh.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgdkh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtgdkh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgdkh.IsInputReadOnly = True
        Me.txtgdkh.Location = New System.Drawing.Point(411, 235)
        Me.txtgdkh.Name = "txtgdkh"
        Me.txtgdkh.Size = New System.Drawing.Size(71, 24)
        Me.SuperTooltip1.SetSuperTooltip(Me.txtgdkh, New DevComponents.DotNetBar.SuperTooltipInfo("Số lần thuê phòng và mua hàng", "", "Click để xem chi tiết", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.txtgdkh.TabIndex = 84
        Me.txtgdkh.Visible = False
        '
        'txtmakhach
        '
        '
        '
        '
        Me.txtmakhach.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtmakhach.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmakhach.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtmakhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmakhach.Location = New System.Drawing.Point(105, 12)
        Me.txtmakhach.Name = "txtmakhach"
        Me.txtmakhach.ShowUpDown = True
        Me.txtmakhach.Size = New System.Drawing.Size(147, 24)
        Me.txtmakhach.TabIndex = 83
        '
        'LabelX17
        '
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(11, 13)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(86, 19)
        Me.LabelX17.TabIndex = 82
        Me.LabelX17.Text = "Mã KH"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbdaily
        '
        Me.cbdaily.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cbdaily.Location = New System.Drawing.Point(285, 293)
        Me.cbdaily.Name = "cbdaily"
        Me.cbdaily.Size = New System.Drawing.Size(120, 23)
        Me.cbdaily.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbdaily.TabIndex = 81
        Me.cbdaily.Text = "Là đại lý du lịch"
        '
        'cbncc
        '
        Me.cbncc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cbncc.Location = New System.Drawing.Point(284, 264)
        Me.cbncc.Name = "cbncc"
        Me.cbncc.Size = New System.Drawing.Size(121, 23)
        Me.cbncc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbncc.TabIndex = 80
        Me.cbncc.Text = "Là nhà cung cấp"
        '
        'cbkhachhang
        '
        Me.cbkhachhang.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cbkhachhang.Location = New System.Drawing.Point(283, 235)
        Me.cbkhachhang.Name = "cbkhachhang"
        Me.cbkhachhang.Size = New System.Drawing.Size(122, 23)
        Me.cbkhachhang.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbkhachhang.TabIndex = 79
        Me.cbkhachhang.Text = "Là khách hàng"
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(273, 208)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(81, 19)
        Me.LabelX15.TabIndex = 75
        Me.LabelX15.Text = "Tạm trú đến"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbquoctich
        '
        Me.cbquoctich.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbquoctich.DisplayMember = "Text"
        Me.cbquoctich.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbquoctich.FormattingEnabled = True
        Me.cbquoctich.ItemHeight = 17
        Me.cbquoctich.Location = New System.Drawing.Point(361, 65)
        Me.cbquoctich.Name = "cbquoctich"
        Me.cbquoctich.Size = New System.Drawing.Size(147, 23)
        Me.cbquoctich.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbquoctich.TabIndex = 74
        '
        'cbgioitinh
        '
        Me.cbgioitinh.DisplayMember = "Text"
        Me.cbgioitinh.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbgioitinh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbgioitinh.FormattingEnabled = True
        Me.cbgioitinh.ItemHeight = 17
        Me.cbgioitinh.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cbgioitinh.Location = New System.Drawing.Point(105, 255)
        Me.cbgioitinh.Name = "cbgioitinh"
        Me.cbgioitinh.Size = New System.Drawing.Size(147, 23)
        Me.cbgioitinh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbgioitinh.TabIndex = 73
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Nam"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Nữ"
        '
        'dtngaysinh
        '
        '
        '
        '
        Me.dtngaysinh.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtngaysinh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtngaysinh.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtngaysinh.ButtonDropDown.Visible = True
        Me.dtngaysinh.CustomFormat = "dd/MM/yyyy"
        Me.dtngaysinh.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtngaysinh.IsPopupCalendarOpen = False
        Me.dtngaysinh.Location = New System.Drawing.Point(105, 198)
        '
        '
        '
        Me.dtngaysinh.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtngaysinh.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtngaysinh.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtngaysinh.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtngaysinh.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtngaysinh.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtngaysinh.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtngaysinh.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtngaysinh.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtngaysinh.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtngaysinh.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtngaysinh.MonthCalendar.DisplayMonth = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.dtngaysinh.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtngaysinh.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtngaysinh.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtngaysinh.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtngaysinh.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtngaysinh.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtngaysinh.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtngaysinh.MonthCalendar.TodayButtonVisible = True
        Me.dtngaysinh.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtngaysinh.Name = "dtngaysinh"
        Me.dtngaysinh.Size = New System.Drawing.Size(147, 23)
        Me.dtngaysinh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtngaysinh.TabIndex = 72
        '
        'dtngaycap
        '
        '
        '
        '
        Me.dtngaycap.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtngaycap.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtngaycap.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtngaycap.ButtonDropDown.Visible = True
        Me.dtngaycap.CustomFormat = "dd/MM/yyyy"
        Me.dtngaycap.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtngaycap.IsPopupCalendarOpen = False
        Me.dtngaycap.Location = New System.Drawing.Point(105, 171)
        '
        '
        '
        Me.dtngaycap.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtngaycap.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtngaycap.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtngaycap.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtngaycap.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtngaycap.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtngaycap.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtngaycap.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtngaycap.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtngaycap.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtngaycap.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtngaycap.MonthCalendar.DisplayMonth = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.dtngaycap.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtngaycap.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtngaycap.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtngaycap.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtngaycap.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtngaycap.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtngaycap.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtngaycap.MonthCalendar.TodayButtonVisible = True
        Me.dtngaycap.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtngaycap.Name = "dtngaycap"
        Me.dtngaycap.Size = New System.Drawing.Size(147, 23)
        Me.dtngaycap.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtngaycap.TabIndex = 71
        '
        'dtthoihanvisa
        '
        '
        '
        '
        Me.dtthoihanvisa.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtthoihanvisa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtthoihanvisa.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtthoihanvisa.ButtonDropDown.Visible = True
        Me.dtthoihanvisa.CustomFormat = "dd/MM/yyyy"
        Me.dtthoihanvisa.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtthoihanvisa.IsPopupCalendarOpen = False
        Me.dtthoihanvisa.Location = New System.Drawing.Point(361, 122)
        '
        '
        '
        Me.dtthoihanvisa.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtthoihanvisa.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtthoihanvisa.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtthoihanvisa.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtthoihanvisa.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtthoihanvisa.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtthoihanvisa.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtthoihanvisa.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtthoihanvisa.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtthoihanvisa.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtthoihanvisa.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtthoihanvisa.MonthCalendar.DisplayMonth = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.dtthoihanvisa.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtthoihanvisa.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtthoihanvisa.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtthoihanvisa.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtthoihanvisa.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtthoihanvisa.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtthoihanvisa.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtthoihanvisa.MonthCalendar.TodayButtonVisible = True
        Me.dtthoihanvisa.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtthoihanvisa.Name = "dtthoihanvisa"
        Me.dtthoihanvisa.Size = New System.Drawing.Size(147, 23)
        Me.dtthoihanvisa.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtthoihanvisa.TabIndex = 70
        '
        'dttamtruden
        '
        '
        '
        '
        Me.dttamtruden.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dttamtruden.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dttamtruden.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dttamtruden.ButtonDropDown.Visible = True
        Me.dttamtruden.CustomFormat = "dd/MM/yyyy"
        Me.dttamtruden.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dttamtruden.IsPopupCalendarOpen = False
        Me.dttamtruden.Location = New System.Drawing.Point(361, 206)
        '
        '
        '
        Me.dttamtruden.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dttamtruden.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dttamtruden.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dttamtruden.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dttamtruden.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dttamtruden.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dttamtruden.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dttamtruden.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dttamtruden.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dttamtruden.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dttamtruden.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dttamtruden.MonthCalendar.DisplayMonth = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.dttamtruden.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dttamtruden.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dttamtruden.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dttamtruden.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dttamtruden.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dttamtruden.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dttamtruden.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dttamtruden.MonthCalendar.TodayButtonVisible = True
        Me.dttamtruden.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dttamtruden.Name = "dttamtruden"
        Me.dttamtruden.Size = New System.Drawing.Size(147, 23)
        Me.dttamtruden.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dttamtruden.TabIndex = 69
        '
        'dttamtrutu
        '
        '
        '
        '
        Me.dttamtrutu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dttamtrutu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dttamtrutu.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dttamtrutu.ButtonDropDown.Visible = True
        Me.dttamtrutu.CustomFormat = "dd/MM/yyyy"
        Me.dttamtrutu.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dttamtrutu.IsPopupCalendarOpen = False
        Me.dttamtrutu.Location = New System.Drawing.Point(361, 180)
        '
        '
        '
        Me.dttamtrutu.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dttamtrutu.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dttamtrutu.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dttamtrutu.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dttamtrutu.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dttamtrutu.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dttamtrutu.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dttamtrutu.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dttamtrutu.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dttamtrutu.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dttamtrutu.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dttamtrutu.MonthCalendar.DisplayMonth = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.dttamtrutu.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dttamtrutu.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dttamtrutu.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dttamtrutu.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dttamtrutu.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dttamtrutu.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dttamtrutu.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dttamtrutu.MonthCalendar.TodayButtonVisible = True
        Me.dttamtrutu.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dttamtrutu.Name = "dttamtrutu"
        Me.dttamtrutu.Size = New System.Drawing.Size(147, 23)
        Me.dttamtrutu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dttamtrutu.TabIndex = 67
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(283, 183)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(69, 19)
        Me.LabelX14.TabIndex = 66
        Me.LabelX14.Text = "Tạm trú từ"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtnguoinhan
        '
        Me.txtnguoinhan.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtnguoinhan.Border.Class = "TextBoxBorder"
        Me.txtnguoinhan.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnguoinhan.ForeColor = System.Drawing.Color.Black
        Me.txtnguoinhan.Location = New System.Drawing.Point(360, 151)
        Me.txtnguoinhan.Name = "txtnguoinhan"
        Me.txtnguoinhan.Size = New System.Drawing.Size(148, 23)
        Me.txtnguoinhan.TabIndex = 65
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(260, 152)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(93, 19)
        Me.LabelX13.TabIndex = 64
        Me.LabelX13.Text = "Người T.Nhận"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(258, 124)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(96, 19)
        Me.LabelX12.TabIndex = 63
        Me.LabelX12.Text = "Thời hạn Visa"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtsovisa
        '
        Me.txtsovisa.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtsovisa.Border.Class = "TextBoxBorder"
        Me.txtsovisa.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsovisa.ForeColor = System.Drawing.Color.Black
        Me.txtsovisa.Location = New System.Drawing.Point(360, 94)
        Me.txtsovisa.Name = "txtsovisa"
        Me.txtsovisa.Size = New System.Drawing.Size(148, 23)
        Me.txtsovisa.TabIndex = 62
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(259, 97)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(94, 19)
        Me.LabelX11.TabIndex = 61
        Me.LabelX11.Text = "Số Visa"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(258, 67)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(94, 19)
        Me.LabelX10.TabIndex = 60
        Me.LabelX10.Text = "Quốc tịch"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(3, 255)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(95, 19)
        Me.LabelX9.TabIndex = 59
        Me.LabelX9.Text = "Giới tính"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.txtdienthoai.Location = New System.Drawing.Point(105, 93)
        Me.txtdienthoai.Name = "txtdienthoai"
        Me.txtdienthoai.Size = New System.Drawing.Size(147, 23)
        Me.txtdienthoai.TabIndex = 58
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(3, 95)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(94, 19)
        Me.LabelX8.TabIndex = 57
        Me.LabelX8.Text = "Điện thoại"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtemail
        '
        Me.txtemail.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtemail.Border.Class = "TextBoxBorder"
        Me.txtemail.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtemail.ForeColor = System.Drawing.Color.Black
        Me.txtemail.Location = New System.Drawing.Point(105, 226)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(147, 23)
        Me.txtemail.TabIndex = 56
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(3, 227)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(93, 19)
        Me.LabelX7.TabIndex = 55
        Me.LabelX7.Text = "Email"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(3, 198)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(93, 19)
        Me.LabelX6.TabIndex = 54
        Me.LabelX6.Text = "Ngày sinh"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(-1, 173)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(98, 19)
        Me.LabelX5.TabIndex = 53
        Me.LabelX5.Text = "Ngày cấp SGT"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnedt
        '
        Me.btnedt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnedt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnedt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnedt.Image = My.Resources.Resources.add
        Me.btnedt.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnedt.Location = New System.Drawing.Point(121, 623)
        Me.btnedt.Name = "btnedt"
        Me.btnedt.Size = New System.Drawing.Size(92, 38)
        Me.btnedt.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnedt.TabIndex = 52
        Me.btnedt.Text = "Thêm"
        '
        'btnsua
        '
        Me.btnsua.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnsua.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnsua.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnsua.Image = My.Resources.Resources.edit
        Me.btnsua.Location = New System.Drawing.Point(228, 623)
        Me.btnsua.Name = "btnsua"
        Me.btnsua.Size = New System.Drawing.Size(92, 38)
        Me.btnsua.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnsua.TabIndex = 51
        Me.btnsua.Text = "Sửa"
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
        Me.txtdiachi.Location = New System.Drawing.Point(105, 119)
        Me.txtdiachi.Name = "txtdiachi"
        Me.txtdiachi.Size = New System.Drawing.Size(147, 23)
        Me.txtdiachi.TabIndex = 50
        '
        'LabelX16
        '
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(3, 122)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(94, 19)
        Me.LabelX16.TabIndex = 49
        Me.LabelX16.Text = "Địa chỉ"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtghichu
        '
        Me.txtghichu.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtghichu.Border.Class = "TextBoxBorder"
        Me.txtghichu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtghichu.ForeColor = System.Drawing.Color.Black
        Me.txtghichu.Location = New System.Drawing.Point(361, 13)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(147, 46)
        Me.txtghichu.TabIndex = 48
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(259, 13)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(93, 19)
        Me.LabelX4.TabIndex = 47
        Me.LabelX4.Text = "Ghi chú KH"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.txtnghenghiep.Location = New System.Drawing.Point(105, 144)
        Me.txtnghenghiep.Name = "txtnghenghiep"
        Me.txtnghenghiep.Size = New System.Drawing.Size(147, 23)
        Me.txtnghenghiep.TabIndex = 46
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(1, 147)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(95, 19)
        Me.LabelX3.TabIndex = 45
        Me.LabelX3.Text = "N.Nghiệp_Cty"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txttenkh
        '
        Me.txttenkh.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttenkh.Border.Class = "TextBoxBorder"
        Me.txttenkh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttenkh.ForeColor = System.Drawing.Color.Black
        Me.txttenkh.Location = New System.Drawing.Point(105, 67)
        Me.txttenkh.Name = "txttenkh"
        Me.txttenkh.Size = New System.Drawing.Size(147, 23)
        Me.txttenkh.TabIndex = 44
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 70)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(93, 19)
        Me.LabelX2.TabIndex = 43
        Me.LabelX2.Text = "Họ Tên "
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtcmnd
        '
        Me.txtcmnd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtcmnd.Border.Class = "TextBoxBorder"
        Me.txtcmnd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtcmnd.ForeColor = System.Drawing.Color.Black
        Me.txtcmnd.Location = New System.Drawing.Point(105, 41)
        Me.txtcmnd.Name = "txtcmnd"
        Me.txtcmnd.Size = New System.Drawing.Size(147, 23)
        Me.txtcmnd.TabIndex = 42
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 40)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(93, 19)
        Me.LabelX1.TabIndex = 41
        Me.LabelX1.Text = "Số giấy tờ"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.btnxuatexcel)
        Me.GroupPanel2.Controls.Add(Me.dgvdskhach)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel2.Controls.Add(Me.btnthoat)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.GroupPanel2.Location = New System.Drawing.Point(527, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(352, 690)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 0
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
        Me.GroupPanel2.TabIndex = 1
        '
        'btnxuatexcel
        '
        Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxuatexcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxuatexcel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnxuatexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxuatexcel.Image = My.Resources.Resources.Excel
        Me.btnxuatexcel.Location = New System.Drawing.Point(213, 638)
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.Size = New System.Drawing.Size(127, 36)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.TabIndex = 157
        Me.btnxuatexcel.Text = "Xuất excel"
        '
        'dgvdskhach
        '
        Me.dgvdskhach.AllowUserToAddRows = False
        Me.dgvdskhach.AllowUserToDeleteRows = False
        Me.dgvdskhach.AllowUserToOrderColumns = True
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgvdskhach.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvdskhach.BackgroundColor = System.Drawing.Color.White
        Me.dgvdskhach.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvdskhach.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvdskhach.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvdskhach.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvdskhach.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.chon})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvdskhach.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvdskhach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvdskhach.EnableHeadersVisualStyles = False
        Me.dgvdskhach.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvdskhach.Location = New System.Drawing.Point(0, 29)
        Me.dgvdskhach.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvdskhach.MultiSelect = False
        Me.dgvdskhach.Name = "dgvdskhach"
        Me.dgvdskhach.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvdskhach.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvdskhach.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvdskhach.RowTemplate.Height = 30
        Me.dgvdskhach.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvdskhach.Size = New System.Drawing.Size(351, 659)
        Me.SuperTooltip1.SetSuperTooltip(Me.dgvdskhach, New DevComponents.DotNetBar.SuperTooltipInfo("Hướng dẫn nhập thông tin khách hàng", "Cảm ơn quý khách đã quan tâm", "<b>Double click vào dòng chứa thông tin của khách hàng</b>", My.Resources.Resources.guide, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.dgvdskhach.TabIndex = 156
        '
        'xoa
        '
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.ReadOnly = True
        Me.xoa.Text = Nothing
        '
        'chon
        '
        Me.chon.HeaderText = "Chọn"
        Me.chon.Name = "chon"
        Me.chon.ReadOnly = True
        Me.chon.Visible = False
        '
        'GroupPanel4
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.txttimkiem)
        Me.GroupPanel4.Controls.Add(Me.cbtimkiem)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupPanel4.Size = New System.Drawing.Size(351, 29)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderGradientAngle = 0
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLightGradientAngle = 0
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 0
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel4.StyleMouseDown.BorderGradientAngle = 0
        Me.GroupPanel4.StyleMouseDown.BorderLightGradientAngle = 0
        Me.GroupPanel4.StyleMouseDown.CornerDiameter = 0
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 155
        '
        'txttimkiem
        '
        Me.txttimkiem.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttimkiem.Border.Class = "TextBoxBorder"
        Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txttimkiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimkiem.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem.Location = New System.Drawing.Point(144, 0)
        Me.txttimkiem.Margin = New System.Windows.Forms.Padding(0)
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.PreventEnterBeep = True
        Me.txttimkiem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttimkiem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txttimkiem.Size = New System.Drawing.Size(207, 27)
        Me.txttimkiem.TabIndex = 76
        Me.txttimkiem.WatermarkImage = My.Resources.Resources.search
        '
        'cbtimkiem
        '
        Me.cbtimkiem.DisplayMember = "Text"
        Me.cbtimkiem.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbtimkiem.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtimkiem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtimkiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtimkiem.FormattingEnabled = True
        Me.cbtimkiem.ItemHeight = 21
        Me.cbtimkiem.Items.AddRange(New Object() {Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8})
        Me.cbtimkiem.Location = New System.Drawing.Point(0, 0)
        Me.cbtimkiem.Name = "cbtimkiem"
        Me.cbtimkiem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbtimkiem.Size = New System.Drawing.Size(144, 27)
        Me.cbtimkiem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtimkiem.TabIndex = 75
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Tất cả"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Khách hàng"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Nhà cung cấp"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Đại lý du lịch"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(251, 641)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 151
        Me.btnthoat.Text = "Thoát"
        Me.btnthoat.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menuxemthongtinkhach})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 26)
        '
        'Menuxemthongtinkhach
        '
        Me.Menuxemthongtinkhach.Image = My.Resources.Resources.khachdoan
        Me.Menuxemthongtinkhach.Name = "Menuxemthongtinkhach"
        Me.Menuxemthongtinkhach.Size = New System.Drawing.Size(160, 22)
        Me.Menuxemthongtinkhach.Text = "Thông tin khách"
        '
        'DataGridViewButtonXColumn1
        '
        Me.DataGridViewButtonXColumn1.HeaderText = "Xóa"
        Me.DataGridViewButtonXColumn1.Image = CType(resources.GetObject("DataGridViewButtonXColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.Text = Nothing
        '
        'frmkhach
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(879, 690)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(495, 465)
        Me.Name = "frmkhach"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Danh sách khách hàng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.dgvcustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgdaily, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgdncc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgdkh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmakhach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtngaysinh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtngaycap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtthoihanvisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttamtruden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dttamtrutu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.dgvdskhach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel4.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
