<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBanHang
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
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbloaikho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnthemhangmoi = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTabStrip1 = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.dgvkho = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cbbmathuephong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbtenkh = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnaddkhach = New DevComponents.DotNetBar.ButtonX()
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
        Me.cl = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txt_tong_tien = New DevComponents.Editors.IntegerInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtthanhtoan = New DevComponents.Editors.IntegerInput()
        Me.cbbngoaite = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txt_con_no = New DevComponents.Editors.IntegerInput()
        Me.ckinhoadon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckxemtruoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtsoban = New DevComponents.Editors.IntegerInput()
        Me.cbngonngu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1 (store: search, warehouse, kinds, stock grid)
        '
        Me.GroupPanel1.Controls.Add(Me.dgvkho)
        Me.GroupPanel1.Controls.Add(Me.SuperTabStrip1)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(440, 600)
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel3.Controls.Add(Me.txttimkiem)
        Me.GroupPanel3.Controls.Add(Me.cbloaikho)
        Me.GroupPanel3.Controls.Add(Me.btnthemhangmoi)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(440, 34)
        Me.GroupPanel3.TabIndex = 0
        Me.txttimkiem.Location = New System.Drawing.Point(3, 5)
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.Size = New System.Drawing.Size(200, 22)
        Me.txttimkiem.TabIndex = 0
        Me.txttimkiem.WatermarkText = "Tìm theo tên hoặc mã vạch"
        Me.cbloaikho.DisplayMember = "Text"
        Me.cbloaikho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbloaikho.Location = New System.Drawing.Point(208, 5)
        Me.cbloaikho.Name = "cbloaikho"
        Me.cbloaikho.Size = New System.Drawing.Size(130, 22)
        Me.cbloaikho.TabIndex = 1
        Me.btnthemhangmoi.Location = New System.Drawing.Point(342, 4)
        Me.btnthemhangmoi.Name = "btnthemhangmoi"
        Me.btnthemhangmoi.Size = New System.Drawing.Size(92, 24)
        Me.btnthemhangmoi.TabIndex = 2
        Me.btnthemhangmoi.Text = "Hàng mới"
        Me.SuperTabStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SuperTabStrip1.Name = "SuperTabStrip1"
        Me.SuperTabStrip1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1})
        Me.SuperTabStrip1.TabIndex = 1
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Tất cả"
        Me.dgvkho.AllowUserToAddRows = False
        Me.dgvkho.AllowUserToDeleteRows = False
        Me.dgvkho.BackgroundColor = System.Drawing.Color.White
        Me.dgvkho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvkho.Name = "dgvkho"
        Me.dgvkho.RowHeadersVisible = False
        Me.dgvkho.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkho.TabIndex = 2
        '
        'GroupPanel2 (the sale: who buys, the cart, the payment)
        '
        Me.GroupPanel2.Controls.Add(Me.dgv_ban_hang)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel5)
        Me.GroupPanel2.Controls.Add(Me.GroupPanel4)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.TabIndex = 1
        Me.GroupPanel4.Controls.Add(Me.LabelX1)
        Me.GroupPanel4.Controls.Add(Me.cbbmathuephong)
        Me.GroupPanel4.Controls.Add(Me.cbtenkh)
        Me.GroupPanel4.Controls.Add(Me.btnaddkhach)
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(520, 34)
        Me.GroupPanel4.TabIndex = 0
        Me.LabelX1.Location = New System.Drawing.Point(3, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(60, 20)
        Me.LabelX1.Text = "Bán cho"
        Me.cbbmathuephong.DisplayMember = "Text"
        Me.cbbmathuephong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmathuephong.Location = New System.Drawing.Point(66, 5)
        Me.cbbmathuephong.Name = "cbbmathuephong"
        Me.cbbmathuephong.Size = New System.Drawing.Size(150, 22)
        Me.cbbmathuephong.TabIndex = 0
        Me.cbtenkh.DisplayMember = "Text"
        Me.cbtenkh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtenkh.Location = New System.Drawing.Point(222, 5)
        Me.cbtenkh.Name = "cbtenkh"
        Me.cbtenkh.Size = New System.Drawing.Size(200, 22)
        Me.cbtenkh.TabIndex = 1
        Me.cbtenkh.WatermarkText = "Khách lẻ"
        Me.btnaddkhach.Location = New System.Drawing.Point(426, 4)
        Me.btnaddkhach.Name = "btnaddkhach"
        Me.btnaddkhach.Size = New System.Drawing.Size(30, 24)
        Me.btnaddkhach.TabIndex = 2
        Me.btnaddkhach.Text = "+"
        '
        'dgv_ban_hang (read by index: 0 code, 1 name, 2 qty, 3 unit, 4 price, 5 amount, 6 saved qty,
        '7 warehouse, 8 take-one button, 9 stock, 10 product, 11 cost, 12 kind)
        '
        Me.dgv_ban_hang.AllowUserToAddRows = False
        Me.dgv_ban_hang.AllowUserToDeleteRows = False
        Me.dgv_ban_hang.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_ban_hang.BackgroundColor = System.Drawing.Color.White
        Me.dgv_ban_hang.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ma_dich_vu, Me.ten_dich_vu, Me.so_luong, Me.don_vi, Me.don_gia, Me.thanh_tien, Me.soluong2, Me.cbmakho, Me.DataGridViewButtonXColumn1, Me.tonkho, Me.sanpham, Me.giavondgv, Me.cl})
        Me.dgv_ban_hang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_ban_hang.Name = "dgv_ban_hang"
        Me.dgv_ban_hang.RowHeadersVisible = False
        Me.dgv_ban_hang.TabIndex = 1
        Me.ma_dich_vu.HeaderText = "Mã"
        Me.ma_dich_vu.Name = "ma_dich_vu"
        Me.ma_dich_vu.ReadOnly = True
        Me.ma_dich_vu.Visible = False
        Me.ten_dich_vu.FillWeight = 180.0!
        Me.ten_dich_vu.HeaderText = "Tên dịch vụ"
        Me.ten_dich_vu.Name = "ten_dich_vu"
        Me.ten_dich_vu.ReadOnly = True
        Me.so_luong.HeaderText = "SL"
        Me.so_luong.Name = "so_luong"
        Me.don_vi.HeaderText = "Đơn vị"
        Me.don_vi.Name = "don_vi"
        Me.don_vi.ReadOnly = True
        Me.don_gia.DisplayFormat = "#,###"
        Me.don_gia.HeaderText = "Đơn giá"
        Me.don_gia.Name = "don_gia"
        Me.don_gia.ReadOnly = True
        Me.thanh_tien.DisplayFormat = "#,###"
        Me.thanh_tien.HeaderText = "Thành tiền"
        Me.thanh_tien.Name = "thanh_tien"
        Me.thanh_tien.ReadOnly = True
        Me.soluong2.HeaderText = "SL đã lưu"
        Me.soluong2.Name = "soluong2"
        Me.soluong2.ReadOnly = True
        Me.soluong2.Visible = False
        Me.cbmakho.HeaderText = "Kho"
        Me.cbmakho.Name = "cbmakho"
        Me.cbmakho.ReadOnly = True
        Me.DataGridViewButtonXColumn1.FillWeight = 30.0!
        Me.DataGridViewButtonXColumn1.HeaderText = "Bớt"
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.Text = "-"
        Me.DataGridViewButtonXColumn1.UseColumnTextForButtonValue = True
        Me.tonkho.HeaderText = "Tồn kho"
        Me.tonkho.Name = "tonkho"
        Me.tonkho.Visible = False
        Me.sanpham.HeaderText = "Sản phẩm"
        Me.sanpham.Name = "sanpham"
        Me.sanpham.Visible = False
        Me.giavondgv.HeaderText = "Giá vốn"
        Me.giavondgv.Name = "giavondgv"
        Me.giavondgv.Visible = False
        Me.cl.HeaderText = "CL"
        Me.cl.Name = "cl"
        Me.cl.Visible = False
        '
        'GroupPanel5 (amounts, printing, message, save)
        '
        Me.GroupPanel5.Controls.Add(Me.LabelX2)
        Me.GroupPanel5.Controls.Add(Me.txt_tong_tien)
        Me.GroupPanel5.Controls.Add(Me.LabelX3)
        Me.GroupPanel5.Controls.Add(Me.txtthanhtoan)
        Me.GroupPanel5.Controls.Add(Me.cbbngoaite)
        Me.GroupPanel5.Controls.Add(Me.LabelX4)
        Me.GroupPanel5.Controls.Add(Me.txt_con_no)
        Me.GroupPanel5.Controls.Add(Me.ckinhoadon)
        Me.GroupPanel5.Controls.Add(Me.ckxemtruoc)
        Me.GroupPanel5.Controls.Add(Me.LabelX5)
        Me.GroupPanel5.Controls.Add(Me.txtsoban)
        Me.GroupPanel5.Controls.Add(Me.cbngonngu)
        Me.GroupPanel5.Controls.Add(Me.tb)
        Me.GroupPanel5.Controls.Add(Me.btnluu)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(520, 150)
        Me.GroupPanel5.TabIndex = 2
        Me.LabelX2.Location = New System.Drawing.Point(3, 6)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(80, 20)
        Me.LabelX2.Text = "Tổng tiền"
        Me.txt_tong_tien.DisplayFormat = "#,###"
        Me.txt_tong_tien.IsInputReadOnly = True
        Me.txt_tong_tien.Location = New System.Drawing.Point(86, 5)
        Me.txt_tong_tien.Name = "txt_tong_tien"
        Me.txt_tong_tien.Size = New System.Drawing.Size(150, 22)
        Me.LabelX3.Location = New System.Drawing.Point(3, 34)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(80, 20)
        Me.LabelX3.Text = "Thanh toán"
        Me.txtthanhtoan.DisplayFormat = "#,###"
        Me.txtthanhtoan.Location = New System.Drawing.Point(86, 33)
        Me.txtthanhtoan.Name = "txtthanhtoan"
        Me.txtthanhtoan.Size = New System.Drawing.Size(150, 22)
        Me.txtthanhtoan.TabIndex = 3
        Me.cbbngoaite.DisplayMember = "Text"
        Me.cbbngoaite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbngoaite.Location = New System.Drawing.Point(240, 33)
        Me.cbbngoaite.Name = "cbbngoaite"
        Me.cbbngoaite.Size = New System.Drawing.Size(70, 22)
        Me.LabelX4.Location = New System.Drawing.Point(3, 62)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(80, 20)
        Me.LabelX4.Text = "Còn nợ"
        Me.txt_con_no.DisplayFormat = "#,###"
        Me.txt_con_no.IsInputReadOnly = True
        Me.txt_con_no.Location = New System.Drawing.Point(86, 61)
        Me.txt_con_no.Name = "txt_con_no"
        Me.txt_con_no.Size = New System.Drawing.Size(150, 22)
        Me.ckinhoadon.Location = New System.Drawing.Point(320, 5)
        Me.ckinhoadon.Name = "ckinhoadon"
        Me.ckinhoadon.Size = New System.Drawing.Size(100, 22)
        Me.ckinhoadon.Text = "In hóa đơn"
        Me.ckxemtruoc.Location = New System.Drawing.Point(420, 5)
        Me.ckxemtruoc.Name = "ckxemtruoc"
        Me.ckxemtruoc.Size = New System.Drawing.Size(96, 22)
        Me.ckxemtruoc.Text = "Xem trước"
        Me.LabelX5.Location = New System.Drawing.Point(320, 34)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(50, 20)
        Me.LabelX5.Text = "Số bản"
        Me.txtsoban.Location = New System.Drawing.Point(372, 33)
        Me.txtsoban.MaxValue = 10
        Me.txtsoban.MinValue = 1
        Me.txtsoban.Name = "txtsoban"
        Me.txtsoban.ShowUpDown = True
        Me.txtsoban.Size = New System.Drawing.Size(50, 22)
        Me.txtsoban.Value = 1
        Me.cbngonngu.DisplayMember = "Text"
        Me.cbngonngu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbngonngu.Location = New System.Drawing.Point(426, 33)
        Me.cbngonngu.Name = "cbngonngu"
        Me.cbngonngu.Size = New System.Drawing.Size(90, 22)
        Me.tb.ForeColor = System.Drawing.Color.Red
        Me.tb.Location = New System.Drawing.Point(3, 90)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(360, 50)
        Me.tb.WordWrap = True
        Me.btnluu.Location = New System.Drawing.Point(370, 96)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(146, 40)
        Me.btnluu.TabIndex = 4
        Me.btnluu.Text = "Lưu"
        '
        'frmBanHang
        '
        Me.ClientSize = New System.Drawing.Size(960, 600)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.HelpButton = True
        Me.Name = "frmBanHang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bán hàng"
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnthemhangmoi As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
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
    Friend WithEvents cl As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ckinhoadon As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckxemtruoc As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtsoban As DevComponents.Editors.IntegerInput
    Friend WithEvents cbngonngu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents tb As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
End Class
