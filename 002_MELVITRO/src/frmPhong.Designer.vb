<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhong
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
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhong))
        Me.cbbmaloaiphong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.ma_phong = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ten_phong = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.cbloaphongdgv = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.cbkhuvucdgv = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.cbMinibardgv = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.txttenphong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbloaikho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cbkhuvuc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtmaphong = New DevComponents.Editors.IntegerInput()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.btnedt = New DevComponents.DotNetBar.ButtonX()
        Me.btnsua = New DevComponents.DotNetBar.ButtonX()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.btnxoaall = New DevComponents.DotNetBar.ButtonX()
        Me.btnsetloaiphong = New DevComponents.DotNetBar.ButtonX()
        Me.btnsetkhuvuc = New DevComponents.DotNetBar.ButtonX()
        Me.btnsetkho = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel5.SuspendLayout()
        CType(Me.txtmaphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbbmaloaiphong
        '
        Me.cbbmaloaiphong.DisplayMember = "Text"
        Me.cbbmaloaiphong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaloaiphong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaloaiphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaloaiphong.FormattingEnabled = True
        Me.cbbmaloaiphong.ItemHeight = 17
        Me.cbbmaloaiphong.Location = New System.Drawing.Point(465, 18)
        Me.cbbmaloaiphong.Name = "cbbmaloaiphong"
        Me.cbbmaloaiphong.Size = New System.Drawing.Size(156, 23)
        Me.cbbmaloaiphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaloaiphong.TabIndex = 128
        Me.cbbmaloaiphong.WatermarkText = "Loại phòng"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.btnxoaall)
        Me.GroupPanel1.Controls.Add(Me.dgvphong)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 134)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1248, 580)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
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
        Me.GroupPanel1.TabIndex = 25
        Me.GroupPanel1.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'dgvphong
        '
        Me.dgvphong.AllowUserToAddRows = False
        Me.dgvphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.ma_phong, Me.ten_phong, Me.cbloaphongdgv, Me.cbkhuvucdgv, Me.cbMinibardgv})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvphong.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvphong.Name = "dgvphong"
        Me.dgvphong.ReadOnly = True
        Me.dgvphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvphong.RowTemplate.Height = 30
        Me.dgvphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvphong.Size = New System.Drawing.Size(1246, 578)
        Me.dgvphong.TabIndex = 2
        '
        'xoa
        '
        Me.xoa.FillWeight = 30.0!
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.ReadOnly = True
        Me.xoa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xoa.Text = Nothing
        '
        'ma_phong
        '
        Me.ma_phong.HeaderText = "Mã phòng"
        Me.ma_phong.Name = "ma_phong"
        Me.ma_phong.ReadOnly = True
        '
        'ten_phong
        '
        Me.ten_phong.HeaderText = "Tên phòng"
        Me.ten_phong.Name = "ten_phong"
        Me.ten_phong.ReadOnly = True
        '
        'cbloaphongdgv
        '
        Me.cbloaphongdgv.DropDownHeight = 106
        Me.cbloaphongdgv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbloaphongdgv.DropDownWidth = 121
        Me.cbloaphongdgv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbloaphongdgv.HeaderText = "Tên loại phòng"
        Me.cbloaphongdgv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbloaphongdgv.IntegralHeight = False
        Me.cbloaphongdgv.ItemHeight = 15
        Me.cbloaphongdgv.Name = "cbloaphongdgv"
        Me.cbloaphongdgv.ReadOnly = True
        Me.cbloaphongdgv.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbloaphongdgv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbloaphongdgv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cbkhuvucdgv
        '
        Me.cbkhuvucdgv.DropDownHeight = 106
        Me.cbkhuvucdgv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbkhuvucdgv.DropDownWidth = 121
        Me.cbkhuvucdgv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbkhuvucdgv.HeaderText = "Tên khu vực"
        Me.cbkhuvucdgv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbkhuvucdgv.IntegralHeight = False
        Me.cbkhuvucdgv.ItemHeight = 15
        Me.cbkhuvucdgv.Name = "cbkhuvucdgv"
        Me.cbkhuvucdgv.ReadOnly = True
        Me.cbkhuvucdgv.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbkhuvucdgv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbkhuvucdgv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cbMinibardgv
        '
        Me.cbMinibardgv.DropDownHeight = 106
        Me.cbMinibardgv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMinibardgv.DropDownWidth = 121
        Me.cbMinibardgv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbMinibardgv.HeaderText = "Minibar"
        Me.cbMinibardgv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbMinibardgv.IntegralHeight = False
        Me.cbMinibardgv.ItemHeight = 15
        Me.cbMinibardgv.Name = "cbMinibardgv"
        Me.cbMinibardgv.ReadOnly = True
        Me.cbMinibardgv.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'txttenphong
        '
        '
        '
        '
        Me.txttenphong.Border.Class = "TextBoxBorder"
        Me.txttenphong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttenphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttenphong.Location = New System.Drawing.Point(166, 43)
        Me.txttenphong.Name = "txttenphong"
        Me.txttenphong.Size = New System.Drawing.Size(156, 23)
        Me.txttenphong.TabIndex = 84
        Me.txttenphong.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txttenphong.WatermarkImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.txttenphong.WatermarkText = "Tên phòng"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(328, 19)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(131, 19)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "Loại phòng"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(11, 17)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(149, 19)
        Me.LabelX2.TabIndex = 12
        Me.LabelX2.Text = "Mã phòng"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(11, 46)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(149, 19)
        Me.LabelX1.TabIndex = 11
        Me.LabelX1.Text = "Tên phòng"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel5
        '
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.LabelX14)
        Me.GroupPanel5.Controls.Add(Me.btnsetkho)
        Me.GroupPanel5.Controls.Add(Me.btnsetkhuvuc)
        Me.GroupPanel5.Controls.Add(Me.btnsetloaiphong)
        Me.GroupPanel5.Controls.Add(Me.cbbloaikho)
        Me.GroupPanel5.Controls.Add(Me.LabelX5)
        Me.GroupPanel5.Controls.Add(Me.cbkhuvuc)
        Me.GroupPanel5.Controls.Add(Me.LabelX4)
        Me.GroupPanel5.Controls.Add(Me.txtmaphong)
        Me.GroupPanel5.Controls.Add(Me.btnthoat)
        Me.GroupPanel5.Controls.Add(Me.btnedt)
        Me.GroupPanel5.Controls.Add(Me.btnsua)
        Me.GroupPanel5.Controls.Add(Me.cbbmaloaiphong)
        Me.GroupPanel5.Controls.Add(Me.txttenphong)
        Me.GroupPanel5.Controls.Add(Me.LabelX3)
        Me.GroupPanel5.Controls.Add(Me.LabelX2)
        Me.GroupPanel5.Controls.Add(Me.LabelX1)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel5.DrawTitleBox = False
        Me.GroupPanel5.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(1248, 134)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel5.TabIndex = 24
        Me.GroupPanel5.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Far
        '
        'cbbloaikho
        '
        Me.cbbloaikho.DisplayMember = "Text"
        Me.cbbloaikho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbloaikho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbloaikho.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbloaikho.FormattingEnabled = True
        Me.cbbloaikho.ItemHeight = 17
        Me.cbbloaikho.Location = New System.Drawing.Point(719, 19)
        Me.cbbloaikho.Name = "cbbloaikho"
        Me.cbbloaikho.Size = New System.Drawing.Size(156, 23)
        Me.cbbloaikho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbloaikho.TabIndex = 153
        Me.cbbloaikho.WatermarkText = "Minibar"
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(627, 20)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(86, 19)
        Me.LabelX5.TabIndex = 152
        Me.LabelX5.Text = "Minibar"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbkhuvuc
        '
        Me.cbkhuvuc.DisplayMember = "Text"
        Me.cbkhuvuc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbkhuvuc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbkhuvuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbkhuvuc.FormattingEnabled = True
        Me.cbkhuvuc.ItemHeight = 17
        Me.cbkhuvuc.Location = New System.Drawing.Point(465, 45)
        Me.cbkhuvuc.Name = "cbkhuvuc"
        Me.cbkhuvuc.Size = New System.Drawing.Size(156, 23)
        Me.cbkhuvuc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbkhuvuc.TabIndex = 151
        Me.cbkhuvuc.WatermarkText = "Khu Vực"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(328, 47)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(129, 19)
        Me.LabelX4.TabIndex = 150
        Me.LabelX4.Text = "Khu vực"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtmaphong
        '
        '
        '
        '
        Me.txtmaphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtmaphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmaphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtmaphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmaphong.InputMouseWheelEnabled = False
        Me.txtmaphong.Location = New System.Drawing.Point(166, 17)
        Me.txtmaphong.MinValue = 1
        Me.txtmaphong.MouseWheelValueChangeEnabled = False
        Me.txtmaphong.Name = "txtmaphong"
        Me.txtmaphong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmaphong.ShowUpDown = True
        Me.txtmaphong.Size = New System.Drawing.Size(156, 23)
        Me.txtmaphong.TabIndex = 149
        Me.txtmaphong.Value = 1
        Me.txtmaphong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtmaphong.WatermarkText = "Mã phòng"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = Global.MELVITRO.My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(372, 82)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 38)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 148
        Me.btnthoat.Text = "Thoát"
        '
        'btnedt
        '
        Me.btnedt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnedt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnedt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnedt.Image = Global.MELVITRO.My.Resources.Resources.add
        Me.btnedt.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnedt.Location = New System.Drawing.Point(162, 82)
        Me.btnedt.Name = "btnedt"
        Me.btnedt.Size = New System.Drawing.Size(92, 38)
        Me.btnedt.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnedt.TabIndex = 130
        Me.btnedt.Text = "Thêm"
        '
        'btnsua
        '
        Me.btnsua.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnsua.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnsua.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnsua.Image = Global.MELVITRO.My.Resources.Resources.edit
        Me.btnsua.Location = New System.Drawing.Point(269, 82)
        Me.btnsua.Name = "btnsua"
        Me.btnsua.Size = New System.Drawing.Size(92, 38)
        Me.btnsua.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnsua.TabIndex = 129
        Me.btnsua.Text = "Sửa"
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.FillWeight = 30.0!
        Me.DataGridViewImageColumn1.HeaderText = "Xóa"
        Me.DataGridViewImageColumn1.Image = Global.MELVITRO.My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 47
        '
        'btnxoaall
        '
        Me.btnxoaall.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxoaall.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxoaall.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnxoaall.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxoaall.Image = Global.MELVITRO.My.Resources.Resources.Delete1
        Me.btnxoaall.Location = New System.Drawing.Point(41, 0)
        Me.btnxoaall.Name = "btnxoaall"
        Me.btnxoaall.Size = New System.Drawing.Size(68, 21)
        Me.btnxoaall.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxoaall.TabIndex = 154
        Me.btnxoaall.Text = "Xóa"
        '
        'btnsetloaiphong
        '
        Me.btnsetloaiphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnsetloaiphong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnsetloaiphong.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnsetloaiphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnsetloaiphong.Image = Global.MELVITRO.My.Resources.Resources.save
        Me.btnsetloaiphong.Location = New System.Drawing.Point(623, 17)
        Me.btnsetloaiphong.Name = "btnsetloaiphong"
        Me.btnsetloaiphong.Size = New System.Drawing.Size(30, 25)
        Me.btnsetloaiphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnsetloaiphong.TabIndex = 154
        '
        'btnsetkhuvuc
        '
        Me.btnsetkhuvuc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnsetkhuvuc.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnsetkhuvuc.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnsetkhuvuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnsetkhuvuc.Image = Global.MELVITRO.My.Resources.Resources.save
        Me.btnsetkhuvuc.Location = New System.Drawing.Point(623, 44)
        Me.btnsetkhuvuc.Name = "btnsetkhuvuc"
        Me.btnsetkhuvuc.Size = New System.Drawing.Size(30, 25)
        Me.btnsetkhuvuc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnsetkhuvuc.TabIndex = 155
        '
        'btnsetkho
        '
        Me.btnsetkho.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnsetkho.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnsetkho.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnsetkho.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnsetkho.Image = Global.MELVITRO.My.Resources.Resources.save
        Me.btnsetkho.Location = New System.Drawing.Point(877, 19)
        Me.btnsetkho.Name = "btnsetkho"
        Me.btnsetkho.Size = New System.Drawing.Size(30, 25)
        Me.btnsetkho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnsetkho.TabIndex = 156
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(11, 97)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(108, 23)
        Me.LabelX14.TabIndex = 193
        Me.LabelX14.Text = "Tạo phòng nhanh"
        '
        'frmPhong
        '
        Me.AcceptButton = Me.btnedt
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(1248, 714)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel5)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPhong"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cập nhật danh sách phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.dgvphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel5.ResumeLayout(False)
        CType(Me.txtmaphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnedt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnsua As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbmaloaiphong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgvphong As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents txttenphong As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtmaphong As DevComponents.Editors.IntegerInput
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents cbkhuvuc As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbloaikho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents ma_phong As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ten_phong As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents cbloaphongdgv As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents cbkhuvucdgv As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents cbMinibardgv As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents btnxoaall As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnsetloaiphong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnsetkho As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnsetkhuvuc As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
End Class
