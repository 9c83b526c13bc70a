<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmcafenhanh
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcafenhanh))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtgiamtru = New DevComponents.Editors.DoubleInput()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.txtlydo = New System.Windows.Forms.TextBox()
        Me.dgv_ban_hang = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ma_dich_vu = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ten_dich_vu = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.so_luong = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.don_vi = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.don_gia = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.thanh_tien = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.soluong2 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.cbmakho = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.tonkho = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.sanpham = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.giavondgv = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.ngay = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.cl = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.btnghichu = New DevComponents.DotNetBar.ButtonX()
        Me.txtnguoilon = New DevComponents.Editors.IntegerInput()
        Me.btngiamgia = New DevComponents.DotNetBar.ButtonX()
        Me.btnkhach = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.txtthanhtoan = New DevComponents.Editors.IntegerInput()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.btnthanhtoan = New DevComponents.DotNetBar.ButtonX()
        Me.btnluuvain = New DevComponents.DotNetBar.ButtonX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.cbbchonban = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.MetroTilePanel1 = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.SuperTabStrip1 = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbloaikho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtgiamtru)
        Me.GroupControl2.Controls.Add(Me.LabelX28)
        Me.GroupControl2.Controls.Add(Me.txtlydo)
        Me.GroupControl2.Controls.Add(Me.dgv_ban_hang)
        Me.GroupControl2.Controls.Add(Me.GroupControl6)
        Me.GroupControl2.Controls.Add(Me.GroupControl4)
        Me.GroupControl2.Controls.Add(Me.cbbchonban)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl2.Location = New System.Drawing.Point(481, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(319, 561)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "GroupControl2"
        Me.GroupControl2.UseDisabledStatePainter = False
        '
        'txtgiamtru
        '
        Me.txtgiamtru.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtgiamtru.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiamtru.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiamtru.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiamtru.DisplayFormat = "#,### đ"
        Me.txtgiamtru.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiamtru.Increment = 1.0R
        Me.txtgiamtru.Location = New System.Drawing.Point(147, 344)
        Me.txtgiamtru.Name = "txtgiamtru"
        Me.txtgiamtru.Size = New System.Drawing.Size(164, 23)
        Me.txtgiamtru.TabIndex = 207
        Me.txtgiamtru.Visible = False
        Me.txtgiamtru.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'LabelX28
        '
        Me.LabelX28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX28.Location = New System.Drawing.Point(4, 344)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(137, 23)
        Me.LabelX28.TabIndex = 206
        Me.LabelX28.Text = "Giảm trừ"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX28.Visible = False
        '
        'txtlydo
        '
        Me.txtlydo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtlydo.Location = New System.Drawing.Point(4, 369)
        Me.txtlydo.Multiline = True
        Me.txtlydo.Name = "txtlydo"
        Me.txtlydo.Size = New System.Drawing.Size(308, 26)
        Me.txtlydo.TabIndex = 205
        Me.ToolTip1.SetToolTip(Me.txtlydo, "Nhập nội dung ghi chú")
        Me.txtlydo.Visible = False
        '
        'dgv_ban_hang
        '
        Me.dgv_ban_hang.AllowUserToAddRows = False
        Me.dgv_ban_hang.AllowUserToDeleteRows = False
        Me.dgv_ban_hang.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_ban_hang.BackgroundColor = System.Drawing.Color.White
        Me.dgv_ban_hang.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv_ban_hang.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_ban_hang.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ma_dich_vu, Me.ten_dich_vu, Me.so_luong, Me.don_vi, Me.don_gia, Me.thanh_tien, Me.soluong2, Me.cbmakho, Me.DataGridViewButtonXColumn1, Me.tonkho, Me.sanpham, Me.giavondgv, Me.ngay, Me.cl})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_ban_hang.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgv_ban_hang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_ban_hang.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv_ban_hang.Location = New System.Drawing.Point(2, 29)
        Me.dgv_ban_hang.MultiSelect = False
        Me.dgv_ban_hang.Name = "dgv_ban_hang"
        Me.dgv_ban_hang.RowHeadersVisible = False
        Me.dgv_ban_hang.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv_ban_hang.RowTemplate.Height = 30
        Me.dgv_ban_hang.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_ban_hang.Size = New System.Drawing.Size(315, 369)
        Me.dgv_ban_hang.TabIndex = 204
        '
        'ma_dich_vu
        '
        Me.ma_dich_vu.HeaderText = "Mã DV"
        Me.ma_dich_vu.Name = "ma_dich_vu"
        Me.ma_dich_vu.ReadOnly = True
        Me.ma_dich_vu.Visible = False
        '
        'ten_dich_vu
        '
        Me.ten_dich_vu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.ten_dich_vu.DefaultCellStyle = DataGridViewCellStyle5
        Me.ten_dich_vu.HeaderText = "Tên DV"
        Me.ten_dich_vu.Name = "ten_dich_vu"
        Me.ten_dich_vu.ReadOnly = True
        '
        'so_luong
        '
        Me.so_luong.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        '
        '
        Me.so_luong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.so_luong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Khaki
        Me.so_luong.DefaultCellStyle = DataGridViewCellStyle6
        Me.so_luong.DisplayFormat = "#,##0.###"
        Me.so_luong.HeaderText = "Số Lượng"
        Me.so_luong.Increment = 1.0R
        Me.so_luong.Name = "so_luong"
        Me.so_luong.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'don_vi
        '
        Me.don_vi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.don_vi.DefaultCellStyle = DataGridViewCellStyle7
        Me.don_vi.HeaderText = "Đơn Vị"
        Me.don_vi.Name = "don_vi"
        Me.don_vi.ReadOnly = True
        Me.don_vi.Visible = False
        '
        'don_gia
        '
        Me.don_gia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        '
        '
        Me.don_gia.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.don_gia.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.don_gia.DefaultCellStyle = DataGridViewCellStyle8
        Me.don_gia.DisplayFormat = "#,###"
        Me.don_gia.HeaderText = "Đơn Giá"
        Me.don_gia.Increment = 1.0R
        Me.don_gia.Name = "don_gia"
        Me.don_gia.ReadOnly = True
        Me.don_gia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'thanh_tien
        '
        Me.thanh_tien.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        '
        '
        Me.thanh_tien.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.thanh_tien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thanh_tien.DisplayFormat = "#,###"
        Me.thanh_tien.HeaderText = "Thành Tiền"
        Me.thanh_tien.Increment = 1.0R
        Me.thanh_tien.Name = "thanh_tien"
        Me.thanh_tien.ReadOnly = True
        Me.thanh_tien.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'soluong2
        '
        '
        '
        '
        Me.soluong2.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.soluong2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.soluong2.DisplayFormat = "#,##0.###"
        Me.soluong2.HeaderText = "Số lượng tồn"
        Me.soluong2.Increment = 1.0R
        Me.soluong2.Name = "soluong2"
        Me.soluong2.ReadOnly = True
        Me.soluong2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.soluong2.Visible = False
        '
        'cbmakho
        '
        Me.cbmakho.DropDownHeight = 106
        Me.cbmakho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmakho.DropDownWidth = 121
        Me.cbmakho.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbmakho.HeaderText = "Mã kho"
        Me.cbmakho.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbmakho.IntegralHeight = False
        Me.cbmakho.ItemHeight = 15
        Me.cbmakho.Name = "cbmakho"
        Me.cbmakho.ReadOnly = True
        Me.cbmakho.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbmakho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbmakho.Visible = False
        '
        'DataGridViewButtonXColumn1
        '
        Me.DataGridViewButtonXColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewButtonXColumn1.HeaderText = "Trả lại"
        Me.DataGridViewButtonXColumn1.Image = CType(resources.GetObject("DataGridViewButtonXColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.ReadOnly = True
        Me.DataGridViewButtonXColumn1.Text = Nothing
        '
        'tonkho
        '
        '
        '
        '
        Me.tonkho.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tonkho.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tonkho.HeaderText = "tonkho"
        Me.tonkho.Name = "tonkho"
        Me.tonkho.Visible = False
        '
        'sanpham
        '
        '
        '
        '
        Me.sanpham.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.sanpham.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sanpham.HeaderText = "sanpham"
        Me.sanpham.Name = "sanpham"
        Me.sanpham.Visible = False
        '
        'giavondgv
        '
        '
        '
        '
        Me.giavondgv.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.giavondgv.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.giavondgv.HeaderText = "giavon"
        Me.giavondgv.Name = "giavondgv"
        Me.giavondgv.Visible = False
        '
        'ngay
        '
        Me.ngay.HeaderText = "Ngày"
        Me.ngay.Name = "ngay"
        Me.ngay.ReadOnly = True
        Me.ngay.Visible = False
        '
        'cl
        '
        Me.cl.HeaderText = "chủng loại"
        Me.cl.Name = "cl"
        Me.cl.Visible = False
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.Yellow
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.Controls.Add(Me.btnghichu)
        Me.GroupControl6.Controls.Add(Me.txtnguoilon)
        Me.GroupControl6.Controls.Add(Me.btngiamgia)
        Me.GroupControl6.Controls.Add(Me.btnkhach)
        Me.GroupControl6.Controls.Add(Me.LabelX18)
        Me.GroupControl6.Controls.Add(Me.txtthanhtoan)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl6.Location = New System.Drawing.Point(2, 398)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.ShowCaption = False
        Me.GroupControl6.Size = New System.Drawing.Size(315, 79)
        Me.GroupControl6.TabIndex = 203
        Me.GroupControl6.Text = "GroupControl6"
        '
        'btnghichu
        '
        Me.btnghichu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnghichu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnghichu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnghichu.Image = My.Resources.Resources.notes
        Me.btnghichu.ImageFixedSize = New System.Drawing.Size(32, 32)
        Me.btnghichu.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnghichu.Location = New System.Drawing.Point(129, 3)
        Me.btnghichu.Name = "btnghichu"
        Me.btnghichu.Size = New System.Drawing.Size(32, 32)
        Me.btnghichu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnghichu.TabIndex = 235
        Me.ToolTip1.SetToolTip(Me.btnghichu, "Ghi chú")
        '
        'txtnguoilon
        '
        '
        '
        '
        Me.txtnguoilon.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnguoilon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnguoilon.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnguoilon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnguoilon.Location = New System.Drawing.Point(6, 8)
        Me.txtnguoilon.Name = "txtnguoilon"
        Me.txtnguoilon.ShowUpDown = True
        Me.txtnguoilon.Size = New System.Drawing.Size(43, 23)
        Me.txtnguoilon.TabIndex = 234
        Me.ToolTip1.SetToolTip(Me.txtnguoilon, "Số lượng khách")
        Me.txtnguoilon.Value = 1
        Me.txtnguoilon.WatermarkText = "0"
        '
        'btngiamgia
        '
        Me.btngiamgia.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btngiamgia.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btngiamgia.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btngiamgia.Image = My.Resources.Resources.discount
        Me.btngiamgia.ImageFixedSize = New System.Drawing.Size(32, 32)
        Me.btngiamgia.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btngiamgia.Location = New System.Drawing.Point(91, 3)
        Me.btngiamgia.Name = "btngiamgia"
        Me.btngiamgia.Size = New System.Drawing.Size(32, 32)
        Me.btngiamgia.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btngiamgia.TabIndex = 156
        '
        'btnkhach
        '
        Me.btnkhach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnkhach.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnkhach.Image = My.Resources.Resources.khachdoan
        Me.btnkhach.ImageFixedSize = New System.Drawing.Size(32, 32)
        Me.btnkhach.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnkhach.Location = New System.Drawing.Point(55, 3)
        Me.btnkhach.Name = "btnkhach"
        Me.btnkhach.Size = New System.Drawing.Size(32, 32)
        Me.btnkhach.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnkhach.TabIndex = 155
        Me.ToolTip1.SetToolTip(Me.btnkhach, "Thông tin khách")
        '
        'LabelX18
        '
        Me.LabelX18.AutoSize = True
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(12, 43)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(75, 22)
        Me.LabelX18.TabIndex = 145
        Me.LabelX18.Text = "Tổng tiền"
        '
        'txtthanhtoan
        '
        '
        '
        '
        Me.txtthanhtoan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthanhtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthanhtoan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthanhtoan.DisplayFormat = "#,### đ"
        Me.txtthanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthanhtoan.ForeColor = System.Drawing.Color.Red
        Me.txtthanhtoan.InputMouseWheelEnabled = False
        Me.txtthanhtoan.Location = New System.Drawing.Point(153, 41)
        Me.txtthanhtoan.MouseWheelValueChangeEnabled = False
        Me.txtthanhtoan.Name = "txtthanhtoan"
        Me.txtthanhtoan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtthanhtoan.Size = New System.Drawing.Size(157, 24)
        Me.txtthanhtoan.TabIndex = 154
        Me.txtthanhtoan.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        Me.txtthanhtoan.WatermarkText = "đ"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.btnthanhtoan)
        Me.GroupControl4.Controls.Add(Me.btnluuvain)
        Me.GroupControl4.Controls.Add(Me.btnluu)
        Me.GroupControl4.Controls.Add(Me.btnthoat)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl4.Location = New System.Drawing.Point(2, 477)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.ShowCaption = False
        Me.GroupControl4.Size = New System.Drawing.Size(315, 82)
        Me.GroupControl4.TabIndex = 201
        Me.GroupControl4.Text = "GroupControl4"
        '
        'btnthanhtoan
        '
        Me.btnthanhtoan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthanhtoan.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthanhtoan.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthanhtoan.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnthanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthanhtoan.Image = My.Resources.Resources.cancel
        Me.btnthanhtoan.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnthanhtoan.Location = New System.Drawing.Point(236, 2)
        Me.btnthanhtoan.Name = "btnthanhtoan"
        Me.btnthanhtoan.Size = New System.Drawing.Size(78, 78)
        Me.btnthanhtoan.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnthanhtoan.TabIndex = 151
        Me.btnthanhtoan.Text = "Thanh  toán"
        '
        'btnluuvain
        '
        Me.btnluuvain.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluuvain.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnluuvain.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnluuvain.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnluuvain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluuvain.Image = My.Resources.Resources.save
        Me.btnluuvain.ImageFixedSize = New System.Drawing.Size(32, 32)
        Me.btnluuvain.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnluuvain.Location = New System.Drawing.Point(158, 2)
        Me.btnluuvain.Name = "btnluuvain"
        Me.btnluuvain.Size = New System.Drawing.Size(78, 78)
        Me.btnluuvain.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnluuvain.TabIndex = 150
        Me.btnluuvain.Text = "Lưu và in"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnluu.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnluu.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.ImageFixedSize = New System.Drawing.Size(32, 32)
        Me.btnluu.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnluu.Location = New System.Drawing.Point(80, 2)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(78, 78)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnluu.TabIndex = 149
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnthoat.Location = New System.Drawing.Point(2, 2)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(78, 78)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnthoat.TabIndex = 148
        Me.btnthoat.Text = "Thoát"
        '
        'cbbchonban
        '
        Me.cbbchonban.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbbchonban.DisplayMember = "Text"
        Me.cbbchonban.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbbchonban.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchonban.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchonban.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchonban.FormattingEnabled = True
        Me.cbbchonban.ItemHeight = 21
        Me.cbbchonban.Location = New System.Drawing.Point(2, 2)
        Me.cbbchonban.Name = "cbbchonban"
        Me.cbbchonban.Size = New System.Drawing.Size(315, 27)
        Me.cbbchonban.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cbbchonban.TabIndex = 200
        Me.cbbchonban.WatermarkText = "Chọn bàn"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.MetroTilePanel1)
        Me.GroupControl3.Controls.Add(Me.SuperTabStrip1)
        Me.GroupControl3.Controls.Add(Me.GroupControl1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(481, 561)
        Me.GroupControl3.TabIndex = 2
        '
        'MetroTilePanel1
        '
        Me.MetroTilePanel1.BackgroundStyle.Class = "MetroTilePanel"
        Me.MetroTilePanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTilePanel1.ContainerControlProcessDialogKey = True
        Me.MetroTilePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MetroTilePanel1.Location = New System.Drawing.Point(2, 64)
        Me.MetroTilePanel1.MultiLine = True
        Me.MetroTilePanel1.Name = "MetroTilePanel1"
        Me.MetroTilePanel1.Size = New System.Drawing.Size(477, 495)
        Me.MetroTilePanel1.TabIndex = 201
        Me.MetroTilePanel1.Text = "MetroTilePanel1"
        '
        'SuperTabStrip1
        '
        Me.SuperTabStrip1.AutoSelectAttachedControl = False
        '
        '
        '
        Me.SuperTabStrip1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SuperTabStrip1.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.SuperTabStrip1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabStrip1.ControlBox.MenuBox.Name = ""
        Me.SuperTabStrip1.ControlBox.Name = ""
        Me.SuperTabStrip1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabStrip1.ControlBox.MenuBox, Me.SuperTabStrip1.ControlBox.CloseBox})
        Me.SuperTabStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SuperTabStrip1.Location = New System.Drawing.Point(2, 30)
        Me.SuperTabStrip1.Name = "SuperTabStrip1"
        Me.SuperTabStrip1.ReorderTabsEnabled = True
        Me.SuperTabStrip1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold)
        Me.SuperTabStrip1.SelectedTabIndex = 0
        Me.SuperTabStrip1.Size = New System.Drawing.Size(477, 34)
        Me.SuperTabStrip1.TabCloseButtonHot = Nothing
        Me.SuperTabStrip1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.SuperTabStrip1.TabHorizontalSpacing = 10
        Me.SuperTabStrip1.TabIndex = 200
        Me.SuperTabStrip1.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.MultiLine
        Me.SuperTabStrip1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1})
        Me.SuperTabStrip1.TabVerticalSpacing = 5
        Me.SuperTabStrip1.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Tất cả"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txttimkiem)
        Me.GroupControl1.Controls.Add(Me.cbloaikho)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(477, 28)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "GroupControl1"
        '
        'txttimkiem
        '
        Me.txttimkiem.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttimkiem.Border.Class = "TextBoxBorder"
        Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txttimkiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimkiem.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem.Location = New System.Drawing.Point(175, 2)
        Me.txttimkiem.Margin = New System.Windows.Forms.Padding(0)
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.PreventEnterBeep = True
        Me.txttimkiem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttimkiem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txttimkiem.Size = New System.Drawing.Size(300, 27)
        Me.txttimkiem.TabIndex = 200
        Me.txttimkiem.WatermarkImage = My.Resources.Resources.search
        '
        'cbloaikho
        '
        Me.cbloaikho.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.cbloaikho.DisplayMember = "Text"
        Me.cbloaikho.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbloaikho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbloaikho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbloaikho.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbloaikho.FormattingEnabled = True
        Me.cbloaikho.ItemHeight = 21
        Me.cbloaikho.Location = New System.Drawing.Point(2, 2)
        Me.cbloaikho.Name = "cbloaikho"
        Me.cbloaikho.Size = New System.Drawing.Size(173, 27)
        Me.cbloaikho.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cbloaikho.TabIndex = 199
        Me.cbloaikho.WatermarkText = "Chọn kho"
        '
        'frmcafenhanh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(800, 561)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(810, 600)
        Me.Name = "frmcafenhanh"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cafe"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtnguoilon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cbloaikho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SuperTabStrip1 As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents MetroTilePanel1 As DevComponents.DotNetBar.Metro.MetroTilePanel
    Friend WithEvents cbbchonban As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dgv_ban_hang As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ma_dich_vu As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ten_dich_vu As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents so_luong As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents don_vi As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents don_gia As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents thanh_tien As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents soluong2 As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents cbmakho As DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents tonkho As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents sanpham As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents giavondgv As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
    Friend WithEvents ngay As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents cl As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthanhtoan As DevComponents.Editors.IntegerInput
    Friend WithEvents btnthanhtoan As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnluuvain As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnkhach As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btngiamgia As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtnguoilon As DevComponents.Editors.IntegerInput
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnghichu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtlydo As System.Windows.Forms.TextBox
    Friend WithEvents txtgiamtru As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
End Class
