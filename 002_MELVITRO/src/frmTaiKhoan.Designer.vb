<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaiKhoan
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
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaiKhoan))
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.btnedt = New DevComponents.DotNetBar.ButtonX()
        Me.btnsua = New DevComponents.DotNetBar.ButtonX()
        Me.cbtennhom = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtpass2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtpass1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthoten = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txttk = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvtk = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.taikhoannd = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tennguoidung = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.cbbmanhom = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.GroupPanel5.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dgvtk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel5
        '
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.btnthoat)
        Me.GroupPanel5.Controls.Add(Me.btnedt)
        Me.GroupPanel5.Controls.Add(Me.btnsua)
        Me.GroupPanel5.Controls.Add(Me.cbtennhom)
        Me.GroupPanel5.Controls.Add(Me.txtpass2)
        Me.GroupPanel5.Controls.Add(Me.txtpass1)
        Me.GroupPanel5.Controls.Add(Me.txthoten)
        Me.GroupPanel5.Controls.Add(Me.txttk)
        Me.GroupPanel5.Controls.Add(Me.LabelX5)
        Me.GroupPanel5.Controls.Add(Me.LabelX4)
        Me.GroupPanel5.Controls.Add(Me.LabelX3)
        Me.GroupPanel5.Controls.Add(Me.LabelX2)
        Me.GroupPanel5.Controls.Add(Me.LabelX1)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel5.DrawTitleBox = False
        Me.GroupPanel5.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(987, 129)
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
        Me.GroupPanel5.TabIndex = 20
        Me.GroupPanel5.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(563, 78)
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
        Me.btnedt.Image = My.Resources.Resources.add
        Me.btnedt.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnedt.Location = New System.Drawing.Point(353, 78)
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
        Me.btnsua.Image = My.Resources.Resources.edit
        Me.btnsua.Location = New System.Drawing.Point(460, 78)
        Me.btnsua.Name = "btnsua"
        Me.btnsua.Size = New System.Drawing.Size(92, 38)
        Me.btnsua.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnsua.TabIndex = 129
        Me.btnsua.Text = "Sửa"
        '
        'cbtennhom
        '
        Me.cbtennhom.DisplayMember = "Text"
        Me.cbtennhom.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbtennhom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtennhom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbtennhom.FormattingEnabled = True
        Me.cbtennhom.ItemHeight = 17
        Me.cbtennhom.Location = New System.Drawing.Point(157, 64)
        Me.cbtennhom.Name = "cbtennhom"
        Me.cbtennhom.Size = New System.Drawing.Size(156, 23)
        Me.cbtennhom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbtennhom.TabIndex = 128
        '
        'txtpass2
        '
        '
        '
        '
        Me.txtpass2.Border.Class = "TextBoxBorder"
        Me.txtpass2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtpass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtpass2.Location = New System.Drawing.Point(444, 36)
        Me.txtpass2.Name = "txtpass2"
        Me.txtpass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpass2.Size = New System.Drawing.Size(156, 23)
        Me.txtpass2.TabIndex = 86
        '
        'txtpass1
        '
        '
        '
        '
        Me.txtpass1.Border.Class = "TextBoxBorder"
        Me.txtpass1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtpass1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtpass1.Location = New System.Drawing.Point(444, 7)
        Me.txtpass1.Name = "txtpass1"
        Me.txtpass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpass1.Size = New System.Drawing.Size(156, 23)
        Me.txtpass1.TabIndex = 85
        '
        'txthoten
        '
        '
        '
        '
        Me.txthoten.Border.Class = "TextBoxBorder"
        Me.txthoten.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthoten.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txthoten.Location = New System.Drawing.Point(157, 36)
        Me.txthoten.Name = "txthoten"
        Me.txthoten.Size = New System.Drawing.Size(156, 23)
        Me.txthoten.TabIndex = 84
        '
        'txttk
        '
        '
        '
        '
        Me.txttk.Border.Class = "TextBoxBorder"
        Me.txttk.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttk.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttk.Location = New System.Drawing.Point(157, 7)
        Me.txttk.Name = "txttk"
        Me.txttk.Size = New System.Drawing.Size(156, 23)
        Me.txttk.TabIndex = 83
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(319, 40)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(118, 19)
        Me.LabelX5.TabIndex = 15
        Me.LabelX5.Text = "Nhập lại"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(319, 11)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(119, 19)
        Me.LabelX4.TabIndex = 14
        Me.LabelX4.Text = "Mật khẩu"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(11, 66)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(140, 19)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "Nhóm người dùng"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(11, 40)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(140, 19)
        Me.LabelX2.TabIndex = 12
        Me.LabelX2.Text = "Họ tên"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(11, 11)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(140, 19)
        Me.LabelX1.TabIndex = 11
        Me.LabelX1.Text = "Tài khoản"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.dgvtk)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 129)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(987, 392)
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
        Me.GroupPanel1.TabIndex = 21
        Me.GroupPanel1.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        '
        'dgvtk
        '
        Me.dgvtk.AllowUserToAddRows = False
        Me.dgvtk.AllowUserToDeleteRows = False
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvtk.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvtk.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvtk.BackgroundColor = System.Drawing.Color.White
        Me.dgvtk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvtk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvtk.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.taikhoannd, Me.tennguoidung, Me.cbbmanhom})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvtk.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgvtk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvtk.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvtk.Location = New System.Drawing.Point(0, 0)
        Me.dgvtk.MultiSelect = False
        Me.dgvtk.Name = "dgvtk"
        Me.dgvtk.ReadOnly = True
        Me.dgvtk.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvtk.RowTemplate.Height = 30
        Me.dgvtk.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvtk.Size = New System.Drawing.Size(985, 390)
        Me.dgvtk.TabIndex = 2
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
        'taikhoannd
        '
        Me.taikhoannd.HeaderText = "Tài khoản"
        Me.taikhoannd.Name = "taikhoannd"
        Me.taikhoannd.ReadOnly = True
        Me.taikhoannd.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'tennguoidung
        '
        Me.tennguoidung.HeaderText = "Tên người dùng"
        Me.tennguoidung.Name = "tennguoidung"
        Me.tennguoidung.ReadOnly = True
        Me.tennguoidung.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'cbbmanhom
        '
        Me.cbbmanhom.DropDownHeight = 106
        Me.cbbmanhom.DropDownWidth = 121
        Me.cbbmanhom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbbmanhom.HeaderText = "Tên nhóm"
        Me.cbbmanhom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbbmanhom.IntegralHeight = False
        Me.cbbmanhom.ItemHeight = 15
        Me.cbbmanhom.Name = "cbbmanhom"
        Me.cbbmanhom.ReadOnly = True
        Me.cbbmanhom.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'frmTaiKhoan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(987, 521)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel5)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTaiKhoan"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tài khoản người dùng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.dgvtk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dgvtk As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents txtpass2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtpass1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txthoten As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txttk As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbtennhom As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnedt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnsua As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents taikhoannd As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents tennguoidung As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents cbbmanhom As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
End Class
