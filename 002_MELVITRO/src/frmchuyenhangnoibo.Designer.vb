<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmchuyenhangnoibo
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmchuyenhangnoibo))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvkhoxuat = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.madv = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tendv = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.soluongk1 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.donvi = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.soluongk12 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.giavonkx = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.thaotac = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbloaikho1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvkhonhap = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewLabelXColumn3 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DataGridViewButtonXColumn2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DataGridViewIntegerInputColumn3 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.DataGridViewLabelXColumn4 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DataGridViewIntegerInputColumn4 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.giavonkhonhap = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbloaikho2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbxuatchuyenhko = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvsohang = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewLabelXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.soluonghang = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.donvi2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.Column1 = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.giavonck = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dgvkhoxuat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.dgvkhonhap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel6.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel7.SuspendLayout()
        CType(Me.dgvsohang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.dgvkhoxuat)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel2.DrawTitleBox = False
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(302, 561)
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
        Me.GroupPanel2.TabIndex = 1
        Me.GroupPanel2.Text = "Kho xuất hàng"
        '
        'dgvkhoxuat
        '
        Me.dgvkhoxuat.AllowUserToAddRows = False
        Me.dgvkhoxuat.AllowUserToDeleteRows = False
        Me.dgvkhoxuat.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkhoxuat.BackgroundColor = System.Drawing.Color.White
        Me.dgvkhoxuat.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkhoxuat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvkhoxuat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvkhoxuat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.madv, Me.tendv, Me.soluongk1, Me.donvi, Me.soluongk12, Me.giavonkx, Me.thaotac})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvkhoxuat.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvkhoxuat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkhoxuat.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkhoxuat.Location = New System.Drawing.Point(0, 68)
        Me.dgvkhoxuat.MultiSelect = False
        Me.dgvkhoxuat.Name = "dgvkhoxuat"
        Me.dgvkhoxuat.RowHeadersVisible = False
        Me.dgvkhoxuat.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkhoxuat.RowTemplate.Height = 30
        Me.dgvkhoxuat.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkhoxuat.Size = New System.Drawing.Size(300, 476)
        Me.dgvkhoxuat.TabIndex = 184
        '
        'madv
        '
        Me.madv.HeaderText = "Mã DV"
        Me.madv.Name = "madv"
        Me.madv.ReadOnly = True
        Me.madv.Visible = False
        '
        'tendv
        '
        Me.tendv.FillWeight = 182.7411!
        Me.tendv.HeaderText = "Tên DV"
        Me.tendv.Name = "tendv"
        Me.tendv.ReadOnly = True
        Me.tendv.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'soluongk1
        '
        Me.soluongk1.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluongk1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.soluongk1.DisplayFormat = "#,##0.###"
        Me.soluongk1.FillWeight = 58.62944!
        Me.soluongk1.HeaderText = "Số lượng"
        Me.soluongk1.Increment = 1.0R
        Me.soluongk1.Name = "soluongk1"
        Me.soluongk1.ReadOnly = True
        Me.soluongk1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'donvi
        '
        Me.donvi.FillWeight = 58.62944!
        Me.donvi.HeaderText = "Đơn vị"
        Me.donvi.Name = "donvi"
        '
        'soluongk12
        '
        Me.soluongk12.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluongk12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.soluongk12.DisplayFormat = "#,##0.###"
        Me.soluongk12.HeaderText = "SL trong kho"
        Me.soluongk12.Increment = 1.0R
        Me.soluongk12.Name = "soluongk12"
        Me.soluongk12.ReadOnly = True
        Me.soluongk12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.soluongk12.Visible = False
        '
        'giavonkx
        '
        Me.giavonkx.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.giavonkx.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.giavonkx.HeaderText = "giavonkhoxuat"
        Me.giavonkx.Name = "giavonkx"
        Me.giavonkx.Visible = False
        '
        'thaotac
        '
        Me.thaotac.HeaderText = "Thao tác"
        Me.thaotac.Image = CType(resources.GetObject("thaotac.Image"), System.Drawing.Image)
        Me.thaotac.Name = "thaotac"
        Me.thaotac.ReadOnly = True
        Me.thaotac.Text = Nothing
        '
        'GroupPanel4
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.txttimkiem)
        Me.GroupPanel4.Controls.Add(Me.cbloaikho1)
        Me.GroupPanel4.Controls.Add(Me.LabelX4)
        Me.GroupPanel4.Controls.Add(Me.ButtonX1)
        Me.GroupPanel4.Controls.Add(Me.ButtonX2)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel4.DrawTitleBox = False
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(300, 68)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel4.TabIndex = 183
        '
        'cbloaikho1
        '
        Me.cbloaikho1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbloaikho1.DisplayMember = "Text"
        Me.cbloaikho1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbloaikho1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbloaikho1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbloaikho1.FormattingEnabled = True
        Me.cbloaikho1.ItemHeight = 17
        Me.cbloaikho1.Location = New System.Drawing.Point(117, 7)
        Me.cbloaikho1.Name = "cbloaikho1"
        Me.cbloaikho1.Size = New System.Drawing.Size(124, 23)
        Me.cbloaikho1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbloaikho1.TabIndex = 198
        Me.cbloaikho1.WatermarkText = "Chọn kho"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(11, 8)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(100, 19)
        Me.LabelX4.TabIndex = 197
        Me.LabelX4.Text = "Chọn kho xuất"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX1.Image = My.Resources.Resources.save
        Me.ButtonX1.Location = New System.Drawing.Point(34, 302)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(89, 36)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 182
        Me.ButtonX1.Text = "Lưu"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX2.Image = My.Resources.Resources.cancel
        Me.ButtonX2.Location = New System.Drawing.Point(129, 302)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(89, 36)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 181
        Me.ButtonX2.Text = "Thoát"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.dgvkhonhap)
        Me.GroupPanel3.Controls.Add(Me.GroupPanel6)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel3.DrawTitleBox = False
        Me.GroupPanel3.Location = New System.Drawing.Point(507, 0)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(277, 561)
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
        Me.GroupPanel3.TabIndex = 2
        Me.GroupPanel3.Text = "Kho nhập hàng"
        '
        'dgvkhonhap
        '
        Me.dgvkhonhap.AllowUserToAddRows = False
        Me.dgvkhonhap.AllowUserToDeleteRows = False
        Me.dgvkhonhap.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkhonhap.BackgroundColor = System.Drawing.Color.White
        Me.dgvkhonhap.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkhonhap.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvkhonhap.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvkhonhap.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLabelXColumn3, Me.DataGridViewButtonXColumn2, Me.DataGridViewIntegerInputColumn3, Me.DataGridViewLabelXColumn4, Me.DataGridViewIntegerInputColumn4, Me.giavonkhonhap})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvkhonhap.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgvkhonhap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkhonhap.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkhonhap.Location = New System.Drawing.Point(0, 48)
        Me.dgvkhonhap.MultiSelect = False
        Me.dgvkhonhap.Name = "dgvkhonhap"
        Me.dgvkhonhap.RowHeadersVisible = False
        Me.dgvkhonhap.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkhonhap.RowTemplate.Height = 30
        Me.dgvkhonhap.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkhonhap.Size = New System.Drawing.Size(275, 496)
        Me.dgvkhonhap.TabIndex = 185
        '
        'DataGridViewLabelXColumn3
        '
        Me.DataGridViewLabelXColumn3.HeaderText = "Mã DV"
        Me.DataGridViewLabelXColumn3.Name = "DataGridViewLabelXColumn3"
        Me.DataGridViewLabelXColumn3.Visible = False
        '
        'DataGridViewButtonXColumn2
        '
        Me.DataGridViewButtonXColumn2.FillWeight = 182.7411!
        Me.DataGridViewButtonXColumn2.HeaderText = "Tên DV"
        Me.DataGridViewButtonXColumn2.Name = "DataGridViewButtonXColumn2"
        Me.DataGridViewButtonXColumn2.ReadOnly = True
        Me.DataGridViewButtonXColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewIntegerInputColumn3
        '
        Me.DataGridViewIntegerInputColumn3.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.DataGridViewIntegerInputColumn3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Khaki
        Me.DataGridViewIntegerInputColumn3.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewIntegerInputColumn3.DisplayFormat = "#,##0.###"
        Me.DataGridViewIntegerInputColumn3.FillWeight = 58.62944!
        Me.DataGridViewIntegerInputColumn3.HeaderText = "Số lượng"
        Me.DataGridViewIntegerInputColumn3.Increment = 1.0R
        Me.DataGridViewIntegerInputColumn3.Name = "DataGridViewIntegerInputColumn3"
        Me.DataGridViewIntegerInputColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewLabelXColumn4
        '
        Me.DataGridViewLabelXColumn4.FillWeight = 58.62944!
        Me.DataGridViewLabelXColumn4.HeaderText = "Đơn vị"
        Me.DataGridViewLabelXColumn4.Name = "DataGridViewLabelXColumn4"
        '
        'DataGridViewIntegerInputColumn4
        '
        Me.DataGridViewIntegerInputColumn4.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.DataGridViewIntegerInputColumn4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DataGridViewIntegerInputColumn4.DisplayFormat = "#,##0.###"
        Me.DataGridViewIntegerInputColumn4.HeaderText = "SL trong kho"
        Me.DataGridViewIntegerInputColumn4.Increment = 1.0R
        Me.DataGridViewIntegerInputColumn4.Name = "DataGridViewIntegerInputColumn4"
        Me.DataGridViewIntegerInputColumn4.ReadOnly = True
        Me.DataGridViewIntegerInputColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewIntegerInputColumn4.Visible = False
        '
        'giavonkhonhap
        '
        Me.giavonkhonhap.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.giavonkhonhap.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.giavonkhonhap.HeaderText = "giavonkhonhap"
        Me.giavonkhonhap.Name = "giavonkhonhap"
        Me.giavonkhonhap.Visible = False
        '
        'GroupPanel6
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.cbloaikho2)
        Me.GroupPanel6.Controls.Add(Me.LabelX1)
        Me.GroupPanel6.Controls.Add(Me.ButtonX5)
        Me.GroupPanel6.Controls.Add(Me.ButtonX6)
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel6.DrawTitleBox = False
        Me.GroupPanel6.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(275, 48)
        '
        '
        '
        Me.GroupPanel6.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel6.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderBottomWidth = 1
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel6.TabIndex = 184
        '
        'cbloaikho2
        '
        Me.cbloaikho2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbloaikho2.DisplayMember = "Text"
        Me.cbloaikho2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbloaikho2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbloaikho2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbloaikho2.FormattingEnabled = True
        Me.cbloaikho2.ItemHeight = 17
        Me.cbloaikho2.Location = New System.Drawing.Point(125, 7)
        Me.cbloaikho2.Name = "cbloaikho2"
        Me.cbloaikho2.Size = New System.Drawing.Size(124, 23)
        Me.cbloaikho2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbloaikho2.TabIndex = 200
        Me.cbloaikho2.WatermarkText = "Chọn kho"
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
        Me.LabelX1.Location = New System.Drawing.Point(14, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(105, 19)
        Me.LabelX1.TabIndex = 199
        Me.LabelX1.Text = "Chọn kho nhập"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX5.Image = My.Resources.Resources.save
        Me.ButtonX5.Location = New System.Drawing.Point(34, 302)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(89, 36)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 182
        Me.ButtonX5.Text = "Lưu"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX6.Image = My.Resources.Resources.cancel
        Me.ButtonX6.Location = New System.Drawing.Point(129, 302)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(89, 36)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 181
        Me.ButtonX6.Text = "Thoát"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(10, 502)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(89, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 182
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(105, 502)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 181
        Me.btnthoat.Text = "Thoát"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.ckbxuatchuyenhko)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel7)
        Me.GroupPanel1.Controls.Add(Me.btnluu)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(302, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(205, 561)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel1.TabIndex = 3
        Me.GroupPanel1.Text = "Số lượng hàng chuyển kho"
        '
        'ckbxuatchuyenhko
        '
        '
        '
        '
        Me.ckbxuatchuyenhko.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbxuatchuyenhko.Location = New System.Drawing.Point(6, 462)
        Me.ckbxuatchuyenhko.Name = "ckbxuatchuyenhko"
        Me.ckbxuatchuyenhko.Size = New System.Drawing.Size(143, 23)
        Me.ckbxuatchuyenhko.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckbxuatchuyenhko.TabIndex = 187
        Me.ckbxuatchuyenhko.Text = "Xuất phiếu chuyển kho"
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(166, 462)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(28, 23)
        Me.LabelX2.TabIndex = 186
        Me.LabelX2.Text = "Clear"
        '
        'GroupPanel7
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.dgvsohang)
        Me.GroupPanel7.Controls.Add(Me.ButtonX7)
        Me.GroupPanel7.Controls.Add(Me.ButtonX8)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel7.DrawTitleBox = False
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(205, 457)
        '
        '
        '
        Me.GroupPanel7.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel7.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderBottomWidth = 1
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel7.TabIndex = 185
        '
        'dgvsohang
        '
        Me.dgvsohang.AllowUserToAddRows = False
        Me.dgvsohang.AllowUserToDeleteRows = False
        Me.dgvsohang.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvsohang.BackgroundColor = System.Drawing.Color.White
        Me.dgvsohang.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvsohang.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvsohang.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvsohang.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLabelXColumn1, Me.DataGridViewButtonXColumn1, Me.soluonghang, Me.donvi2, Me.Column1, Me.giavonck})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvsohang.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvsohang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvsohang.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvsohang.Location = New System.Drawing.Point(0, 0)
        Me.dgvsohang.MultiSelect = False
        Me.dgvsohang.Name = "dgvsohang"
        Me.dgvsohang.RowHeadersVisible = False
        Me.dgvsohang.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvsohang.RowTemplate.Height = 30
        Me.dgvsohang.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvsohang.Size = New System.Drawing.Size(205, 456)
        Me.dgvsohang.TabIndex = 183
        '
        'DataGridViewLabelXColumn1
        '
        Me.DataGridViewLabelXColumn1.HeaderText = "Mã DV"
        Me.DataGridViewLabelXColumn1.Name = "DataGridViewLabelXColumn1"
        '
        'DataGridViewButtonXColumn1
        '
        Me.DataGridViewButtonXColumn1.FillWeight = 182.7411!
        Me.DataGridViewButtonXColumn1.HeaderText = "Tên DV"
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.ReadOnly = True
        Me.DataGridViewButtonXColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'soluonghang
        '
        Me.soluonghang.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluonghang.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Khaki
        Me.soluonghang.DefaultCellStyle = DataGridViewCellStyle4
        Me.soluonghang.DisplayFormat = "#,##0.###"
        Me.soluonghang.FillWeight = 58.62944!
        Me.soluonghang.HeaderText = "Số Lượng"
        Me.soluonghang.Increment = 1.0R
        Me.soluonghang.Name = "soluonghang"
        Me.soluonghang.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'donvi2
        '
        Me.donvi2.HeaderText = "Đơn vị"
        Me.donvi2.Name = "donvi2"
        Me.donvi2.ReadOnly = True
        Me.donvi2.Visible = False
        '
        'Column1
        '
        Me.Column1.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.Column1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        '
        'giavonck
        '
        Me.giavonck.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.giavonck.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.giavonck.HeaderText = "giavonck"
        Me.giavonck.Name = "giavonck"
        Me.giavonck.Visible = False
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX7.Image = My.Resources.Resources.save
        Me.ButtonX7.Location = New System.Drawing.Point(34, 302)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(89, 36)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 182
        Me.ButtonX7.Text = "Lưu"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX8.Image = My.Resources.Resources.cancel
        Me.ButtonX8.Location = New System.Drawing.Point(129, 302)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(89, 36)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 181
        Me.ButtonX8.Text = "Thoát"
        '
        'txttimkiem
        '
        Me.txttimkiem.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttimkiem.Border.Class = "TextBoxBorder"
        Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txttimkiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimkiem.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem.Location = New System.Drawing.Point(0, 40)
        Me.txttimkiem.Margin = New System.Windows.Forms.Padding(0)
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.PreventEnterBeep = True
        Me.txttimkiem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttimkiem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txttimkiem.Size = New System.Drawing.Size(300, 27)
        Me.txttimkiem.TabIndex = 199
        Me.txttimkiem.WatermarkImage = My.Resources.Resources.search
        '
        'frmchuyenhangnoibo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel2)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmchuyenhangnoibo"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chuyển hàng nội bộ"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.dgvkhoxuat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.dgvkhonhap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel6.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel7.ResumeLayout(False)
        CType(Me.dgvsohang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dgvkhonhap As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents dgvsohang As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents dgvkhoxuat As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents cbloaikho1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbloaikho2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ckbxuatchuyenhko As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents DataGridViewLabelXColumn3 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DataGridViewButtonXColumn2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DataGridViewIntegerInputColumn3 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents DataGridViewLabelXColumn4 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DataGridViewIntegerInputColumn4 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents giavonkhonhap As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents DataGridViewLabelXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents soluonghang As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents donvi2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents Column1 As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents giavonck As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents madv As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents tendv As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents soluongk1 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents donvi As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents soluongk12 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents giavonkx As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents thaotac As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
End Class
