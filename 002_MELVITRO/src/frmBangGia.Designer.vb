Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBangGia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBangGia))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cbbmaloaiphong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbphuthuphantram = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.nudgiotraphong = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cbphuthunghigio = New System.Windows.Forms.CheckBox()
        Me.cbmocchotnghidem = New System.Windows.Forms.CheckBox()
        Me.grb_moc_nghi_dem = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.nudchotdemketthuc = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudchotdembatdau = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbcamnghigio = New System.Windows.Forms.CheckBox()
        Me.grb_cam_nghi_gio = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.nudcamnghigioketthuc = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.nudgiocamnghibatdau = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.rbcamnghitrung = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.rbcamnghinhan = New System.Windows.Forms.RadioButton()
        Me.rbcamnghitra = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtthuthem = New DevComponents.Editors.IntegerInput()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.nudvaotruoc = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudvaosau = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtnghithang = New DevComponents.Editors.IntegerInput()
        Me.txtnghituan = New DevComponents.Editors.IntegerInput()
        Me.txtnghingay = New DevComponents.Editors.IntegerInput()
        Me.txtnghidem = New DevComponents.Editors.IntegerInput()
        Me.nudmocchotngay = New System.Windows.Forms.NumericUpDown()
        Me.nudthoigian1dem = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbchotngay = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgv_tien = New System.Windows.Forms.DataGridView()
        Me.hgio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tiengio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hdemsom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tiendemsom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hdemmuon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tiendemmuon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hngaysom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tienngaysom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hngaymuon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tienngaymuon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.nudgiotraphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb_moc_nghi_dem.SuspendLayout()
        CType(Me.nudchotdemketthuc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudchotdembatdau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb_cam_nghi_gio.SuspendLayout()
        CType(Me.nudcamnghigioketthuc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudgiocamnghibatdau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtthuthem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudvaotruoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudvaosau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnghithang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnghituan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnghingay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnghidem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudmocchotngay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudthoigian1dem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.dgv_tien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.Label19)
        Me.GroupPanel1.Controls.Add(Me.Label18)
        Me.GroupPanel1.Controls.Add(Me.cbbmaloaiphong)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1370, 40)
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
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Firebrick
        Me.Label19.Location = New System.Drawing.Point(500, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(175, 17)
        Me.Label19.TabIndex = 132
        Me.Label19.Text = "Đơn vị tiền * 1000 VNĐ"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(392, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 17)
        Me.Label18.TabIndex = 131
        Me.Label18.Text = "Lưu ý :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbbmaloaiphong
        '
        Me.cbbmaloaiphong.DisplayMember = "Text"
        Me.cbbmaloaiphong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaloaiphong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaloaiphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaloaiphong.FormattingEnabled = True
        Me.cbbmaloaiphong.ItemHeight = 17
        Me.cbbmaloaiphong.Location = New System.Drawing.Point(131, 9)
        Me.cbbmaloaiphong.Name = "cbbmaloaiphong"
        Me.cbbmaloaiphong.Size = New System.Drawing.Size(255, 23)
        Me.cbbmaloaiphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaloaiphong.TabIndex = 130
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(113, 19)
        Me.LabelX1.TabIndex = 12
        Me.LabelX1.Text = "Chọn loại phòng"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.ckbphuthuphantram)
        Me.GroupPanel2.Controls.Add(Me.Label25)
        Me.GroupPanel2.Controls.Add(Me.Label24)
        Me.GroupPanel2.Controls.Add(Me.nudgiotraphong)
        Me.GroupPanel2.Controls.Add(Me.Label23)
        Me.GroupPanel2.Controls.Add(Me.cbphuthunghigio)
        Me.GroupPanel2.Controls.Add(Me.cbmocchotnghidem)
        Me.GroupPanel2.Controls.Add(Me.grb_moc_nghi_dem)
        Me.GroupPanel2.Controls.Add(Me.cbcamnghigio)
        Me.GroupPanel2.Controls.Add(Me.grb_cam_nghi_gio)
        Me.GroupPanel2.Controls.Add(Me.GroupBox1)
        Me.GroupPanel2.Controls.Add(Me.txtnghithang)
        Me.GroupPanel2.Controls.Add(Me.txtnghituan)
        Me.GroupPanel2.Controls.Add(Me.txtnghingay)
        Me.GroupPanel2.Controls.Add(Me.txtnghidem)
        Me.GroupPanel2.Controls.Add(Me.nudmocchotngay)
        Me.GroupPanel2.Controls.Add(Me.nudthoigian1dem)
        Me.GroupPanel2.Controls.Add(Me.Label16)
        Me.GroupPanel2.Controls.Add(Me.Label17)
        Me.GroupPanel2.Controls.Add(Me.Label15)
        Me.GroupPanel2.Controls.Add(Me.cbchotngay)
        Me.GroupPanel2.Controls.Add(Me.Label6)
        Me.GroupPanel2.Controls.Add(Me.Label5)
        Me.GroupPanel2.Controls.Add(Me.Label4)
        Me.GroupPanel2.Controls.Add(Me.Label3)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel2.Location = New System.Drawing.Point(0, 40)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(242, 710)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.Transparent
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
        Me.GroupPanel2.TabIndex = 1
        '
        'ckbphuthuphantram
        '
        Me.ckbphuthuphantram.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ckbphuthuphantram.Location = New System.Drawing.Point(43, 423)
        Me.ckbphuthuphantram.Name = "ckbphuthuphantram"
        Me.ckbphuthuphantram.Size = New System.Drawing.Size(190, 21)
        Me.ckbphuthuphantram.TabIndex = 103
        Me.ckbphuthuphantram.Text = "Phụ thu nghỉ ngày theo %"
        Me.ckbphuthuphantram.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckbphuthuphantram.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label25.Location = New System.Drawing.Point(107, 394)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 15)
        Me.Label25.TabIndex = 102
        Me.Label25.Text = "Đến"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label24.Location = New System.Drawing.Point(3, 394)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 15)
        Me.Label24.TabIndex = 101
        Me.Label24.Text = "Từ"
        '
        'nudgiotraphong
        '
        Me.nudgiotraphong.Location = New System.Drawing.Point(170, 391)
        Me.nudgiotraphong.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudgiotraphong.Name = "nudgiotraphong"
        Me.nudgiotraphong.Size = New System.Drawing.Size(38, 23)
        Me.nudgiotraphong.TabIndex = 100
        Me.nudgiotraphong.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label23.Location = New System.Drawing.Point(209, 393)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 15)
        Me.Label23.TabIndex = 99
        Me.Label23.Text = "h"
        '
        'cbphuthunghigio
        '
        Me.cbphuthunghigio.AutoSize = True
        Me.cbphuthunghigio.Checked = True
        Me.cbphuthunghigio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbphuthunghigio.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cbphuthunghigio.Location = New System.Drawing.Point(16, 450)
        Me.cbphuthunghigio.Name = "cbphuthunghigio"
        Me.cbphuthunghigio.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbphuthunghigio.Size = New System.Drawing.Size(135, 21)
        Me.cbphuthunghigio.TabIndex = 98
        Me.cbphuthunghigio.Text = "Phụ thu nghỉ giờ"
        Me.cbphuthunghigio.UseVisualStyleBackColor = True
        '
        'cbmocchotnghidem
        '
        Me.cbmocchotnghidem.AutoSize = True
        Me.cbmocchotnghidem.Checked = True
        Me.cbmocchotnghidem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbmocchotnghidem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cbmocchotnghidem.Location = New System.Drawing.Point(16, 274)
        Me.cbmocchotnghidem.Name = "cbmocchotnghidem"
        Me.cbmocchotnghidem.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbmocchotnghidem.Size = New System.Drawing.Size(151, 21)
        Me.cbmocchotnghidem.TabIndex = 97
        Me.cbmocchotnghidem.Text = "Mốc chốt nghỉ đêm"
        Me.cbmocchotnghidem.UseVisualStyleBackColor = True
        '
        'grb_moc_nghi_dem
        '
        Me.grb_moc_nghi_dem.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grb_moc_nghi_dem.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grb_moc_nghi_dem.Controls.Add(Me.nudchotdemketthuc)
        Me.grb_moc_nghi_dem.Controls.Add(Me.Label10)
        Me.grb_moc_nghi_dem.Controls.Add(Me.nudchotdembatdau)
        Me.grb_moc_nghi_dem.Controls.Add(Me.Label9)
        Me.grb_moc_nghi_dem.Controls.Add(Me.Label12)
        Me.grb_moc_nghi_dem.Controls.Add(Me.Label11)
        Me.grb_moc_nghi_dem.Location = New System.Drawing.Point(3, 284)
        Me.grb_moc_nghi_dem.Name = "grb_moc_nghi_dem"
        Me.grb_moc_nghi_dem.Size = New System.Drawing.Size(234, 42)
        '
        '
        '
        Me.grb_moc_nghi_dem.Style.BackColor = System.Drawing.Color.Transparent
        Me.grb_moc_nghi_dem.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grb_moc_nghi_dem.Style.BackColorGradientAngle = 90
        Me.grb_moc_nghi_dem.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grb_moc_nghi_dem.Style.BorderBottomWidth = 1
        Me.grb_moc_nghi_dem.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grb_moc_nghi_dem.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grb_moc_nghi_dem.Style.BorderLeftWidth = 1
        Me.grb_moc_nghi_dem.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grb_moc_nghi_dem.Style.BorderRightWidth = 1
        Me.grb_moc_nghi_dem.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grb_moc_nghi_dem.Style.BorderTopWidth = 1
        Me.grb_moc_nghi_dem.Style.CornerDiameter = 4
        Me.grb_moc_nghi_dem.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grb_moc_nghi_dem.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grb_moc_nghi_dem.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grb_moc_nghi_dem.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grb_moc_nghi_dem.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grb_moc_nghi_dem.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grb_moc_nghi_dem.TabIndex = 96
        '
        'nudchotdemketthuc
        '
        Me.nudchotdemketthuc.Location = New System.Drawing.Point(166, 12)
        Me.nudchotdemketthuc.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudchotdemketthuc.Name = "nudchotdemketthuc"
        Me.nudchotdemketthuc.Size = New System.Drawing.Size(38, 23)
        Me.nudchotdemketthuc.TabIndex = 36
        Me.nudchotdemketthuc.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(-1, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 15)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Từ"
        '
        'nudchotdembatdau
        '
        Me.nudchotdembatdau.Location = New System.Drawing.Point(46, 12)
        Me.nudchotdembatdau.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudchotdembatdau.Name = "nudchotdembatdau"
        Me.nudchotdembatdau.Size = New System.Drawing.Size(38, 23)
        Me.nudchotdembatdau.TabIndex = 35
        Me.nudchotdembatdau.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(103, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 15)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Đến"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(205, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 15)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "h"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(88, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 15)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "h"
        '
        'cbcamnghigio
        '
        Me.cbcamnghigio.AutoSize = True
        Me.cbcamnghigio.Checked = True
        Me.cbcamnghigio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbcamnghigio.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cbcamnghigio.Location = New System.Drawing.Point(12, 129)
        Me.cbcamnghigio.Name = "cbcamnghigio"
        Me.cbcamnghigio.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbcamnghigio.Size = New System.Drawing.Size(114, 21)
        Me.cbcamnghigio.TabIndex = 95
        Me.cbcamnghigio.Text = "Cấm nghỉ giờ"
        Me.cbcamnghigio.UseVisualStyleBackColor = True
        '
        'grb_cam_nghi_gio
        '
        Me.grb_cam_nghi_gio.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grb_cam_nghi_gio.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grb_cam_nghi_gio.Controls.Add(Me.nudcamnghigioketthuc)
        Me.grb_cam_nghi_gio.Controls.Add(Me.Label7)
        Me.grb_cam_nghi_gio.Controls.Add(Me.nudgiocamnghibatdau)
        Me.grb_cam_nghi_gio.Controls.Add(Me.Label8)
        Me.grb_cam_nghi_gio.Controls.Add(Me.Label14)
        Me.grb_cam_nghi_gio.Controls.Add(Me.rbcamnghitrung)
        Me.grb_cam_nghi_gio.Controls.Add(Me.Label13)
        Me.grb_cam_nghi_gio.Controls.Add(Me.rbcamnghinhan)
        Me.grb_cam_nghi_gio.Controls.Add(Me.rbcamnghitra)
        Me.grb_cam_nghi_gio.Location = New System.Drawing.Point(3, 139)
        Me.grb_cam_nghi_gio.Name = "grb_cam_nghi_gio"
        Me.grb_cam_nghi_gio.Size = New System.Drawing.Size(234, 114)
        '
        '
        '
        Me.grb_cam_nghi_gio.Style.BackColor = System.Drawing.Color.Transparent
        Me.grb_cam_nghi_gio.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grb_cam_nghi_gio.Style.BackColorGradientAngle = 90
        Me.grb_cam_nghi_gio.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grb_cam_nghi_gio.Style.BorderBottomWidth = 1
        Me.grb_cam_nghi_gio.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grb_cam_nghi_gio.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grb_cam_nghi_gio.Style.BorderLeftWidth = 1
        Me.grb_cam_nghi_gio.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grb_cam_nghi_gio.Style.BorderRightWidth = 1
        Me.grb_cam_nghi_gio.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grb_cam_nghi_gio.Style.BorderTopWidth = 1
        Me.grb_cam_nghi_gio.Style.CornerDiameter = 4
        Me.grb_cam_nghi_gio.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grb_cam_nghi_gio.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grb_cam_nghi_gio.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grb_cam_nghi_gio.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grb_cam_nghi_gio.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grb_cam_nghi_gio.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grb_cam_nghi_gio.TabIndex = 94
        '
        'nudcamnghigioketthuc
        '
        Me.nudcamnghigioketthuc.Location = New System.Drawing.Point(172, 12)
        Me.nudcamnghigioketthuc.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudcamnghigioketthuc.Name = "nudcamnghigioketthuc"
        Me.nudcamnghigioketthuc.Size = New System.Drawing.Size(38, 23)
        Me.nudcamnghigioketthuc.TabIndex = 28
        Me.nudcamnghigioketthuc.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(3, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 15)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Từ"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudgiocamnghibatdau
        '
        Me.nudgiocamnghibatdau.Location = New System.Drawing.Point(57, 11)
        Me.nudgiocamnghibatdau.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudgiocamnghibatdau.Name = "nudgiocamnghibatdau"
        Me.nudgiocamnghibatdau.Size = New System.Drawing.Size(38, 23)
        Me.nudgiocamnghibatdau.TabIndex = 1
        Me.nudgiocamnghibatdau.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(116, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Đến"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(209, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 15)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "h"
        '
        'rbcamnghitrung
        '
        Me.rbcamnghitrung.AutoSize = True
        Me.rbcamnghitrung.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbcamnghitrung.Location = New System.Drawing.Point(5, 37)
        Me.rbcamnghitrung.Name = "rbcamnghitrung"
        Me.rbcamnghitrung.Size = New System.Drawing.Size(122, 21)
        Me.rbcamnghitrung.TabIndex = 1
        Me.rbcamnghitrung.TabStop = True
        Me.rbcamnghitrung.Text = "Trùng thời gian"
        Me.rbcamnghitrung.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(95, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 15)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "h"
        '
        'rbcamnghinhan
        '
        Me.rbcamnghinhan.AutoSize = True
        Me.rbcamnghinhan.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbcamnghinhan.Location = New System.Drawing.Point(5, 60)
        Me.rbcamnghinhan.Name = "rbcamnghinhan"
        Me.rbcamnghinhan.Size = New System.Drawing.Size(224, 21)
        Me.rbcamnghinhan.TabIndex = 17
        Me.rbcamnghinhan.TabStop = True
        Me.rbcamnghinhan.Text = "Tính theo thời gian nhận phòng"
        Me.rbcamnghinhan.UseVisualStyleBackColor = True
        '
        'rbcamnghitra
        '
        Me.rbcamnghitra.AutoSize = True
        Me.rbcamnghitra.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbcamnghitra.Location = New System.Drawing.Point(5, 83)
        Me.rbcamnghitra.Name = "rbcamnghitra"
        Me.rbcamnghitra.Size = New System.Drawing.Size(209, 21)
        Me.rbcamnghitra.TabIndex = 18
        Me.rbcamnghitra.TabStop = True
        Me.rbcamnghitra.Text = "Tính theo thời gian trả phòng"
        Me.rbcamnghitra.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupBox1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox1.Controls.Add(Me.txtthuthem)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.nudvaotruoc)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.nudvaosau)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 462)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(234, 109)
        '
        '
        '
        Me.GroupBox1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupBox1.Style.BackColorGradientAngle = 90
        Me.GroupBox1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderBottomWidth = 1
        Me.GroupBox1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderLeftWidth = 1
        Me.GroupBox1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderRightWidth = 1
        Me.GroupBox1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderTopWidth = 1
        Me.GroupBox1.Style.CornerDiameter = 4
        Me.GroupBox1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBox1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox1.TabIndex = 93
        '
        'txtthuthem
        '
        '
        '
        '
        Me.txtthuthem.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthuthem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthuthem.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthuthem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthuthem.InputMouseWheelEnabled = False
        Me.txtthuthem.Location = New System.Drawing.Point(91, 77)
        Me.txtthuthem.MinValue = 0
        Me.txtthuthem.MouseWheelValueChangeEnabled = False
        Me.txtthuthem.Name = "txtthuthem"
        Me.txtthuthem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtthuthem.Size = New System.Drawing.Size(104, 23)
        Me.txtthuthem.TabIndex = 92
        Me.txtthuthem.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label21.Location = New System.Drawing.Point(5, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 15)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Vào sau"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(3, 82)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(82, 15)
        Me.Label22.TabIndex = 91
        Me.Label22.Text = "Thu thêm"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.Location = New System.Drawing.Point(5, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 15)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Vào trước"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudvaotruoc
        '
        Me.nudvaotruoc.Location = New System.Drawing.Point(91, 44)
        Me.nudvaotruoc.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudvaotruoc.Name = "nudvaotruoc"
        Me.nudvaotruoc.Size = New System.Drawing.Size(38, 23)
        Me.nudvaotruoc.TabIndex = 28
        Me.nudvaotruoc.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(135, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 15)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "h tối"
        '
        'nudvaosau
        '
        Me.nudvaosau.Location = New System.Drawing.Point(91, 15)
        Me.nudvaosau.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudvaosau.Name = "nudvaosau"
        Me.nudvaosau.Size = New System.Drawing.Size(38, 23)
        Me.nudvaosau.TabIndex = 1
        Me.nudvaosau.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(135, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 15)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "h sáng"
        '
        'txtnghithang
        '
        '
        '
        '
        Me.txtnghithang.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnghithang.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnghithang.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnghithang.DisplayFormat = "#,###"
        Me.txtnghithang.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnghithang.InputMouseWheelEnabled = False
        Me.txtnghithang.Location = New System.Drawing.Point(120, 90)
        Me.txtnghithang.MaxValue = 999999999
        Me.txtnghithang.MinValue = 0
        Me.txtnghithang.MouseWheelValueChangeEnabled = False
        Me.txtnghithang.Name = "txtnghithang"
        Me.txtnghithang.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtnghithang.Size = New System.Drawing.Size(104, 23)
        Me.txtnghithang.TabIndex = 90
        Me.txtnghithang.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        '
        'txtnghituan
        '
        '
        '
        '
        Me.txtnghituan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnghituan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnghituan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnghituan.DisplayFormat = "#,###"
        Me.txtnghituan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnghituan.InputMouseWheelEnabled = False
        Me.txtnghituan.Location = New System.Drawing.Point(120, 62)
        Me.txtnghituan.MaxValue = 999999999
        Me.txtnghituan.MinValue = 0
        Me.txtnghituan.MouseWheelValueChangeEnabled = False
        Me.txtnghituan.Name = "txtnghituan"
        Me.txtnghituan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtnghituan.Size = New System.Drawing.Size(104, 23)
        Me.txtnghituan.TabIndex = 89
        Me.txtnghituan.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        '
        'txtnghingay
        '
        '
        '
        '
        Me.txtnghingay.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnghingay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnghingay.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnghingay.DisplayFormat = "#,###"
        Me.txtnghingay.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnghingay.InputMouseWheelEnabled = False
        Me.txtnghingay.Location = New System.Drawing.Point(120, 35)
        Me.txtnghingay.MaxValue = 999999999
        Me.txtnghingay.MinValue = 0
        Me.txtnghingay.MouseWheelValueChangeEnabled = False
        Me.txtnghingay.Name = "txtnghingay"
        Me.txtnghingay.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtnghingay.Size = New System.Drawing.Size(104, 23)
        Me.txtnghingay.TabIndex = 88
        Me.txtnghingay.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        '
        'txtnghidem
        '
        '
        '
        '
        Me.txtnghidem.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnghidem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnghidem.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnghidem.DisplayFormat = "#,###"
        Me.txtnghidem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnghidem.InputMouseWheelEnabled = False
        Me.txtnghidem.Location = New System.Drawing.Point(120, 8)
        Me.txtnghidem.MaxValue = 999999999
        Me.txtnghidem.MinValue = 0
        Me.txtnghidem.MouseWheelValueChangeEnabled = False
        Me.txtnghidem.Name = "txtnghidem"
        Me.txtnghidem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtnghidem.Size = New System.Drawing.Size(104, 23)
        Me.txtnghidem.TabIndex = 87
        Me.txtnghidem.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        '
        'nudmocchotngay
        '
        Me.nudmocchotngay.Location = New System.Drawing.Point(50, 391)
        Me.nudmocchotngay.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudmocchotngay.Name = "nudmocchotngay"
        Me.nudmocchotngay.Size = New System.Drawing.Size(38, 23)
        Me.nudmocchotngay.TabIndex = 56
        Me.nudmocchotngay.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'nudthoigian1dem
        '
        Me.nudthoigian1dem.Location = New System.Drawing.Point(170, 332)
        Me.nudthoigian1dem.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudthoigian1dem.Name = "nudthoigian1dem"
        Me.nudthoigian1dem.Size = New System.Drawing.Size(38, 23)
        Me.nudthoigian1dem.TabIndex = 55
        Me.nudthoigian1dem.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(209, 335)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 15)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "h"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(11, 335)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(157, 15)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "Thời gian 1 đêm"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.Location = New System.Drawing.Point(91, 393)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 15)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "h"
        '
        'cbchotngay
        '
        Me.cbchotngay.Checked = True
        Me.cbchotngay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbchotngay.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cbchotngay.Location = New System.Drawing.Point(9, 364)
        Me.cbchotngay.Name = "cbchotngay"
        Me.cbchotngay.Size = New System.Drawing.Size(159, 21)
        Me.cbchotngay.TabIndex = 51
        Me.cbchotngay.Text = "Mốc chốt nghỉ ngày"
        Me.cbchotngay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbchotngay.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(12, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 15)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "Giá theo tháng"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(12, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 15)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Giá theo tuần"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(12, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 15)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Giá ngày đêm"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(12, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 15)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Giá qua đêm"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.dgv_tien)
        Me.GroupPanel3.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Location = New System.Drawing.Point(242, 40)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(1128, 710)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel3.TabIndex = 2
        '
        'dgv_tien
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgv_tien.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv_tien.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_tien.BackgroundColor = System.Drawing.Color.White
        Me.dgv_tien.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv_tien.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tien.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.hgio, Me.tiengio, Me.hdemsom, Me.tiendemsom, Me.hdemmuon, Me.tiendemmuon, Me.hngaysom, Me.tienngaysom, Me.hngaymuon, Me.tienngaymuon, Me.xoa})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_tien.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv_tien.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_tien.Location = New System.Drawing.Point(0, 0)
        Me.dgv_tien.MultiSelect = False
        Me.dgv_tien.Name = "dgv_tien"
        Me.dgv_tien.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_tien.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv_tien.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv_tien.RowTemplate.Height = 30
        Me.dgv_tien.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgv_tien.ShowCellErrors = False
        Me.dgv_tien.ShowRowErrors = False
        Me.dgv_tien.Size = New System.Drawing.Size(1128, 660)
        Me.dgv_tien.TabIndex = 4
        '
        'hgio
        '
        Me.hgio.FillWeight = 68.71035!
        Me.hgio.HeaderText = "Số giờ nghỉ giờ"
        Me.hgio.Name = "hgio"
        '
        'tiengio
        '
        Me.tiengio.FillWeight = 68.71035!
        Me.tiengio.HeaderText = "Tiền nghỉ giờ tương ứng"
        Me.tiengio.Name = "tiengio"
        '
        'hdemsom
        '
        Me.hdemsom.FillWeight = 68.71035!
        Me.hdemsom.HeaderText = "Số giờ nghỉ đêm vào sớm"
        Me.hdemsom.Name = "hdemsom"
        '
        'tiendemsom
        '
        Me.tiendemsom.FillWeight = 68.71035!
        Me.tiendemsom.HeaderText = "Tiền nghỉ đêm vào sớm"
        Me.tiendemsom.Name = "tiendemsom"
        '
        'hdemmuon
        '
        Me.hdemmuon.FillWeight = 68.71035!
        Me.hdemmuon.HeaderText = "Số giờ nghỉ đêm ra muộn"
        Me.hdemmuon.Name = "hdemmuon"
        '
        'tiendemmuon
        '
        Me.tiendemmuon.FillWeight = 68.71035!
        Me.tiendemmuon.HeaderText = "Tiền nghỉ đêm ra muộn"
        Me.tiendemmuon.Name = "tiendemmuon"
        '
        'hngaysom
        '
        Me.hngaysom.FillWeight = 68.71035!
        Me.hngaysom.HeaderText = "Số giờ nghỉ ngày vào sớm"
        Me.hngaysom.Name = "hngaysom"
        '
        'tienngaysom
        '
        Me.tienngaysom.FillWeight = 68.71035!
        Me.tienngaysom.HeaderText = "Tiền nghỉ ngày vào sớm"
        Me.tienngaysom.Name = "tienngaysom"
        '
        'hngaymuon
        '
        Me.hngaymuon.FillWeight = 68.71035!
        Me.hngaymuon.HeaderText = "Số giờ nghỉ ngày ra muộn"
        Me.hngaymuon.Name = "hngaymuon"
        '
        'tienngaymuon
        '
        Me.tienngaymuon.FillWeight = 68.71035!
        Me.tienngaymuon.HeaderText = "Tiền nghỉ ngày ra muộn"
        Me.tienngaymuon.Name = "tienngaymuon"
        '
        'xoa
        '
        Me.xoa.FillWeight = 233.7087!
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.Text = "Xóa"
        '
        'GroupPanel4
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.LabelX4)
        Me.GroupPanel4.Controls.Add(Me.LabelX3)
        Me.GroupPanel4.Controls.Add(Me.LabelX2)
        Me.GroupPanel4.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 660)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(1128, 50)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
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
        Me.GroupPanel4.TabIndex = 3
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(129, 14)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(119, 23)
        Me.LabelX4.TabIndex = 7
        Me.LabelX4.Text = "Giá theo thời điểm"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(120, 14)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(10, 23)
        Me.LabelX3.TabIndex = 6
        Me.LabelX3.Text = "/"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(6, 14)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(116, 23)
        Me.LabelX2.TabIndex = 5
        Me.LabelX2.Text = "Copy Giá "
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel5
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.btnluu)
        Me.GroupPanel5.Controls.Add(Me.btnthoat)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel5.Location = New System.Drawing.Point(907, 0)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(220, 48)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel5.TabIndex = 4
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(12, 6)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(101, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 7
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(119, 6)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 6
        Me.btnthoat.Text = "Thoát"
        '
        'frmBangGia
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmBangGia"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cài đặt giá phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.nudgiotraphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grb_moc_nghi_dem.ResumeLayout(False)
        Me.grb_moc_nghi_dem.PerformLayout()
        CType(Me.nudchotdemketthuc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudchotdembatdau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grb_cam_nghi_gio.ResumeLayout(False)
        Me.grb_cam_nghi_gio.PerformLayout()
        CType(Me.nudcamnghigioketthuc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudgiocamnghibatdau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtthuthem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudvaotruoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudvaosau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnghithang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnghituan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnghingay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnghidem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmocchotngay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudthoigian1dem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.dgv_tien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbmaloaiphong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents nudmocchotngay As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudthoigian1dem As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cbchotngay As System.Windows.Forms.CheckBox
    Friend WithEvents nudchotdemketthuc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudchotdembatdau As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudcamnghigioketthuc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudgiocamnghibatdau As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents rbcamnghitra As System.Windows.Forms.RadioButton
    Friend WithEvents rbcamnghinhan As System.Windows.Forms.RadioButton
    Friend WithEvents rbcamnghitrung As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgv_tien As System.Windows.Forms.DataGridView
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtnghidem As DevComponents.Editors.IntegerInput
    Friend WithEvents txtnghingay As DevComponents.Editors.IntegerInput
    Friend WithEvents txtnghithang As DevComponents.Editors.IntegerInput
    Friend WithEvents txtnghituan As DevComponents.Editors.IntegerInput
    Friend WithEvents hgio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tiengio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hdemsom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tiendemsom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hdemmuon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tiendemmuon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hngaysom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tienngaysom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hngaymuon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tienngaymuon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents nudvaotruoc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudvaosau As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtthuthem As DevComponents.Editors.IntegerInput
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbcamnghigio As System.Windows.Forms.CheckBox
    Friend WithEvents grb_cam_nghi_gio As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbmocchotnghidem As System.Windows.Forms.CheckBox
    Friend WithEvents grb_moc_nghi_dem As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cbphuthunghigio As System.Windows.Forms.CheckBox
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents nudgiotraphong As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ckbphuthuphantram As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
End Class
