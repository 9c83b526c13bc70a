<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmthietlap_Mail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmthietlap_Mail))
        Me.ComboItem44 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.ComboItem15 = New DevComponents.Editors.ComboItem()
        Me.ComboItem28 = New DevComponents.Editors.ComboItem()
        Me.ComboItem27 = New DevComponents.Editors.ComboItem()
        Me.ComboItem21 = New DevComponents.Editors.ComboItem()
        Me.ComboItem26 = New DevComponents.Editors.ComboItem()
        Me.ComboItem24 = New DevComponents.Editors.ComboItem()
        Me.ComboItem23 = New DevComponents.Editors.ComboItem()
        Me.ComboItem22 = New DevComponents.Editors.ComboItem()
        Me.ComboItem49 = New DevComponents.Editors.ComboItem()
        Me.ComboItem48 = New DevComponents.Editors.ComboItem()
        Me.ComboItem47 = New DevComponents.Editors.ComboItem()
        Me.ComboItem46 = New DevComponents.Editors.ComboItem()
        Me.ComboItem45 = New DevComponents.Editors.ComboItem()
        Me.ComboItem25 = New DevComponents.Editors.ComboItem()
        Me.ckmailtuan = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ckmailthang = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckmailngay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.mail_nhan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvmailnhan = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.cbbmailtuan = New System.Windows.Forms.ComboBox()
        Me.dtpmailngay = New System.Windows.Forms.DateTimePicker()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ComboItem43 = New DevComponents.Editors.ComboItem()
        Me.ComboItem35 = New DevComponents.Editors.ComboItem()
        Me.ComboItem60 = New DevComponents.Editors.ComboItem()
        Me.ComboItem59 = New DevComponents.Editors.ComboItem()
        Me.ComboItem58 = New DevComponents.Editors.ComboItem()
        Me.ComboItem57 = New DevComponents.Editors.ComboItem()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem61 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.CN = New DevComponents.Editors.ComboItem()
        Me.T7 = New DevComponents.Editors.ComboItem()
        Me.T6 = New DevComponents.Editors.ComboItem()
        Me.T5 = New DevComponents.Editors.ComboItem()
        Me.T4 = New DevComponents.Editors.ComboItem()
        Me.T3 = New DevComponents.Editors.ComboItem()
        Me.T2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem62 = New DevComponents.Editors.ComboItem()
        Me.ComboItem34 = New DevComponents.Editors.ComboItem()
        Me.ComboItem33 = New DevComponents.Editors.ComboItem()
        Me.ComboItem32 = New DevComponents.Editors.ComboItem()
        Me.ComboItem31 = New DevComponents.Editors.ComboItem()
        Me.ComboItem30 = New DevComponents.Editors.ComboItem()
        Me.ComboItem29 = New DevComponents.Editors.ComboItem()
        Me.ComboItem42 = New DevComponents.Editors.ComboItem()
        Me.ComboItem41 = New DevComponents.Editors.ComboItem()
        Me.ComboItem40 = New DevComponents.Editors.ComboItem()
        Me.ComboItem63 = New DevComponents.Editors.ComboItem()
        Me.ComboItem39 = New DevComponents.Editors.ComboItem()
        Me.ComboItem37 = New DevComponents.Editors.ComboItem()
        Me.ComboItem36 = New DevComponents.Editors.ComboItem()
        Me.ComboItem56 = New DevComponents.Editors.ComboItem()
        Me.ComboItem55 = New DevComponents.Editors.ComboItem()
        Me.ComboItem54 = New DevComponents.Editors.ComboItem()
        Me.ComboItem53 = New DevComponents.Editors.ComboItem()
        Me.ComboItem52 = New DevComponents.Editors.ComboItem()
        Me.ComboItem51 = New DevComponents.Editors.ComboItem()
        Me.ComboItem38 = New DevComponents.Editors.ComboItem()
        Me.ComboItem50 = New DevComponents.Editors.ComboItem()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cbbchonmail = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.hotel2 = New DevComponents.Editors.ComboItem()
        Me.khac = New DevComponents.Editors.ComboItem()
        CType(Me.dgvmailnhan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboItem44
        '
        Me.ComboItem44.Text = "Thứ 3"
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "Thứ 7"
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "Thứ 6"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "Thứ 5"
        '
        'ComboItem17
        '
        Me.ComboItem17.FontSize = 10.0!
        Me.ComboItem17.Text = "Thứ 4"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "Thứ 3"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "Thứ 2"
        '
        'ComboItem28
        '
        Me.ComboItem28.Text = "Chủ nhật"
        '
        'ComboItem27
        '
        Me.ComboItem27.Text = "Thứ 7"
        '
        'ComboItem21
        '
        Me.ComboItem21.Text = "Chủ nhật"
        '
        'ComboItem26
        '
        Me.ComboItem26.Text = "Thứ 6"
        '
        'ComboItem24
        '
        Me.ComboItem24.FontSize = 10.0!
        Me.ComboItem24.Text = "Thứ 4"
        '
        'ComboItem23
        '
        Me.ComboItem23.Text = "Thứ 3"
        '
        'ComboItem22
        '
        Me.ComboItem22.Text = "Thứ 2"
        '
        'ComboItem49
        '
        Me.ComboItem49.Text = "Chủ nhật"
        '
        'ComboItem48
        '
        Me.ComboItem48.Text = "Thứ 7"
        '
        'ComboItem47
        '
        Me.ComboItem47.Text = "Thứ 6"
        '
        'ComboItem46
        '
        Me.ComboItem46.Text = "Thứ 5"
        '
        'ComboItem45
        '
        Me.ComboItem45.FontSize = 10.0!
        Me.ComboItem45.Text = "Thứ 4"
        '
        'ComboItem25
        '
        Me.ComboItem25.Text = "Thứ 5"
        '
        'ckmailtuan
        '
        Me.ckmailtuan.AutoSize = True
        '
        '
        '
        Me.ckmailtuan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckmailtuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckmailtuan.Location = New System.Drawing.Point(8, 170)
        Me.ckmailtuan.Name = "ckmailtuan"
        Me.ckmailtuan.Size = New System.Drawing.Size(138, 19)
        Me.ckmailtuan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckmailtuan.TabIndex = 32
        Me.ckmailtuan.Text = "Gửi báo cáo tuần"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Thứ 2"
        '
        'ckmailthang
        '
        Me.ckmailthang.AutoSize = True
        '
        '
        '
        Me.ckmailthang.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckmailthang.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckmailthang.Location = New System.Drawing.Point(8, 198)
        Me.ckmailthang.Name = "ckmailthang"
        Me.ckmailthang.Size = New System.Drawing.Size(146, 19)
        Me.ckmailthang.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckmailthang.TabIndex = 33
        Me.ckmailthang.Text = "Gửi báo cáo tháng"
        '
        'ckmailngay
        '
        Me.ckmailngay.AutoSize = True
        '
        '
        '
        Me.ckmailngay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckmailngay.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckmailngay.Location = New System.Drawing.Point(8, 142)
        Me.ckmailngay.Name = "ckmailngay"
        Me.ckmailngay.Size = New System.Drawing.Size(141, 19)
        Me.ckmailngay.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ckmailngay.TabIndex = 31
        Me.ckmailngay.Text = "Gửi báo cáo ngày"
        '
        'mail_nhan
        '
        Me.mail_nhan.HeaderText = "Mail Nhận"
        Me.mail_nhan.Name = "mail_nhan"
        Me.mail_nhan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.mail_nhan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvmailnhan
        '
        Me.dgvmailnhan.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.dgvmailnhan.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvmailnhan.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvmailnhan.BackgroundColor = System.Drawing.Color.White
        Me.dgvmailnhan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvmailnhan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvmailnhan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.mail_nhan, Me.xoa})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvmailnhan.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvmailnhan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvmailnhan.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvmailnhan.Location = New System.Drawing.Point(0, 0)
        Me.dgvmailnhan.Name = "dgvmailnhan"
        Me.dgvmailnhan.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvmailnhan.RowTemplate.Height = 30
        Me.dgvmailnhan.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvmailnhan.Size = New System.Drawing.Size(329, 327)
        Me.dgvmailnhan.TabIndex = 0
        '
        'xoa
        '
        Me.xoa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.Text = Nothing
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.dgvmailnhan)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(267, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(331, 344)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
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
        Me.GroupPanel1.TabIndex = 28
        Me.GroupPanel1.Text = "Danh sách mail nhận"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "Thứ 3"
        '
        'cbbmailtuan
        '
        Me.cbbmailtuan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmailtuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbbmailtuan.FormattingEnabled = True
        Me.cbbmailtuan.Items.AddRange(New Object() {"Chủ Nhật", "Thứ Hai", "Thứ Ba", "Thứ Tư", "Thứ Năm", "Thứ Sáu", "Thứ Bảy"})
        Me.cbbmailtuan.Location = New System.Drawing.Point(175, 167)
        Me.cbbmailtuan.Name = "cbbmailtuan"
        Me.cbbmailtuan.Size = New System.Drawing.Size(83, 24)
        Me.cbbmailtuan.TabIndex = 25
        '
        'dtpmailngay
        '
        Me.dtpmailngay.CustomFormat = "HH:mm"
        Me.dtpmailngay.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpmailngay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpmailngay.Location = New System.Drawing.Point(175, 138)
        Me.dtpmailngay.Name = "dtpmailngay"
        Me.dtpmailngay.ShowUpDown = True
        Me.dtpmailngay.Size = New System.Drawing.Size(83, 23)
        Me.dtpmailngay.TabIndex = 24
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "Chủ nhật"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "Thứ 7"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "Thứ 6"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "Thứ 5"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(175, 196)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(83, 23)
        Me.NumericUpDown1.TabIndex = 26
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboItem10
        '
        Me.ComboItem10.FontSize = 10.0!
        Me.ComboItem10.Text = "Thứ 4"
        '
        'ComboItem43
        '
        Me.ComboItem43.Text = "Thứ 2"
        '
        'ComboItem35
        '
        Me.ComboItem35.Text = "Chủ nhật"
        '
        'ComboItem60
        '
        Me.ComboItem60.Text = "Thứ 5"
        '
        'ComboItem59
        '
        Me.ComboItem59.FontSize = 10.0!
        Me.ComboItem59.Text = "Thứ 4"
        '
        'ComboItem58
        '
        Me.ComboItem58.Text = "Thứ 3"
        '
        'ComboItem57
        '
        Me.ComboItem57.Text = "Thứ 2"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Chủ nhật"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Thứ 7"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Thứ 6"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Thứ 5"
        '
        'ComboItem61
        '
        Me.ComboItem61.Text = "Thứ 6"
        '
        'ComboItem3
        '
        Me.ComboItem3.FontSize = 10.0!
        Me.ComboItem3.Text = "Thứ 4"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Thứ 2"
        '
        'CN
        '
        Me.CN.Text = "Chủ nhật"
        '
        'T7
        '
        Me.T7.Text = "Thứ 7"
        '
        'T6
        '
        Me.T6.Text = "Thứ 6"
        '
        'T5
        '
        Me.T5.Text = "Thứ 5"
        '
        'T4
        '
        Me.T4.FontSize = 10.0!
        Me.T4.Text = "Thứ 4"
        '
        'T3
        '
        Me.T3.Text = "Thứ 3"
        '
        'T2
        '
        Me.T2.Text = "Thứ 2"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Thứ 3"
        '
        'ComboItem62
        '
        Me.ComboItem62.Text = "Thứ 7"
        '
        'ComboItem34
        '
        Me.ComboItem34.Text = "Thứ 7"
        '
        'ComboItem33
        '
        Me.ComboItem33.Text = "Thứ 6"
        '
        'ComboItem32
        '
        Me.ComboItem32.Text = "Thứ 5"
        '
        'ComboItem31
        '
        Me.ComboItem31.FontSize = 10.0!
        Me.ComboItem31.Text = "Thứ 4"
        '
        'ComboItem30
        '
        Me.ComboItem30.Text = "Thứ 3"
        '
        'ComboItem29
        '
        Me.ComboItem29.Text = "Thứ 2"
        '
        'ComboItem42
        '
        Me.ComboItem42.Text = "Chủ nhật"
        '
        'ComboItem41
        '
        Me.ComboItem41.Text = "Thứ 7"
        '
        'ComboItem40
        '
        Me.ComboItem40.Text = "Thứ 6"
        '
        'ComboItem63
        '
        Me.ComboItem63.Text = "Chủ nhật"
        '
        'ComboItem39
        '
        Me.ComboItem39.Text = "Thứ 5"
        '
        'ComboItem37
        '
        Me.ComboItem37.Text = "Thứ 3"
        '
        'ComboItem36
        '
        Me.ComboItem36.Text = "Thứ 2"
        '
        'ComboItem56
        '
        Me.ComboItem56.Text = "Chủ nhật"
        '
        'ComboItem55
        '
        Me.ComboItem55.Text = "Thứ 7"
        '
        'ComboItem54
        '
        Me.ComboItem54.Text = "Thứ 6"
        '
        'ComboItem53
        '
        Me.ComboItem53.Text = "Thứ 5"
        '
        'ComboItem52
        '
        Me.ComboItem52.FontSize = 10.0!
        Me.ComboItem52.Text = "Thứ 4"
        '
        'ComboItem51
        '
        Me.ComboItem51.Text = "Thứ 3"
        '
        'ComboItem38
        '
        Me.ComboItem38.FontSize = 10.0!
        Me.ComboItem38.Text = "Thứ 4"
        '
        'ComboItem50
        '
        Me.ComboItem50.Text = "Thứ 2"
        '
        'DataGridViewButtonXColumn1
        '
        Me.DataGridViewButtonXColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewButtonXColumn1.HeaderText = "Xóa"
        Me.DataGridViewButtonXColumn1.Image = CType(resources.GetObject("DataGridViewButtonXColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.Text = Nothing
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(12, 242)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(134, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1})
        Me.btnluu.SubItemsExpandWidth = 24
        Me.btnluu.TabIndex = 30
        Me.btnluu.Text = "Lưu"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Lưu và gửi"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(152, 242)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(106, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 29
        Me.btnthoat.Text = "Thoát"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(12, 16)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(142, 19)
        Me.LabelX3.TabIndex = 35
        Me.LabelX3.Text = "Chọn tài khoản gửi"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbbchonmail
        '
        Me.cbbchonmail.DisplayMember = "Text"
        Me.cbbchonmail.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchonmail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchonmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchonmail.FormattingEnabled = True
        Me.cbbchonmail.ItemHeight = 17
        Me.cbbchonmail.Items.AddRange(New Object() {Me.hotel2, Me.khac})
        Me.cbbchonmail.Location = New System.Drawing.Point(26, 41)
        Me.cbbchonmail.Name = "cbbchonmail"
        Me.cbbchonmail.Size = New System.Drawing.Size(207, 23)
        Me.cbbchonmail.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchonmail.TabIndex = 151
        Me.cbbchonmail.WatermarkText = "Chọn tài khoản gửi"
        '
        'hotel2
        '
        Me.hotel2.Text = "account2@mail.example"
        Me.hotel2.Value = "REFRESH_TOKEN_2_PLACEHOLDER"
        '
        'khac
        '
        Me.khac.Text = "Tài khoản khác"
        '
        'frmthietlap_Mail
        '
        Me.AcceptButton = Me.btnluu
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(598, 344)
        Me.Controls.Add(Me.cbbchonmail)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.ckmailtuan)
        Me.Controls.Add(Me.ckmailthang)
        Me.Controls.Add(Me.ckmailngay)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.cbbmailtuan)
        Me.Controls.Add(Me.dtpmailngay)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmthietlap_Mail"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thiết lập gửi mail"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.dgvmailnhan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboItem44 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem28 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem27 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem21 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem26 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem24 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem23 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem22 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem49 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem48 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem47 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem46 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem45 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem25 As DevComponents.Editors.ComboItem
    Friend WithEvents ckmailtuan As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ckmailthang As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckmailngay As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents xoa As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents mail_nhan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvmailnhan As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents cbbmailtuan As System.Windows.Forms.ComboBox
    Friend WithEvents dtpmailngay As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem43 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem35 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem60 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem59 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem58 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem57 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem61 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents CN As DevComponents.Editors.ComboItem
    Friend WithEvents T7 As DevComponents.Editors.ComboItem
    Friend WithEvents T6 As DevComponents.Editors.ComboItem
    Friend WithEvents T5 As DevComponents.Editors.ComboItem
    Friend WithEvents T4 As DevComponents.Editors.ComboItem
    Friend WithEvents T3 As DevComponents.Editors.ComboItem
    Friend WithEvents T2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem62 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem34 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem33 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem32 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem31 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem30 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem29 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem42 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem41 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem40 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem63 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem39 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem37 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem36 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem56 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem55 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem54 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem53 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem52 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem51 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem38 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem50 As DevComponents.Editors.ComboItem
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbchonmail As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents hotel2 As DevComponents.Editors.ComboItem
    Friend WithEvents khac As DevComponents.Editors.ComboItem
End Class
