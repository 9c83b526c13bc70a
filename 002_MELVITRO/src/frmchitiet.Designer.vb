<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmchitiet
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmchitiet))
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnthanhtoan = New DevComponents.DotNetBar.ButtonX()
        Me.txt_tong_tien = New DevComponents.Editors.DoubleInput()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtmadatphong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbbthuephong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.itemthanhtoan = New DevComponents.Editors.ComboItem()
        Me.itemdichvu = New DevComponents.Editors.ComboItem()
        Me.itembill = New DevComponents.Editors.ComboItem()
        Me.txtvalue = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbb_chon = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._mathuephong = New DevComponents.Editors.ComboItem()
        Me._malohang = New DevComponents.Editors.ComboItem()
        Me.cbcongno = New DevComponents.Editors.ComboItem()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.btn_xem = New DevComponents.DotNetBar.ButtonX()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InHóaĐơnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txt_tong_tien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel3.Controls.Add(Me.dgv)
        Me.GroupPanel3.Controls.Add(Me.GroupPanel1)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(1131, 682)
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
        Me.GroupPanel3.TabIndex = 40
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.cbngonngu)
        Me.GroupPanel2.Controls.Add(Me.btnthanhtoan)
        Me.GroupPanel2.Controls.Add(Me.txt_tong_tien)
        Me.GroupPanel2.Controls.Add(Me.Label4)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 627)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(1129, 54)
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
        Me.GroupPanel2.TabIndex = 190
        Me.GroupPanel2.Visible = False
        '
        'btnthanhtoan
        '
        Me.btnthanhtoan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthanhtoan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthanhtoan.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthanhtoan.Image = Global.MELVITRO.My.Resources.Resources.save
        Me.btnthanhtoan.Location = New System.Drawing.Point(1003, 7)
        Me.btnthanhtoan.Name = "btnthanhtoan"
        Me.btnthanhtoan.Size = New System.Drawing.Size(106, 36)
        Me.btnthanhtoan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthanhtoan.TabIndex = 170
        Me.btnthanhtoan.Text = "Thanh toán"
        '
        'txt_tong_tien
        '
        Me.txt_tong_tien.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txt_tong_tien.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txt_tong_tien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txt_tong_tien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_tong_tien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txt_tong_tien.DisplayFormat = "#,### đ"
        Me.txt_tong_tien.Increment = 1.0R
        Me.txt_tong_tien.IsInputReadOnly = True
        Me.txt_tong_tien.Location = New System.Drawing.Point(828, 17)
        Me.txt_tong_tien.Name = "txt_tong_tien"
        Me.txt_tong_tien.Size = New System.Drawing.Size(142, 20)
        Me.txt_tong_tien.TabIndex = 169
        Me.txt_tong_tien.WatermarkAlignment = CType(2, DevComponents.Editors.eTextAlignment)
        Me.txt_tong_tien.WatermarkText = "đ"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(722, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Thanh toán"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(0, 54)
        Me.dgv.Margin = New System.Windows.Forms.Padding(0)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(1129, 627)
        Me.dgv.TabIndex = 189
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtmadatphong)
        Me.GroupPanel1.Controls.Add(Me.cbbthuephong2)
        Me.GroupPanel1.Controls.Add(Me.txtvalue)
        Me.GroupPanel1.Controls.Add(Me.cbb_chon)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Controls.Add(Me.btn_xem)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1129, 54)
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
        Me.GroupPanel1.TabIndex = 188
        '
        'txtmadatphong
        '
        '
        '
        '
        Me.txtmadatphong.Border.Class = "TextBoxBorder"
        Me.txtmadatphong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmadatphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmadatphong.Location = New System.Drawing.Point(544, 14)
        Me.txtmadatphong.Name = "txtmadatphong"
        Me.txtmadatphong.Size = New System.Drawing.Size(119, 24)
        Me.txtmadatphong.TabIndex = 187
        Me.txtmadatphong.Visible = False
        Me.txtmadatphong.WatermarkText = "Ma dat phong"
        '
        'cbbthuephong2
        '
        Me.cbbthuephong2.DisplayMember = "Text"
        Me.cbbthuephong2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbthuephong2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbthuephong2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbthuephong2.FormattingEnabled = True
        Me.cbbthuephong2.ItemHeight = 17
        Me.cbbthuephong2.Items.AddRange(New Object() {Me.itemthanhtoan, Me.itemdichvu, Me.itembill})
        Me.cbbthuephong2.Location = New System.Drawing.Point(367, 15)
        Me.cbbthuephong2.Name = "cbbthuephong2"
        Me.cbbthuephong2.Size = New System.Drawing.Size(145, 23)
        Me.cbbthuephong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbthuephong2.TabIndex = 186
        '
        'itemthanhtoan
        '
        Me.itemthanhtoan.Text = "Thanh toán"
        '
        'itemdichvu
        '
        Me.itemdichvu.Text = "Dịch vụ"
        '
        'itembill
        '
        Me.itembill.Text = "Bill"
        '
        'txtvalue
        '
        '
        '
        '
        Me.txtvalue.Border.Class = "TextBoxBorder"
        Me.txtvalue.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtvalue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtvalue.Location = New System.Drawing.Point(176, 14)
        Me.txtvalue.Name = "txtvalue"
        Me.txtvalue.Size = New System.Drawing.Size(119, 24)
        Me.txtvalue.TabIndex = 185
        '
        'cbb_chon
        '
        Me.cbb_chon.DisplayMember = "Text"
        Me.cbb_chon.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbb_chon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_chon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbb_chon.FormattingEnabled = True
        Me.cbb_chon.ItemHeight = 17
        Me.cbb_chon.Items.AddRange(New Object() {Me._mathuephong, Me._malohang, Me.cbcongno})
        Me.cbb_chon.Location = New System.Drawing.Point(11, 15)
        Me.cbb_chon.Name = "cbb_chon"
        Me.cbb_chon.Size = New System.Drawing.Size(145, 23)
        Me.cbb_chon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbb_chon.TabIndex = 184
        '
        '_mathuephong
        '
        Me._mathuephong.Text = "Mã thuê phòng"
        '
        '_malohang
        '
        Me._malohang.Text = "Mã lô hàng"
        '
        'cbcongno
        '
        Me.cbcongno.Text = "Công nợ"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = Global.MELVITRO.My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(1015, 9)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 180
        Me.btnthoat.Text = "Thoát"
        '
        'btn_xem
        '
        Me.btn_xem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_xem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_xem.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_xem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btn_xem.Image = Global.MELVITRO.My.Resources.Resources.search
        Me.btn_xem.Location = New System.Drawing.Point(908, 9)
        Me.btn_xem.Name = "btn_xem"
        Me.btn_xem.Size = New System.Drawing.Size(84, 36)
        Me.btn_xem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_xem.TabIndex = 33
        Me.btn_xem.Text = "Xem"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InHóaĐơnToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(132, 26)
        '
        'InHóaĐơnToolStripMenuItem
        '
        Me.InHóaĐơnToolStripMenuItem.Name = "InHóaĐơnToolStripMenuItem"
        Me.InHóaĐơnToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.InHóaĐơnToolStripMenuItem.Text = "In hóa đơn"
        '
        'cbngonngu
        '
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbngonngu.FormattingEnabled = True
        Me.cbngonngu.ItemHeight = 17
        Me.cbngonngu.Location = New System.Drawing.Point(25, 20)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(112, 23)
        Me.cbngonngu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbngonngu.TabIndex = 171
        Me.cbngonngu.WatermarkText = "Mẫu hóa đơn"
        '
        'frmchitiet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(1131, 682)
        Me.Controls.Add(Me.GroupPanel3)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmchitiet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thông tin chi tiết"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txt_tong_tien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtvalue As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbb_chon As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents _mathuephong As DevComponents.Editors.ComboItem
    Friend WithEvents _malohang As DevComponents.Editors.ComboItem
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_xem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents cbbthuephong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents itemthanhtoan As DevComponents.Editors.ComboItem
    Friend WithEvents itemdichvu As DevComponents.Editors.ComboItem
    Friend WithEvents cbcongno As DevComponents.Editors.ComboItem
    Friend WithEvents txtmadatphong As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents itembill As DevComponents.Editors.ComboItem
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txt_tong_tien As DevComponents.Editors.DoubleInput
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnthanhtoan As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InHóaĐơnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbngonngu As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
