<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gd_noi_bo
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gd_noi_bo))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.dgvquy = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckinhoadon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtthu = New DevComponents.Editors.DoubleInput()
        Me.txtconno = New DevComponents.Editors.DoubleInput()
        Me.txtgiaocasau = New DevComponents.Editors.DoubleInput()
        Me.txtnhancatruoc = New DevComponents.Editors.DoubleInput()
        Me.txttienthungoai = New DevComponents.Editors.DoubleInput()
        Me.txtchiphi = New DevComponents.Editors.DoubleInput()
        Me.txttongtien = New DevComponents.Editors.DoubleInput()
        Me.txttogdoanhthu = New DevComponents.Editors.DoubleInput()
        Me.txtsonoconton = New DevComponents.Editors.DoubleInput()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.cbbnv = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.tatca = New DevComponents.Editors.ComboItem()
        Me.btnthanhtoan = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel5.SuspendLayout()
        CType(Me.dgvquy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel7.SuspendLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtthu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtconno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiaocasau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnhancatruoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttienthungoai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtchiphi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttogdoanhthu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsonoconton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(8, 59)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(140, 19)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Chọn nhân viên"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 120)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(145, 19)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "Doanh thu"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(3, 90)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(145, 19)
        Me.LabelX4.TabIndex = 6
        Me.LabelX4.Text = "Số nợ còn tồn"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(3, 293)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(145, 19)
        Me.LabelX6.TabIndex = 10
        Me.LabelX6.Text = "Thu của nhân viên"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(3, 320)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(145, 19)
        Me.LabelX7.TabIndex = 12
        Me.LabelX7.Text = "Còn tồn"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(3, 149)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(146, 19)
        Me.LabelX8.TabIndex = 15
        Me.LabelX8.Text = "Tổng tiền"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(3, 236)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(145, 19)
        Me.LabelX10.TabIndex = 19
        Me.LabelX10.Text = "Tiền thu ca trước"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ReflectionLabel1
        '
        Me.ReflectionLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionLabel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionLabel1.BackgroundStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReflectionLabel1.Font = New System.Drawing.Font("Times New Roman", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflectionLabel1.Location = New System.Drawing.Point(8, 3)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(240, 49)
        Me.ReflectionLabel1.TabIndex = 21
        Me.ReflectionLabel1.Text = "<b>Thanh khoản nội bộ</b><font color=""#17365D""></font>"
        '
        'SuperTabControl1
        '
        '
        '
        '
        '
        '
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(920, 752)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.SuperTabControl1.TabIndex = 23
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem5, Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4})
        Me.SuperTabControl1.TabVerticalSpacing = 5
        Me.SuperTabControl1.Text = "Chi phí"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.btnxuatexcel)
        Me.SuperTabControlPanel5.Controls.Add(Me.dgvquy)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 31)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(920, 721)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem5
        '
        'btnxuatexcel
        '
        Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxuatexcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxuatexcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnxuatexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxuatexcel.Image = My.Resources.Excel
        Me.btnxuatexcel.Location = New System.Drawing.Point(782, 674)
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.Size = New System.Drawing.Size(127, 36)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.TabIndex = 41
        Me.btnxuatexcel.Text = "Xuất excel"
        '
        'dgvquy
        '
        Me.dgvquy.AllowUserToAddRows = False
        Me.dgvquy.AllowUserToDeleteRows = False
        Me.dgvquy.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvquy.BackgroundColor = System.Drawing.Color.White
        Me.dgvquy.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvquy.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvquy.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvquy.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvquy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvquy.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvquy.Location = New System.Drawing.Point(0, 0)
        Me.dgvquy.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvquy.MultiSelect = False
        Me.dgvquy.Name = "dgvquy"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvquy.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvquy.RowHeadersWidth = 60
        Me.dgvquy.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvquy.RowTemplate.Height = 30
        Me.dgvquy.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvquy.Size = New System.Drawing.Size(920, 721)
        Me.dgvquy.TabIndex = 11
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "Quỹ"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(920, 752)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem4
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem4.GlobalItem = False
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "Giao ca sau"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(920, 752)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Doanh thu"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(920, 752)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "Thu - chi ngoài"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(920, 752)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "Nhận ca trước"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.GroupPanel7)
        Me.GroupPanel1.Controls.Add(Me.txtthu)
        Me.GroupPanel1.Controls.Add(Me.txtconno)
        Me.GroupPanel1.Controls.Add(Me.txtgiaocasau)
        Me.GroupPanel1.Controls.Add(Me.txtnhancatruoc)
        Me.GroupPanel1.Controls.Add(Me.txttienthungoai)
        Me.GroupPanel1.Controls.Add(Me.txtchiphi)
        Me.GroupPanel1.Controls.Add(Me.txttongtien)
        Me.GroupPanel1.Controls.Add(Me.txttogdoanhthu)
        Me.GroupPanel1.Controls.Add(Me.txtsonoconton)
        Me.GroupPanel1.Controls.Add(Me.ButtonX1)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.tb)
        Me.GroupPanel1.Controls.Add(Me.cbbnv)
        Me.GroupPanel1.Controls.Add(Me.btnthanhtoan)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Controls.Add(Me.ReflectionLabel1)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.LabelX10)
        Me.GroupPanel1.Controls.Add(Me.LabelX9)
        Me.GroupPanel1.Controls.Add(Me.LabelX6)
        Me.GroupPanel1.Controls.Add(Me.LabelX8)
        Me.GroupPanel1.Controls.Add(Me.LabelX7)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(303, 754)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderGradientAngle = 0
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 0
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
        Me.GroupPanel1.TabIndex = 24
        '
        'GroupPanel7
        '
        Me.GroupPanel7.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.cbngonngu)
        Me.GroupPanel7.Controls.Add(Me.txtsoban)
        Me.GroupPanel7.Controls.Add(Me.LabelX11)
        Me.GroupPanel7.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel7.Controls.Add(Me.ckinhoadon)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel7.DrawTitleBox = False
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 630)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(301, 86)
        '
        '
        '
        Me.GroupPanel7.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel7.TabIndex = 175
        Me.GroupPanel7.Text = "Thiết lập in hóa đơn"
        Me.GroupPanel7.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        '
        'cbngonngu
        '
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbngonngu.FormattingEnabled = True
        Me.cbngonngu.ItemHeight = 17
        Me.cbngonngu.Location = New System.Drawing.Point(194, 27)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(112, 23)
        Me.cbngonngu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbngonngu.TabIndex = 159
        Me.cbngonngu.WatermarkText = "Mẫu hóa đơn"
        '
        'txtsoban
        '
        '
        '
        '
        Me.txtsoban.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsoban.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsoban.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsoban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsoban.Location = New System.Drawing.Point(257, 0)
        Me.txtsoban.Name = "txtsoban"
        Me.txtsoban.ShowUpDown = True
        Me.txtsoban.Size = New System.Drawing.Size(49, 23)
        Me.txtsoban.TabIndex = 151
        Me.txtsoban.Value = 1
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(151, 2)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(100, 19)
        Me.LabelX11.TabIndex = 150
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
        Me.ckxemtruoc.Location = New System.Drawing.Point(7, 28)
        Me.ckxemtruoc.Name = "ckxemtruoc"
        Me.ckxemtruoc.Size = New System.Drawing.Size(131, 19)
        Me.ckxemtruoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckxemtruoc.TabIndex = 149
        Me.ckxemtruoc.Text = "Xem trước khi in"
        '
        'ckinhoadon
        '
        Me.ckinhoadon.AutoSize = True
        '
        '
        '
        Me.ckinhoadon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckinhoadon.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckinhoadon.Location = New System.Drawing.Point(7, 3)
        Me.ckinhoadon.Name = "ckinhoadon"
        Me.ckinhoadon.Size = New System.Drawing.Size(94, 19)
        Me.ckinhoadon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckinhoadon.TabIndex = 148
        Me.ckinhoadon.Text = "In hóa đơn"
        '
        'txtthu
        '
        '
        '
        '
        Me.txtthu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthu.DisplayFormat = "#,### đ"
        Me.txtthu.Increment = 1.0R
        Me.txtthu.Location = New System.Drawing.Point(157, 290)
        Me.txtthu.Name = "txtthu"
        Me.txtthu.Size = New System.Drawing.Size(135, 23)
        Me.txtthu.TabIndex = 174
        Me.txtthu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtthu.WatermarkText = "đ"
        '
        'txtconno
        '
        '
        '
        '
        Me.txtconno.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtconno.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtconno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtconno.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtconno.DisplayFormat = "#,### đ"
        Me.txtconno.Increment = 1.0R
        Me.txtconno.IsInputReadOnly = True
        Me.txtconno.Location = New System.Drawing.Point(157, 319)
        Me.txtconno.Name = "txtconno"
        Me.txtconno.Size = New System.Drawing.Size(135, 23)
        Me.txtconno.TabIndex = 173
        Me.txtconno.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtconno.WatermarkText = "đ"
        '
        'txtgiaocasau
        '
        '
        '
        '
        Me.txtgiaocasau.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtgiaocasau.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiaocasau.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiaocasau.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiaocasau.DisplayFormat = "#,### đ"
        Me.txtgiaocasau.Increment = 1.0R
        Me.txtgiaocasau.IsInputReadOnly = True
        Me.txtgiaocasau.Location = New System.Drawing.Point(157, 261)
        Me.txtgiaocasau.Name = "txtgiaocasau"
        Me.txtgiaocasau.Size = New System.Drawing.Size(135, 23)
        Me.txtgiaocasau.TabIndex = 172
        Me.txtgiaocasau.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtgiaocasau.WatermarkText = "đ"
        '
        'txtnhancatruoc
        '
        '
        '
        '
        Me.txtnhancatruoc.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtnhancatruoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnhancatruoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnhancatruoc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnhancatruoc.DisplayFormat = "#,### đ"
        Me.txtnhancatruoc.Increment = 1.0R
        Me.txtnhancatruoc.IsInputReadOnly = True
        Me.txtnhancatruoc.Location = New System.Drawing.Point(157, 233)
        Me.txtnhancatruoc.Name = "txtnhancatruoc"
        Me.txtnhancatruoc.Size = New System.Drawing.Size(135, 23)
        Me.txtnhancatruoc.TabIndex = 171
        Me.txtnhancatruoc.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtnhancatruoc.WatermarkText = "đ"
        '
        'txttienthungoai
        '
        '
        '
        '
        Me.txttienthungoai.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttienthungoai.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttienthungoai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttienthungoai.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttienthungoai.DisplayFormat = "#,### đ"
        Me.txttienthungoai.Increment = 1.0R
        Me.txttienthungoai.IsInputReadOnly = True
        Me.txttienthungoai.Location = New System.Drawing.Point(157, 205)
        Me.txttienthungoai.Name = "txttienthungoai"
        Me.txttienthungoai.Size = New System.Drawing.Size(135, 23)
        Me.txttienthungoai.TabIndex = 170
        Me.txttienthungoai.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txttienthungoai.WatermarkText = "đ"
        '
        'txtchiphi
        '
        '
        '
        '
        Me.txtchiphi.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtchiphi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtchiphi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtchiphi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtchiphi.DisplayFormat = "#,### đ"
        Me.txtchiphi.Increment = 1.0R
        Me.txtchiphi.IsInputReadOnly = True
        Me.txtchiphi.Location = New System.Drawing.Point(157, 176)
        Me.txtchiphi.Name = "txtchiphi"
        Me.txtchiphi.Size = New System.Drawing.Size(135, 23)
        Me.txtchiphi.TabIndex = 169
        Me.txtchiphi.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtchiphi.WatermarkText = "đ"
        '
        'txttongtien
        '
        '
        '
        '
        Me.txttongtien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttongtien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttongtien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttongtien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttongtien.DisplayFormat = "#,### đ"
        Me.txttongtien.Increment = 1.0R
        Me.txttongtien.IsInputReadOnly = True
        Me.txttongtien.Location = New System.Drawing.Point(157, 149)
        Me.txttongtien.Name = "txttongtien"
        Me.txttongtien.Size = New System.Drawing.Size(135, 23)
        Me.txttongtien.TabIndex = 168
        Me.txttongtien.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txttongtien.WatermarkText = "đ"
        '
        'txttogdoanhthu
        '
        '
        '
        '
        Me.txttogdoanhthu.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttogdoanhthu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttogdoanhthu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttogdoanhthu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttogdoanhthu.DisplayFormat = "#,### đ"
        Me.txttogdoanhthu.Increment = 1.0R
        Me.txttogdoanhthu.IsInputReadOnly = True
        Me.txttogdoanhthu.Location = New System.Drawing.Point(157, 120)
        Me.txttogdoanhthu.Name = "txttogdoanhthu"
        Me.txttogdoanhthu.Size = New System.Drawing.Size(135, 23)
        Me.txttogdoanhthu.TabIndex = 167
        Me.txttogdoanhthu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txttogdoanhthu.WatermarkText = "đ"
        '
        'txtsonoconton
        '
        '
        '
        '
        Me.txtsonoconton.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsonoconton.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsonoconton.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsonoconton.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsonoconton.DisplayFormat = "#,### đ"
        Me.txtsonoconton.Increment = 1.0R
        Me.txtsonoconton.IsInputReadOnly = True
        Me.txtsonoconton.Location = New System.Drawing.Point(157, 90)
        Me.txtsonoconton.Name = "txtsonoconton"
        Me.txtsonoconton.Size = New System.Drawing.Size(135, 23)
        Me.txtsonoconton.TabIndex = 166
        Me.txtsonoconton.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtsonoconton.WatermarkText = "đ"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX1.Location = New System.Drawing.Point(0, 716)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(301, 36)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 164
        Me.ButtonX1.Text = "Thu tiền thanh toán qua thẻ"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(3, 208)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(146, 19)
        Me.LabelX5.TabIndex = 162
        Me.LabelX5.Text = "Thu nhập ngoài"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(3, 266)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(145, 19)
        Me.LabelX3.TabIndex = 160
        Me.LabelX3.Text = "Tiền giao ca sau"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'tb
        '
        Me.tb.BackColor = System.Drawing.Color.Transparent
        Me.tb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.tb.ForeColor = System.Drawing.Color.Red
        Me.tb.Location = New System.Drawing.Point(0, 346)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(303, 24)
        Me.tb.TabIndex = 159
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cbbnv
        '
        Me.cbbnv.DisplayMember = "Text"
        Me.cbbnv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbnv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbnv.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbnv.FormattingEnabled = True
        Me.cbbnv.ItemHeight = 17
        Me.cbbnv.Items.AddRange(New Object() {Me.tatca})
        Me.cbbnv.Location = New System.Drawing.Point(157, 58)
        Me.cbbnv.Name = "cbbnv"
        Me.cbbnv.Size = New System.Drawing.Size(135, 23)
        Me.cbbnv.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnv.TabIndex = 151
        '
        'tatca
        '
        Me.tatca.Text = "Tất cả"
        Me.tatca.Value = "0"
        '
        'btnthanhtoan
        '
        Me.btnthanhtoan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthanhtoan.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthanhtoan.Image = My.Resources.save
        Me.btnthanhtoan.Location = New System.Drawing.Point(63, 375)
        Me.btnthanhtoan.Name = "btnthanhtoan"
        Me.btnthanhtoan.Size = New System.Drawing.Size(121, 36)
        Me.btnthanhtoan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthanhtoan.TabIndex = 150
        Me.btnthanhtoan.Text = "Thanh toán"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(190, 375)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 149
        Me.btnthoat.Text = "Thoát"
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(3, 179)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(146, 19)
        Me.LabelX9.TabIndex = 17
        Me.LabelX9.Text = "Chi phí"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.SuperTabControl1)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.Location = New System.Drawing.Point(303, 0)
        Me.GroupPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(921, 754)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderGradientAngle = 0
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLightGradientAngle = 0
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
        Me.GroupPanel2.TabIndex = 25
        '
        'frm_gd_noi_bo
        '
        Me.AcceptButton = Me.btnthanhtoan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(1224, 754)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frm_gd_noi_bo"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giao dịch nội bộ"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel5.ResumeLayout(False)
        CType(Me.dgvquy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel7.PerformLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtthu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtconno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiaocasau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnhancatruoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttienthungoai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtchiphi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttogdoanhthu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsonoconton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Private WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnthanhtoan As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbnv As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents tatca As DevComponents.Editors.ComboItem
    Friend WithEvents tb As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem4 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtsonoconton As DevComponents.Editors.DoubleInput
    Friend WithEvents txttogdoanhthu As DevComponents.Editors.DoubleInput
    Friend WithEvents txttongtien As DevComponents.Editors.DoubleInput
    Friend WithEvents txttienthungoai As DevComponents.Editors.DoubleInput
    Friend WithEvents txtchiphi As DevComponents.Editors.DoubleInput
    Friend WithEvents txtnhancatruoc As DevComponents.Editors.DoubleInput
    Friend WithEvents txtgiaocasau As DevComponents.Editors.DoubleInput
    Friend WithEvents txtconno As DevComponents.Editors.DoubleInput
    Friend WithEvents txtthu As DevComponents.Editors.DoubleInput
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbngonngu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtsoban As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ckxemtruoc As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckinhoadon As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SuperTabControlPanel5 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem5 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents dgvquy As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
End Class
