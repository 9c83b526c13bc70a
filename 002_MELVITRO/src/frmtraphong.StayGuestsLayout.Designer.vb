Partial Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtraphong))
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbbmagg = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtghichu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txttaisankh = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtloaiphong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txttenphong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtmathuephong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.btnaddkhach = New DevComponents.DotNetBar.ButtonX()
        Me.dgvkhach = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.hoten = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.sogiayto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dienthoai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dia_chi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.khachchinh = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.makh = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.capnhat = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.suakh = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.ckbvattienphong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtgiamtruphantram = New DevComponents.Editors.IntegerInput()
        Me.txtgiamtrudichvu = New DevComponents.Editors.IntegerInput()
        Me.txtgiamtrutienphong = New DevComponents.Editors.IntegerInput()
        Me.ckbcongno = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbvatdichvu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbvattongtien = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbinchitiet = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbsudungdiem = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel20 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btntraphong = New DevComponents.DotNetBar.ButtonX()
        Me.btnintamtinh = New DevComponents.DotNetBar.ButtonItem()
        Me.btnchuyentien = New DevComponents.DotNetBar.ButtonItem()
        Me.btnled = New DevComponents.DotNetBar.ButtonItem()
        Me.btnluuvathoat = New DevComponents.DotNetBar.ButtonX()
        Me.btntranhomphong = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel12 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtkhachno = New DevComponents.Editors.DoubleInput()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel19 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtthanhtoan = New DevComponents.Editors.DoubleInput()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.grpcongno = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtcongno = New DevComponents.Editors.DoubleInput()
        Me.grptichdiem = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtsudungdiem = New DevComponents.Editors.DoubleInput()
        Me.grpdattruoc = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtdattruoc = New DevComponents.Editors.DoubleInput()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.grp1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txttongtien = New DevComponents.Editors.DoubleInput()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel15 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtgiamtru = New DevComponents.Editors.DoubleInput()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel13 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtphuthu = New DevComponents.Editors.DoubleInput()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.grpchuyenphong = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtchuyenphong = New DevComponents.Editors.DoubleInput()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.grpvat = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtvat = New DevComponents.Editors.DoubleInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel11 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txttienphong = New DevComponents.Editors.DoubleInput()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtdichvu = New DevComponents.Editors.DoubleInput()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckinhoadon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvtienphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.kieu = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tu = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.den = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.soluong = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.sotien = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.sua = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.ghichu = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.neworupdate = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.kieuclumn = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.solg = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.dongia = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.GroupPanel14 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.cbb_hinh_thuc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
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
        Me.giavon = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.cl = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnthemhangmoi = New DevComponents.DotNetBar.ButtonX()
        Me.dgvkho = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.SuperTabStrip1 = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.cbloaikho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel10 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.dgvchothue = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewLabelXColumn4 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DataGridViewLabelXColumn5 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.soluongthue = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.dongiathue = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.donvithue = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.thanhtien = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.batdau = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.ketthuc = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.trado = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.tinhtrang2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.tinhtrangthat = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.mathue = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.change = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.makho = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.colgiavon = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.cl2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabchothue = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabdichvu = New DevComponents.DotNetBar.SuperTabItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menuxemchitiet = New System.Windows.Forms.ToolStripMenuItem()
        Me.XuấtExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewButtonXColumn2 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewButtonXColumn3 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.time10pclose = New System.Windows.Forms.Timer(Me.components)
        Me.tabkh = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvkhach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiamtruphantram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiamtrudichvu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiamtrutienphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel6.SuspendLayout()
        Me.GroupPanel20.SuspendLayout()
        Me.GroupPanel12.SuspendLayout()
        CType(Me.txtkhachno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel19.SuspendLayout()
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpcongno.SuspendLayout()
        CType(Me.txtcongno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grptichdiem.SuspendLayout()
        CType(Me.txtsudungdiem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpdattruoc.SuspendLayout()
        CType(Me.txtdattruoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp1.SuspendLayout()
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel15.SuspendLayout()
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel13.SuspendLayout()
        CType(Me.txtphuthu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpchuyenphong.SuspendLayout()
        CType(Me.txtchuyenphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpvat.SuspendLayout()
        CType(Me.txtvat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel11.SuspendLayout()
        CType(Me.txttienphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel8.SuspendLayout()
        CType(Me.txtdichvu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel7.SuspendLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel5.SuspendLayout()
        CType(Me.dgvtienphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel14.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel9.SuspendLayout()
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel10.SuspendLayout()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.dgvchothue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel4
        '
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.cbbmagg)
        Me.GroupPanel4.Controls.Add(Me.LabelX4)
        Me.GroupPanel4.Controls.Add(Me.txtghichu)
        Me.GroupPanel4.Controls.Add(Me.txttaisankh)
        Me.GroupPanel4.Controls.Add(Me.txtloaiphong)
        Me.GroupPanel4.Controls.Add(Me.txttenphong)
        Me.GroupPanel4.Controls.Add(Me.txtmathuephong)
        Me.GroupPanel4.Controls.Add(Me.GroupPanel1)
        Me.GroupPanel4.Controls.Add(Me.LabelX7)
        Me.GroupPanel4.Controls.Add(Me.LabelX6)
        Me.GroupPanel4.Controls.Add(Me.LabelX5)
        Me.GroupPanel4.Controls.Add(Me.LabelX3)
        Me.GroupPanel4.Controls.Add(Me.LabelX2)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel4.DrawTitleBox = False
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel4.Margin = New System.Windows.Forms.Padding(32, 3, 3, 3)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(743, 117)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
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
        Me.GroupPanel4.TabIndex = 94
        Me.GroupPanel4.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Top
        '
        'cbbmagg
        '
        Me.cbbmagg.DisplayMember = "Text"
        Me.cbbmagg.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmagg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmagg.FormattingEnabled = True
        Me.cbbmagg.ItemHeight = 17
        Me.cbbmagg.Location = New System.Drawing.Point(616, 38)
        Me.cbbmagg.Name = "cbbmagg"
        Me.cbbmagg.Size = New System.Drawing.Size(99, 23)
        Me.cbbmagg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmagg.TabIndex = 240
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(540, 40)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(70, 19)
        Me.LabelX4.TabIndex = 89
        Me.LabelX4.Text = "Mã GG"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtghichu
        '
        '
        '
        '
        Me.txtghichu.Border.Class = "TextBoxBorder"
        Me.txtghichu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtghichu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtghichu.Location = New System.Drawing.Point(441, 65)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(274, 43)
        Me.txtghichu.TabIndex = 88
        '
        'txttaisankh
        '
        '
        '
        '
        Me.txttaisankh.Border.Class = "TextBoxBorder"
        Me.txttaisankh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttaisankh.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttaisankh.Location = New System.Drawing.Point(441, 37)
        Me.txttaisankh.Name = "txttaisankh"
        Me.txttaisankh.ReadOnly = True
        Me.txttaisankh.Size = New System.Drawing.Size(93, 23)
        Me.txttaisankh.TabIndex = 87
        '
        'txtloaiphong
        '
        '
        '
        '
        Me.txtloaiphong.Border.Class = "TextBoxBorder"
        Me.txtloaiphong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtloaiphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtloaiphong.Location = New System.Drawing.Point(366, 9)
        Me.txtloaiphong.Name = "txtloaiphong"
        Me.txtloaiphong.ReadOnly = True
        Me.txtloaiphong.Size = New System.Drawing.Size(97, 23)
        Me.txtloaiphong.TabIndex = 86
        '
        'txttenphong
        '
        '
        '
        '
        Me.txttenphong.Border.Class = "TextBoxBorder"
        Me.txttenphong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttenphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttenphong.Location = New System.Drawing.Point(128, 9)
        Me.txttenphong.Name = "txttenphong"
        Me.txttenphong.ReadOnly = True
        Me.txttenphong.Size = New System.Drawing.Size(98, 23)
        Me.txttenphong.TabIndex = 84
        '
        'txtmathuephong
        '
        '
        '
        '
        Me.txtmathuephong.Border.Class = "TextBoxBorder"
        Me.txtmathuephong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmathuephong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmathuephong.Location = New System.Drawing.Point(591, 11)
        Me.txtmathuephong.Name = "txtmathuephong"
        Me.txtmathuephong.ReadOnly = True
        Me.txtmathuephong.Size = New System.Drawing.Size(124, 23)
        Me.txtmathuephong.TabIndex = 83
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.dtp2)
        Me.GroupPanel1.Controls.Add(Me.dtp1)
        Me.GroupPanel1.Controls.Add(Me.LabelX9)
        Me.GroupPanel1.Controls.Add(Me.LabelX8)
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Location = New System.Drawing.Point(-1, 36)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(334, 71)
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
        Me.GroupPanel1.TabIndex = 81
        Me.GroupPanel1.Text = "Thời gian thuê phòng"
        Me.GroupPanel1.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Top
        '
        'dtp2
        '
        Me.dtp2.AllowEmptyState = False
        '
        '
        '
        Me.dtp2.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.dtp2.BackgroundStyle.BackColor2 = System.Drawing.SystemColors.Control
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.dtp2.Enabled = False
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.IsInputReadOnly = True
        Me.dtp2.IsPopupCalendarOpen = False
        Me.dtp2.Location = New System.Drawing.Point(164, 26)
        '
        '
        '
        Me.dtp2.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtp2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtp2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtp2.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp2.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtp2.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtp2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.MonthCalendar.TodayButtonVisible = True
        Me.dtp2.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp2.Name = "dtp2"
        Me.dtp2.Size = New System.Drawing.Size(159, 24)
        Me.dtp2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp2.TabIndex = 83
        Me.dtp2.Value = New Date(2016, 12, 15, 23, 53, 57, 344)
        '
        'dtp1
        '
        Me.dtp1.AllowEmptyState = False
        '
        '
        '
        Me.dtp1.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.dtp1.BackgroundStyle.BackColor2 = System.Drawing.SystemColors.Control
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.dtp1.Enabled = False
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.IsInputReadOnly = True
        Me.dtp1.IsPopupCalendarOpen = False
        Me.dtp1.Location = New System.Drawing.Point(164, -1)
        '
        '
        '
        Me.dtp1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtp1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtp1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.DisplayMonth = New Date(2016, 8, 1, 0, 0, 0, 0)
        Me.dtp1.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtp1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtp1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtp1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.MonthCalendar.TodayButtonVisible = True
        Me.dtp1.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(159, 24)
        Me.dtp1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtp1.TabIndex = 82
        Me.dtp1.Value = New Date(2016, 12, 15, 23, 53, 57, 439)
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(19, 28)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(133, 19)
        Me.LabelX9.TabIndex = 81
        Me.LabelX9.Text = "Thời gian trả phòng"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(3, 3)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(149, 19)
        Me.LabelX8.TabIndex = 80
        Me.LabelX8.Text = "Thời gian nhận phòng"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(339, 67)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(96, 19)
        Me.LabelX7.TabIndex = 80
        Me.LabelX7.Text = "Ghi chú"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(339, 39)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(95, 19)
        Me.LabelX6.TabIndex = 79
        Me.LabelX6.Text = "Tài sản"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(232, 11)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(128, 19)
        Me.LabelX5.TabIndex = 78
        Me.LabelX5.Text = "Loại phòng"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(12, 9)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(110, 19)
        Me.LabelX3.TabIndex = 76
        Me.LabelX3.Text = "Tên phòng"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(474, 13)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(111, 19)
        Me.LabelX2.TabIndex = 75
        Me.LabelX2.Text = "Mã thuê phòng"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnaddkhach
        '
        Me.btnaddkhach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnaddkhach.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnaddkhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnaddkhach.Image = My.Resources.Resources.add
        Me.btnaddkhach.Location = New System.Drawing.Point(13, 3)
        Me.btnaddkhach.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnaddkhach.Name = "btnaddkhach"
        Me.btnaddkhach.Size = New System.Drawing.Size(37, 29)
        Me.btnaddkhach.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnaddkhach.TabIndex = 97
        '
        'dgvkhach
        '
        Me.dgvkhach.AllowUserToDeleteRows = False
        Me.dgvkhach.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkhach.BackgroundColor = System.Drawing.Color.White
        Me.dgvkhach.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkhach.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvkhach.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvkhach.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.hoten, Me.sogiayto, Me.dienthoai, Me.dia_chi, Me.khachchinh, Me.makh, Me.capnhat, Me.suakh})
        Me.dgvkhach.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvkhach.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvkhach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkhach.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkhach.Location = New System.Drawing.Point(0, 0)
        Me.dgvkhach.MultiSelect = False
        Me.dgvkhach.Name = "dgvkhach"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvkhach.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvkhach.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkhach.RowTemplate.Height = 30
        Me.dgvkhach.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkhach.Size = New System.Drawing.Size(743, 119)
        Me.dgvkhach.TabIndex = 1
        '
        'xoa
        '
        Me.xoa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xoa.FillWeight = 30.0!
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Image = CType(resources.GetObject("xoa.Image"), System.Drawing.Image)
        Me.xoa.Name = "xoa"
        Me.xoa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xoa.Text = Nothing
        Me.xoa.Width = 30
        '
        'hoten
        '
        Me.hoten.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.hoten.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.hoten.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.hoten.DisplayMember = "Text"
        Me.hoten.DropDownHeight = 106
        Me.hoten.DropDownWidth = 121
        Me.hoten.FillWeight = 86.56228!
        Me.hoten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hoten.HeaderText = "Họ Tên"
        Me.hoten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.hoten.IntegralHeight = False
        Me.hoten.ItemHeight = 15
        Me.hoten.Name = "hoten"
        Me.hoten.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.hoten.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'sogiayto
        '
        Me.sogiayto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.sogiayto.HeaderText = "Số giấy tờ"
        Me.sogiayto.Name = "sogiayto"
        Me.sogiayto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dienthoai
        '
        Me.dienthoai.FillWeight = 86.56228!
        Me.dienthoai.HeaderText = "Điện thoại"
        Me.dienthoai.Name = "dienthoai"
        Me.dienthoai.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dia_chi
        '
        Me.dia_chi.FillWeight = 86.56228!
        Me.dia_chi.HeaderText = "Địa Chỉ"
        Me.dia_chi.Name = "dia_chi"
        Me.dia_chi.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'khachchinh
        '
        Me.khachchinh.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.khachchinh.HeaderText = "KC"
        Me.khachchinh.Name = "khachchinh"
        Me.khachchinh.ToolTipText = "Chọn khách hàng để in hóa đơn"
        Me.khachchinh.Width = 30
        '
        'makh
        '
        '
        '
        '
        Me.makh.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.makh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.makh.HeaderText = "mã kh"
        Me.makh.Name = "makh"
        Me.makh.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.makh.Visible = False
        '
        'capnhat
        '
        '
        '
        '
        Me.capnhat.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.capnhat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.capnhat.HeaderText = "cap nhat"
        Me.capnhat.Name = "capnhat"
        Me.capnhat.Visible = False
        '
        'suakh
        '
        Me.suakh.HeaderText = "Sửa"
        Me.suakh.Image = CType(resources.GetObject("suakh.Image"), System.Drawing.Image)
        Me.suakh.Name = "suakh"
        Me.suakh.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.suakh.Text = Nothing
        '
        'ckbvattienphong
        '
        '
        '
        '
        Me.ckbvattienphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckbvattienphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.ckbvattienphong.Location = New System.Drawing.Point(2, 6)
        Me.ckbvattienphong.Name = "ckbvattienphong"
        Me.ckbvattienphong.Size = New System.Drawing.Size(14, 19)
        Me.ckbvattienphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ckbvattienphong, New DevComponents.DotNetBar.SuperTooltipInfo("VAT Tiền Phòng", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.ckbvattienphong.TabIndex = 150
        '
        'txtgiamtruphantram
        '
        '
        '
        '
        Me.txtgiamtruphantram.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiamtruphantram.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtgiamtruphantram.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiamtruphantram.DisplayFormat = "##"
        Me.txtgiamtruphantram.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiamtruphantram.InputMouseWheelEnabled = False
        Me.txtgiamtruphantram.Location = New System.Drawing.Point(140, 2)
        Me.txtgiamtruphantram.MaxValue = 100
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
