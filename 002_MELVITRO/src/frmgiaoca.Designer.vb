<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgiaoca
    Inherits System.Windows.Forms.Form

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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmgiaoca))
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtnvgiao = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtpassnvgiao = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtpassnvnhan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btngiaoca = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbnvnhan = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtsotien = New DevComponents.Editors.DoubleInput()
        Me.txtquy = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckinhoadon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtcon = New DevComponents.Editors.IntegerInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.dgv_bc_ton_kho = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.bctonkho = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.dgvquy = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tinhtrangphong = New DevComponents.DotNetBar.SuperTabItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.GroupPanel5.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtquy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel7.SuspendLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.dgv_bc_ton_kho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.dgvquy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReflectionLabel1
        '
        '
        '
        '
        Me.ReflectionLabel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionLabel1.BackgroundStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReflectionLabel1.Font = New System.Drawing.Font("Times New Roman", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflectionLabel1.Location = New System.Drawing.Point(31, 14)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(223, 37)
        Me.ReflectionLabel1.TabIndex = 11
        Me.ReflectionLabel1.Text = "<b>Nhân viên giao  ca</b><font color=""#17365D""></font>"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(139, 19)
        Me.LabelX1.TabIndex = 12
        Me.LabelX1.Text = "Nhân viên giao ca"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtnvgiao
        '
        '
        '
        '
        Me.txtnvgiao.Border.Class = "TextBoxBorder"
        Me.txtnvgiao.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnvgiao.Location = New System.Drawing.Point(143, 9)
        Me.txtnvgiao.Name = "txtnvgiao"
        Me.txtnvgiao.ReadOnly = True
        Me.txtnvgiao.Size = New System.Drawing.Size(134, 23)
        Me.txtnvgiao.TabIndex = 13
        '
        'txtpassnvgiao
        '
        '
        '
        '
        Me.txtpassnvgiao.Border.Class = "TextBoxBorder"
        Me.txtpassnvgiao.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtpassnvgiao.Location = New System.Drawing.Point(143, 41)
        Me.txtpassnvgiao.Name = "txtpassnvgiao"
        Me.txtpassnvgiao.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassnvgiao.Size = New System.Drawing.Size(134, 23)
        Me.txtpassnvgiao.TabIndex = 15
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 42)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(135, 19)
        Me.LabelX2.TabIndex = 14
        Me.LabelX2.Text = "Mật khẩu"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Red
        Me.LabelX3.Location = New System.Drawing.Point(16, 191)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(135, 19)
        Me.LabelX3.TabIndex = 16
        Me.LabelX3.Text = "Số tiền giao ca"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(3, 12)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(139, 19)
        Me.LabelX4.TabIndex = 12
        Me.LabelX4.Text = "Nhân viên nhận"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(3, 42)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(135, 19)
        Me.LabelX5.TabIndex = 14
        Me.LabelX5.Text = "Mật khẩu"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtpassnvnhan
        '
        '
        '
        '
        Me.txtpassnvnhan.Border.Class = "TextBoxBorder"
        Me.txtpassnvnhan.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtpassnvnhan.Location = New System.Drawing.Point(143, 41)
        Me.txtpassnvnhan.Name = "txtpassnvnhan"
        Me.txtpassnvnhan.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassnvnhan.Size = New System.Drawing.Size(134, 23)
        Me.txtpassnvnhan.TabIndex = 18
        '
        'btngiaoca
        '
        Me.btngiaoca.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btngiaoca.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btngiaoca.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btngiaoca.Image = My.Resources.Resources.save
        Me.btngiaoca.Location = New System.Drawing.Point(57, 346)
        Me.btngiaoca.Name = "btngiaoca"
        Me.btngiaoca.Size = New System.Drawing.Size(101, 36)
        Me.btngiaoca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btngiaoca.TabIndex = 19
        Me.btngiaoca.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(164, 346)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 20
        Me.btnthoat.Text = "Thoát"
        '
        'GroupPanel5
        '
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.LabelX1)
        Me.GroupPanel5.Controls.Add(Me.txtnvgiao)
        Me.GroupPanel5.Controls.Add(Me.LabelX2)
        Me.GroupPanel5.Controls.Add(Me.txtpassnvgiao)
        Me.GroupPanel5.DrawTitleBox = False
        Me.GroupPanel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.GroupPanel5.Location = New System.Drawing.Point(12, 57)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(291, 94)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BackColor2 = System.Drawing.Color.Transparent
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
        Me.GroupPanel5.TabIndex = 161
        Me.GroupPanel5.Text = "Nhân viên giao ca"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.cbbnvnhan)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.txtpassnvnhan)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(12, 248)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(291, 94)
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
        Me.GroupPanel1.TabIndex = 162
        Me.GroupPanel1.Text = "Nhân viên nhận ca"
        '
        'cbbnvnhan
        '
        Me.cbbnvnhan.AutoCompleteMode = Global.System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbbnvnhan.AutoCompleteSource = Global.System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbbnvnhan.DisplayMember = "Text"
        Me.cbbnvnhan.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbnvnhan.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbnvnhan.FormattingEnabled = True
        Me.cbbnvnhan.ItemHeight = 17
        Me.cbbnvnhan.Location = New System.Drawing.Point(143, 12)
        Me.cbbnvnhan.Margin = New System.Windows.Forms.Padding(2)
        Me.cbbnvnhan.Name = "cbbnvnhan"
        Me.cbbnvnhan.Size = New System.Drawing.Size(136, 23)
        Me.cbbnvnhan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnvnhan.TabIndex = 17
        Me.cbbnvnhan.WatermarkText = "Chọn Tài Khoản"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.txtsotien)
        Me.GroupPanel2.Controls.Add(Me.txtquy)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel7)
        Me.GroupPanel2.Controls.Add(Me.LabelX7)
        Me.GroupPanel2.Controls.Add(Me.txtcon)
        Me.GroupPanel2.Controls.Add(Me.LabelX6)
        Me.GroupPanel2.Controls.Add(Me.tb)
        Me.GroupPanel2.Controls.Add(Me.ReflectionLabel1)
        Me.GroupPanel2.Controls.Add(Me.LabelX3)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel1)
        Me.GroupPanel2.Controls.Add(Me.btnthoat)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel2.Controls.Add(Me.btngiaoca)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel2.DrawTitleBox = False
        Me.GroupPanel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(317, 458)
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
        Me.GroupPanel2.TabIndex = 163
        '
        'txtsotien
        '
        '
        '
        '
        Me.txtsotien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsotien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsotien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsotien.DisplayFormat = "#,### đ"
        Me.txtsotien.Increment = 1.0R
        Me.txtsotien.Location = New System.Drawing.Point(156, 191)
        Me.txtsotien.Name = "txtsotien"
        Me.txtsotien.Size = New System.Drawing.Size(135, 23)
        Me.txtsotien.TabIndex = 16
        Me.txtsotien.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtsotien.WatermarkText = "đ"
        '
        'txtquy
        '
        '
        '
        '
        Me.txtquy.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtquy.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtquy.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtquy.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtquy.DisplayFormat = "#,### đ"
        Me.txtquy.Increment = 1.0R
        Me.txtquy.IsInputReadOnly = True
        Me.txtquy.Location = New System.Drawing.Point(156, 160)
        Me.txtquy.Name = "txtquy"
        Me.txtquy.Size = New System.Drawing.Size(135, 23)
        Me.txtquy.TabIndex = 169
        Me.txtquy.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtquy.WatermarkText = "đ"
        '
        'GroupPanel7
        '
        Me.GroupPanel7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.cbngonngu)
        Me.GroupPanel7.Controls.Add(Me.txtsoban)
        Me.GroupPanel7.Controls.Add(Me.LabelX11)
        Me.GroupPanel7.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel7.Controls.Add(Me.ckinhoadon)
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel7.DrawTitleBox = False
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 370)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(315, 86)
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
        Me.GroupPanel7.TabIndex = 168
        Me.GroupPanel7.Text = "Thiết lập in hóa đơn"
        Me.GroupPanel7.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Left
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
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX7.Location = New System.Drawing.Point(16, 221)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(135, 19)
        Me.LabelX7.TabIndex = 166
        Me.LabelX7.Text = "Còn"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtcon
        '
        '
        '
        '
        Me.txtcon.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtcon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtcon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtcon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtcon.DisplayFormat = "#,### đ"
        Me.txtcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtcon.Increment = 3
        Me.txtcon.InputMouseWheelEnabled = False
        Me.txtcon.IsInputReadOnly = True
        Me.txtcon.Location = New System.Drawing.Point(156, 219)
        Me.txtcon.MouseWheelValueChangeEnabled = False
        Me.txtcon.Name = "txtcon"
        Me.txtcon.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtcon.Size = New System.Drawing.Size(134, 23)
        Me.txtcon.TabIndex = 167
        Me.txtcon.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtcon.WatermarkText = "đ"
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX6.Location = New System.Drawing.Point(16, 160)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(135, 19)
        Me.LabelX6.TabIndex = 164
        Me.LabelX6.Text = "Quỹ NV giữ"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'tb
        '
        '
        '
        '
        Me.tb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.tb.ForeColor = System.Drawing.Color.Red
        Me.tb.Location = New System.Drawing.Point(3, 388)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(300, 29)
        Me.tb.TabIndex = 163
        Me.tb.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SuperTabControl1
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
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(317, 0)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(405, 458)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.SuperTabControl1.TabIndex = 164
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.bctonkho, Me.tinhtrangphong})
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.dgv_bc_ton_kho)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(405, 458)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.bctonkho
        '
        'dgv_bc_ton_kho
        '
        Me.dgv_bc_ton_kho.AllowUserToAddRows = False
        Me.dgv_bc_ton_kho.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgv_bc_ton_kho.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv_bc_ton_kho.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_bc_ton_kho.BackgroundColor = System.Drawing.Color.White
        Me.dgv_bc_ton_kho.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_bc_ton_kho.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv_bc_ton_kho.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_bc_ton_kho.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgv_bc_ton_kho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_bc_ton_kho.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv_bc_ton_kho.Location = New System.Drawing.Point(0, 0)
        Me.dgv_bc_ton_kho.Margin = New System.Windows.Forms.Padding(0)
        Me.dgv_bc_ton_kho.MultiSelect = False
        Me.dgv_bc_ton_kho.Name = "dgv_bc_ton_kho"
        Me.dgv_bc_ton_kho.ReadOnly = True
        Me.dgv_bc_ton_kho.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv_bc_ton_kho.RowTemplate.Height = 30
        Me.dgv_bc_ton_kho.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_bc_ton_kho.Size = New System.Drawing.Size(405, 458)
        Me.dgv_bc_ton_kho.TabIndex = 191
        '
        'bctonkho
        '
        Me.bctonkho.AttachedControl = Me.SuperTabControlPanel1
        Me.bctonkho.GlobalItem = False
        Me.bctonkho.Name = "bctonkho"
        Me.bctonkho.Text = "Tồn kho"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.btnxuatexcel)
        Me.SuperTabControlPanel3.Controls.Add(Me.dgvquy)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(405, 433)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem1
        '
        'btnxuatexcel
        '
        Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxuatexcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxuatexcel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnxuatexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxuatexcel.Image = My.Resources.Resources.Excel
        Me.btnxuatexcel.Location = New System.Drawing.Point(266, 384)
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.Size = New System.Drawing.Size(127, 36)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.TabIndex = 42
        Me.btnxuatexcel.Text = "Xuất excel"
        '
        'dgvquy
        '
        Me.dgvquy.AllowUserToAddRows = False
        Me.dgvquy.AllowUserToDeleteRows = False
        Me.dgvquy.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvquy.BackgroundColor = System.Drawing.Color.White
        Me.dgvquy.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvquy.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvquy.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvquy.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvquy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvquy.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvquy.Location = New System.Drawing.Point(0, 0)
        Me.dgvquy.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvquy.MultiSelect = False
        Me.dgvquy.Name = "dgvquy"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvquy.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvquy.RowHeadersWidth = 60
        Me.dgvquy.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvquy.RowTemplate.Height = 30
        Me.dgvquy.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvquy.Size = New System.Drawing.Size(405, 433)
        Me.dgvquy.TabIndex = 12
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Quỹ"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(405, 458)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.tinhtrangphong
        '
        'tinhtrangphong
        '
        Me.tinhtrangphong.AttachedControl = Me.SuperTabControlPanel2
        Me.tinhtrangphong.GlobalItem = False
        Me.tinhtrangphong.Name = "tinhtrangphong"
        Me.tinhtrangphong.Text = "Trạng thái phòng hiện tại"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Lưu và gửi mail"
        '
        'frmgiaoca
        '
        Me.AcceptButton = Me.btngiaoca
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(722, 458)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.GroupPanel2)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmgiaoca"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giao ca"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtquy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel7.PerformLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.dgv_bc_ton_kho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.dgvquy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtnvgiao As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtpassnvgiao As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtpassnvnhan As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btngiaoca As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents tb As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bctonkho As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tinhtrangphong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtcon As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbngonngu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtsoban As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ckxemtruoc As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckinhoadon As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtquy As DevComponents.Editors.DoubleInput
    Friend WithEvents txtsotien As DevComponents.Editors.DoubleInput
    Friend WithEvents dgvquy As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbnvnhan As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dgv_bc_ton_kho As DevComponents.DotNetBar.Controls.DataGridViewX
End Class
