<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdokhachquen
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmdokhachquen))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtid = New DevComponents.Editors.IntegerInput()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnsua = New DevComponents.DotNetBar.ButtonX()
        Me.txttendo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cbbtinhtrang = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cbbthongtinthue = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cbtimtinhtrang = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnxem = New DevComponents.DotNetBar.ButtonX()
        Me.cbbtimphong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.cbmathuephong = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.tendo = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.cbtinhtrang = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.cbmakhach = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.dalienhe = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.datra = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.txtid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.txtid)
        Me.GroupPanel1.Controls.Add(Me.btnluu)
        Me.GroupPanel1.Controls.Add(Me.btnsua)
        Me.GroupPanel1.Controls.Add(Me.txttendo)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.cbbtinhtrang)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.cbbthongtinthue)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(784, 166)
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel1.TabIndex = 17
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(63, 36)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(17, 19)
        Me.LabelX4.TabIndex = 125
        Me.LabelX4.Text = "ID"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtid
        '
        Me.txtid.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtid.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtid.DisabledBackColor = System.Drawing.SystemColors.Control
        Me.txtid.DisabledForeColor = System.Drawing.SystemColors.Control
        Me.txtid.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtid.IsInputReadOnly = True
        Me.txtid.Location = New System.Drawing.Point(95, 33)
        Me.txtid.Name = "txtid"
        Me.txtid.ShowUpDown = True
        Me.txtid.Size = New System.Drawing.Size(147, 24)
        Me.txtid.TabIndex = 124
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.add
        Me.btnluu.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnluu.Location = New System.Drawing.Point(615, 33)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(92, 38)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 123
        Me.btnluu.Text = "Thêm"
        '
        'btnsua
        '
        Me.btnsua.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnsua.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnsua.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnsua.Image = My.Resources.Resources.edit
        Me.btnsua.Location = New System.Drawing.Point(615, 103)
        Me.btnsua.Name = "btnsua"
        Me.btnsua.Size = New System.Drawing.Size(92, 38)
        Me.btnsua.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnsua.TabIndex = 122
        Me.btnsua.Text = "Sửa"
        '
        'txttendo
        '
        Me.txttendo.Border.Class = "TextBoxBorder"
        Me.txttendo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttendo.Location = New System.Drawing.Point(270, 32)
        Me.txttendo.Multiline = True
        Me.txttendo.Name = "txttendo"
        Me.txttendo.Size = New System.Drawing.Size(299, 62)
        Me.txttendo.TabIndex = 121
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(270, 11)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(148, 19)
        Me.LabelX3.TabIndex = 120
        Me.LabelX3.Text = "Tên đồ khách để quên"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(12, 69)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(68, 19)
        Me.LabelX2.TabIndex = 119
        Me.LabelX2.Text = "Tình trạng"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbbtinhtrang
        '
        Me.cbbtinhtrang.DisplayMember = "Text"
        Me.cbbtinhtrang.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbtinhtrang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbtinhtrang.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbtinhtrang.FormattingEnabled = True
        Me.cbbtinhtrang.ItemHeight = 17
        Me.cbbtinhtrang.Location = New System.Drawing.Point(95, 67)
        Me.cbbtinhtrang.Name = "cbbtinhtrang"
        Me.cbbtinhtrang.Size = New System.Drawing.Size(147, 23)
        Me.cbbtinhtrang.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbtinhtrang.TabIndex = 118
        Me.cbbtinhtrang.WatermarkText = "Tình trạng"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 93)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(193, 19)
        Me.LabelX1.TabIndex = 117
        Me.LabelX1.Text = "Chọn phòng và thời gian thuê"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbbthongtinthue
        '
        Me.cbbthongtinthue.DisplayMember = "Text"
        Me.cbbthongtinthue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbthongtinthue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbthongtinthue.FormattingEnabled = True
        Me.cbbthongtinthue.ItemHeight = 17
        Me.cbbthongtinthue.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8, Me.ComboItem9})
        Me.cbbthongtinthue.Location = New System.Drawing.Point(18, 118)
        Me.cbbthongtinthue.Name = "cbbthongtinthue"
        Me.cbbthongtinthue.Size = New System.Drawing.Size(551, 23)
        Me.cbbthongtinthue.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbthongtinthue.TabIndex = 116
        Me.cbbthongtinthue.WatermarkText = "Chọn phòng và thời gian thuê"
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
        Me.ComboItem9.Text = "Mã Thuê Phòng"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.LabelX5)
        Me.GroupPanel2.Controls.Add(Me.cbtimtinhtrang)
        Me.GroupPanel2.Controls.Add(Me.btnxem)
        Me.GroupPanel2.Controls.Add(Me.cbbtimphong)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel2.DrawTitleBox = False
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 166)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(784, 52)
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.Transparent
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
        Me.GroupPanel2.TabIndex = 18
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(201, 18)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(68, 19)
        Me.LabelX5.TabIndex = 121
        Me.LabelX5.Text = "Tình trạng"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbtimtinhtrang
        '
        Me.cbtimtinhtrang.DisplayMember = "Text"
        Me.cbtimtinhtrang.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtimtinhtrang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtimtinhtrang.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtimtinhtrang.FormattingEnabled = True
        Me.cbtimtinhtrang.ItemHeight = 17
        Me.cbtimtinhtrang.Location = New System.Drawing.Point(279, 16)
        Me.cbtimtinhtrang.Name = "cbtimtinhtrang"
        Me.cbtimtinhtrang.Size = New System.Drawing.Size(106, 23)
        Me.cbtimtinhtrang.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtimtinhtrang.TabIndex = 120
        Me.cbtimtinhtrang.WatermarkText = "Tình trạng"
        '
        'btnxem
        '
        Me.btnxem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxem.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnxem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxem.Image = My.Resources.Resources.search
        Me.btnxem.Location = New System.Drawing.Point(448, 10)
        Me.btnxem.Name = "btnxem"
        Me.btnxem.Size = New System.Drawing.Size(97, 35)
        Me.btnxem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxem.TabIndex = 111
        Me.btnxem.Text = "Xem"
        '
        'cbbtimphong
        '
        Me.cbbtimphong.DisplayMember = "Text"
        Me.cbbtimphong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbtimphong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbtimphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbtimphong.FormattingEnabled = True
        Me.cbbtimphong.ItemHeight = 17
        Me.cbbtimphong.Items.AddRange(New Object() {Me.ComboItem3, Me.ComboItem4, Me.ComboItem5})
        Me.cbbtimphong.Location = New System.Drawing.Point(26, 16)
        Me.cbbtimphong.Name = "cbbtimphong"
        Me.cbbtimphong.Size = New System.Drawing.Size(129, 23)
        Me.cbbtimphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbtimphong.TabIndex = 113
        Me.cbbtimphong.WatermarkText = "Chọn phòng"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Tất cả"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Phòng"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Mã Thuê Phòng"
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewImageColumn1.FillWeight = 30.0!
        Me.DataGridViewImageColumn1.Frozen = True
        Me.DataGridViewImageColumn1.HeaderText = "Xóa"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 60
        '
        'GroupPanel3
        '
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.dgv)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.DrawTitleBox = False
        Me.GroupPanel3.Location = New System.Drawing.Point(0, 218)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(784, 343)
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.Transparent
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
        Me.GroupPanel3.TabIndex = 19
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.cbmathuephong, Me.tendo, Me.cbtinhtrang, Me.cbmakhach, Me.dalienhe, Me.datra, Me.xoa})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(782, 341)
        Me.dgv.TabIndex = 1
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        '
        'cbmathuephong
        '
        Me.cbmathuephong.DropDownHeight = 106
        Me.cbmathuephong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmathuephong.DropDownWidth = 121
        Me.cbmathuephong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbmathuephong.HeaderText = "Thời gian thuê"
        Me.cbmathuephong.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbmathuephong.IntegralHeight = False
        Me.cbmathuephong.ItemHeight = 15
        Me.cbmathuephong.Name = "cbmathuephong"
        Me.cbmathuephong.ReadOnly = True
        Me.cbmathuephong.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'tendo
        '
        Me.tendo.HeaderText = "Tên đồ"
        Me.tendo.Name = "tendo"
        Me.tendo.ReadOnly = True
        '
        'cbtinhtrang
        '
        Me.cbtinhtrang.DropDownHeight = 106
        Me.cbtinhtrang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtinhtrang.DropDownWidth = 121
        Me.cbtinhtrang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtinhtrang.HeaderText = "Tình trạng"
        Me.cbtinhtrang.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbtinhtrang.IntegralHeight = False
        Me.cbtinhtrang.ItemHeight = 15
        Me.cbtinhtrang.Name = "cbtinhtrang"
        Me.cbtinhtrang.ReadOnly = True
        Me.cbtinhtrang.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'cbmakhach
        '
        Me.cbmakhach.DropDownHeight = 106
        Me.cbmakhach.DropDownWidth = 121
        Me.cbmakhach.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbmakhach.HeaderText = "Khách hàng"
        Me.cbmakhach.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbmakhach.IntegralHeight = False
        Me.cbmakhach.ItemHeight = 13
        Me.cbmakhach.Name = "cbmakhach"
        Me.cbmakhach.ReadOnly = True
        Me.cbmakhach.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'dalienhe
        '
        Me.dalienhe.HeaderText = "Đã liên hệ"
        Me.dalienhe.Name = "dalienhe"
        Me.dalienhe.ReadOnly = True
        Me.dalienhe.Text = Nothing
        '
        'datra
        '
        Me.datra.HeaderText = "Đã trả"
        Me.datra.Name = "datra"
        Me.datra.ReadOnly = True
        Me.datra.Text = Nothing
        '
        'xoa
        '
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.ReadOnly = True
        Me.xoa.Text = Nothing
        '
        'frmdokhachquen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmdokhachquen"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quản lý đồ thất lạc"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.txtid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnxem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbtimphong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbtinhtrang As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbthongtinthue As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttendo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnsua As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtid As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents cbmathuephong As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents tendo As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents cbtinhtrang As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents cbmakhach As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents dalienhe As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents datra As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbtimtinhtrang As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
