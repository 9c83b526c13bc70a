<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdanhsachkho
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmdanhsachkho))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtphankhu = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cbtheloaikho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.txtmakho = New DevComponents.Editors.IntegerInput()
        Me.txttenkho = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvloaiphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.makho = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tenkho = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.cbloaikho = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.phankhu = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.txtphankhu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmakho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtphankhu)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.ButtonX1)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.cbtheloaikho)
        Me.GroupPanel1.Controls.Add(Me.txtmakho)
        Me.GroupPanel1.Controls.Add(Me.txttenkho)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.btnluu)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(733, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(228, 469)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 17
        '
        'txtphankhu
        '
        '
        '
        '
        Me.txtphankhu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtphankhu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtphankhu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtphankhu.DisabledBackColor = System.Drawing.SystemColors.Control
        Me.txtphankhu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtphankhu.InputMouseWheelEnabled = False
        Me.txtphankhu.Location = New System.Drawing.Point(90, 211)
        Me.txtphankhu.MinValue = 0
        Me.txtphankhu.MouseWheelValueChangeEnabled = False
        Me.txtphankhu.Name = "txtphankhu"
        Me.txtphankhu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtphankhu.ShowUpDown = True
        Me.txtphankhu.Size = New System.Drawing.Size(125, 23)
        Me.txtphankhu.TabIndex = 137
        Me.txtphankhu.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(19, 211)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(64, 19)
        Me.LabelX4.TabIndex = 136
        Me.LabelX4.Text = "Phân khu"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ButtonX1.Image = My.Resources.Resources.edit
        Me.ButtonX1.Location = New System.Drawing.Point(127, 246)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(88, 33)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 135
        Me.ButtonX1.Text = "Sửa"
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(19, 147)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(58, 19)
        Me.LabelX3.TabIndex = 134
        Me.LabelX3.Text = "Loại kho"
        '
        'cbtheloaikho
        '
        Me.cbtheloaikho.DisplayMember = "Text"
        Me.cbtheloaikho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtheloaikho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtheloaikho.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtheloaikho.FormattingEnabled = True
        Me.cbtheloaikho.ItemHeight = 17
        Me.cbtheloaikho.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8})
        Me.cbtheloaikho.Location = New System.Drawing.Point(19, 172)
        Me.cbtheloaikho.Name = "cbtheloaikho"
        Me.cbtheloaikho.Size = New System.Drawing.Size(196, 23)
        Me.cbtheloaikho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtheloaikho.TabIndex = 133
        Me.cbtheloaikho.WatermarkText = "Chọn loại kho"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Kho hàng"
        Me.ComboItem7.Value = "0"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Kho mẫu"
        Me.ComboItem8.Value = "1"
        '
        'txtmakho
        '
        '
        '
        '
        Me.txtmakho.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtmakho.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmakho.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtmakho.DisabledBackColor = System.Drawing.SystemColors.Control
        Me.txtmakho.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmakho.InputMouseWheelEnabled = False
        Me.txtmakho.Location = New System.Drawing.Point(90, 60)
        Me.txtmakho.MinValue = 1
        Me.txtmakho.MouseWheelValueChangeEnabled = False
        Me.txtmakho.Name = "txtmakho"
        Me.txtmakho.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmakho.ShowUpDown = True
        Me.txtmakho.Size = New System.Drawing.Size(125, 23)
        Me.txtmakho.TabIndex = 86
        Me.txtmakho.Value = 1
        Me.txtmakho.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        '
        'txttenkho
        '
        '
        '
        '
        Me.txttenkho.Border.Class = "TextBoxBorder"
        Me.txttenkho.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttenkho.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttenkho.Location = New System.Drawing.Point(19, 118)
        Me.txttenkho.Name = "txttenkho"
        Me.txttenkho.Size = New System.Drawing.Size(196, 23)
        Me.txttenkho.TabIndex = 85
        Me.txttenkho.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(17, 93)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(55, 19)
        Me.LabelX2.TabIndex = 12
        Me.LabelX2.Text = "Tên kho"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(19, 60)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(50, 19)
        Me.LabelX1.TabIndex = 11
        Me.LabelX1.Text = "Mã kho"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.add
        Me.btnluu.Location = New System.Drawing.Point(19, 246)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(89, 33)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 3
        Me.btnluu.Text = "Thêm"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.dgvloaiphong)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.DrawTitleBox = False
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(733, 469)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 18
        '
        'dgvloaiphong
        '
        Me.dgvloaiphong.AllowUserToAddRows = False
        Me.dgvloaiphong.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvloaiphong.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvloaiphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvloaiphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvloaiphong.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvloaiphong.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvloaiphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvloaiphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.makho, Me.tenkho, Me.cbloaikho, Me.phankhu})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvloaiphong.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvloaiphong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvloaiphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvloaiphong.Location = New System.Drawing.Point(0, 0)
        Me.dgvloaiphong.MultiSelect = False
        Me.dgvloaiphong.Name = "dgvloaiphong"
        Me.dgvloaiphong.ReadOnly = True
        Me.dgvloaiphong.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvloaiphong.RowTemplate.Height = 30
        Me.dgvloaiphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvloaiphong.Size = New System.Drawing.Size(731, 467)
        Me.dgvloaiphong.TabIndex = 18
        '
        'xoa
        '
        Me.xoa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xoa.FillWeight = 30.0!
        Me.xoa.Frozen = True
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.ReadOnly = True
        Me.xoa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xoa.Text = Nothing
        Me.xoa.Width = 60
        '
        'makho
        '
        Me.makho.HeaderText = "Mã kho"
        Me.makho.Name = "makho"
        Me.makho.ReadOnly = True
        '
        'tenkho
        '
        Me.tenkho.HeaderText = "Tên kho"
        Me.tenkho.Name = "tenkho"
        Me.tenkho.ReadOnly = True
        '
        'cbloaikho
        '
        Me.cbloaikho.DropDownHeight = 106
        Me.cbloaikho.DropDownWidth = 121
        Me.cbloaikho.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbloaikho.HeaderText = "Loại kho"
        Me.cbloaikho.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbloaikho.IntegralHeight = False
        Me.cbloaikho.ItemHeight = 15
        Me.cbloaikho.Name = "cbloaikho"
        Me.cbloaikho.ReadOnly = True
        Me.cbloaikho.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'phankhu
        '
        '
        '
        '
        Me.phankhu.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.phankhu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.phankhu.HeaderText = "Phân khu"
        Me.phankhu.Name = "phankhu"
        Me.phankhu.ReadOnly = True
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
        'frmdanhsachkho
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(961, 469)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmdanhsachkho"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quản lý danh sách kho"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.txtphankhu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmakho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtmakho As DevComponents.Editors.IntegerInput
    Friend WithEvents txttenkho As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgvloaiphong As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents cbtheloaikho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents makho As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents tenkho As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents cbloaikho As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtphankhu As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents phankhu As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
End Class
