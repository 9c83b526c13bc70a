Partial Class frmhanghoa
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuinmavachToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ĐổiMãHàngHóaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtmadichvu = New DevComponents.Editors.IntegerInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txttendichvu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cbdonvi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtdongia = New DevComponents.Editors.IntegerInput()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtgiavon = New DevComponents.Editors.IntegerInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cbchungloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cbtheloai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btntheloai = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txtmavach = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.logohh = New System.Windows.Forms.PictureBox()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbnhaphang = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbbanhang = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbthaydoigia = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbnguyenlieu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbsanpham = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckbinhoadon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ckbchothue = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cbdonvithue = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtgia1h = New DevComponents.Editors.IntegerInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtgiangay = New DevComponents.Editors.IntegerInput()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txttienmoban = New DevComponents.Editors.IntegerInput()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.txtthoigiantre = New DevComponents.Editors.IntegerInput()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txtdonvilamtro = New DevComponents.Editors.IntegerInput()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.ckblamtronlen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckblamtronchinhxac = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnedt = New DevComponents.DotNetBar.ButtonX()
        Me.btnsua = New DevComponents.DotNetBar.ButtonX()
        Me.btnsuanhieu = New DevComponents.DotNetBar.ButtonX()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.tb = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.Column1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.Column2 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.Column4 = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.Column3 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.Column5 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.cbbtheloaidgv = New DevComponents.DotNetBar.Controls.DataGridViewComboBoxExColumn()
        Me.mavach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.Column7 = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.Column8 = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.Column9 = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.Column10 = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.Column11 = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.giavon = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.chothue = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        ' Declared by the form, used by none of its code: this column, ComboItem8-11 and 16 (the rental
        ' units are ComboItem1, 5 and 6) and ComboItem12-14 (kinds come from the data). Created so that
        ' no field stays Nothing.
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        CType(Me.logohh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1 (the grid's menu)
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuinmavachToolStripMenuItem, Me.ĐổiMãHàngHóaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.MenuinmavachToolStripMenuItem.Name = "MenuinmavachToolStripMenuItem"
        Me.MenuinmavachToolStripMenuItem.Text = "In mã vạch"
        Me.ĐổiMãHàngHóaToolStripMenuItem.Name = "ĐổiMãHàngHóaToolStripMenuItem"
        Me.ĐổiMãHàngHóaToolStripMenuItem.Text = "Đổi mã hàng hóa"
        '
        'OpenFileDialog1 (the item's picture)
        '
        Me.OpenFileDialog1.Filter = "Ảnh (*.jpg;*.jpeg;*.png;*.bmp)|*.jpg;*.jpeg;*.png;*.bmp"
        '
        'GroupPanel1 (the item)
        '
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.txtmadichvu)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.txttendichvu)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.cbdonvi)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.txtdongia)
        Me.GroupPanel1.Controls.Add(Me.LabelX15)
        Me.GroupPanel1.Controls.Add(Me.txtgiavon)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.cbchungloai)
        Me.GroupPanel1.Controls.Add(Me.LabelX6)
        Me.GroupPanel1.Controls.Add(Me.cbtheloai)
        Me.GroupPanel1.Controls.Add(Me.btntheloai)
        Me.GroupPanel1.Controls.Add(Me.LabelX16)
        Me.GroupPanel1.Controls.Add(Me.txtmavach)
        Me.GroupPanel1.Controls.Add(Me.logohh)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel1.Controls.Add(Me.btnedt)
        Me.GroupPanel1.Controls.Add(Me.btnsua)
        Me.GroupPanel1.Controls.Add(Me.btnsuanhieu)
        Me.GroupPanel1.Controls.Add(Me.btnxuatexcel)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Controls.Add(Me.tb)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1100, 250)
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel1.Text = "Hàng hóa"
        SetField(Me.LabelX1, "LabelX1", "Mã hàng", Me.txtmadichvu, "txtmadichvu", 6, 6, 120)
        Me.txtmadichvu.MinValue = 0
        SetField(Me.LabelX2, "LabelX2", "Tên hàng", Me.txttendichvu, "txttendichvu", 6, 34, 250)
        SetField(Me.LabelX3, "LabelX3", "Đơn vị", Me.cbdonvi, "cbdonvi", 6, 62, 120)
        Me.cbdonvi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        SetField(Me.LabelX4, "LabelX4", "Đơn giá", Me.txtdongia, "txtdongia", 6, 90, 120)
        Me.txtdongia.DisplayFormat = "#,###"
        SetField(Me.LabelX15, "LabelX15", "Giá vốn", Me.txtgiavon, "txtgiavon", 6, 118, 120)
        Me.txtgiavon.DisplayFormat = "#,###"
        SetField(Me.LabelX5, "LabelX5", "Chủng loại", Me.cbchungloai, "cbchungloai", 6, 146, 170)
        Me.cbchungloai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        SetField(Me.LabelX6, "LabelX6", "Thể loại", Me.cbtheloai, "cbtheloai", 6, 174, 170)
        Me.cbtheloai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.btntheloai.Location = New System.Drawing.Point(264, 173)
        Me.btntheloai.Name = "btntheloai"
        Me.btntheloai.Size = New System.Drawing.Size(28, 24)
        Me.btntheloai.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btntheloai, "Danh sách thể loại")
        SetField(Me.LabelX16, "LabelX16", "Mã vạch", Me.txtmavach, "txtmavach", 6, 202, 200)
        Me.logohh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.logohh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.logohh.Location = New System.Drawing.Point(350, 6)
        Me.logohh.Name = "logohh"
        Me.logohh.Size = New System.Drawing.Size(130, 130)
        Me.logohh.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.logohh.TabStop = False
        Me.ToolTip1.SetToolTip(Me.logohh, "Bấm để chọn ảnh hàng hóa")
        '
        'GroupPanel2 (what the item is used for)
        '
        Me.GroupPanel2.Controls.Add(Me.cbnhaphang)
        Me.GroupPanel2.Controls.Add(Me.cbbanhang)
        Me.GroupPanel2.Controls.Add(Me.cbthaydoigia)
        Me.GroupPanel2.Controls.Add(Me.cbnguyenlieu)
        Me.GroupPanel2.Controls.Add(Me.cbsanpham)
        Me.GroupPanel2.Controls.Add(Me.ckbinhoadon)
        Me.GroupPanel2.Location = New System.Drawing.Point(490, 6)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(160, 180)
        Me.GroupPanel2.TabIndex = 10
        SetCheck(Me.cbnhaphang, "cbnhaphang", "Nhập hàng", 0)
        SetCheck(Me.cbbanhang, "cbbanhang", "Bán hàng", 1)
        SetCheck(Me.cbthaydoigia, "cbthaydoigia", "Thay đổi giá", 2)
        SetCheck(Me.cbnguyenlieu, "cbnguyenlieu", "Nguyên liệu", 3)
        SetCheck(Me.cbsanpham, "cbsanpham", "Sản phẩm", 4)
        SetCheck(Me.ckbinhoadon, "ckbinhoadon", "Không in hóa đơn", 5)
        Me.cbnhaphang.Checked = True
        Me.cbbanhang.Checked = True
        '
        'GroupPanel3 (renting out: shown when feature 2 is on)
        '
        Me.GroupPanel3.Controls.Add(Me.ckbchothue)
        Me.GroupPanel3.Controls.Add(Me.LabelX7)
        Me.GroupPanel3.Controls.Add(Me.cbdonvithue)
        Me.GroupPanel3.Controls.Add(Me.LabelX12)
        Me.GroupPanel3.Controls.Add(Me.txtgia1h)
        Me.GroupPanel3.Controls.Add(Me.LabelX8)
        Me.GroupPanel3.Controls.Add(Me.txtgiangay)
        Me.GroupPanel3.Controls.Add(Me.LabelX9)
        Me.GroupPanel3.Controls.Add(Me.txttienmoban)
        Me.GroupPanel3.Controls.Add(Me.LabelX10)
        Me.GroupPanel3.Controls.Add(Me.txtthoigiantre)
        Me.GroupPanel3.Controls.Add(Me.LabelX11)
        Me.GroupPanel3.Controls.Add(Me.txtdonvilamtro)
        Me.GroupPanel3.Controls.Add(Me.LabelX13)
        Me.GroupPanel3.Controls.Add(Me.ckblamtronlen)
        Me.GroupPanel3.Controls.Add(Me.ckblamtronchinhxac)
        Me.GroupPanel3.Location = New System.Drawing.Point(660, 6)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(430, 180)
        Me.GroupPanel3.TabIndex = 11
        Me.ckbchothue.Location = New System.Drawing.Point(4, 2)
        Me.ckbchothue.Name = "ckbchothue"
        Me.ckbchothue.Size = New System.Drawing.Size(150, 22)
        Me.ckbchothue.Text = "Cho thuê"
        SetField(Me.LabelX7, "LabelX7", "Tính theo", Me.cbdonvithue, "cbdonvithue", 4, 28, 100)
        Me.cbdonvithue.DisplayMember = "Text"
        Me.cbdonvithue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboItem1.Text = "Giờ"
        Me.ComboItem5.Text = "Ngày"
        Me.ComboItem6.Text = "Lần"
        Me.cbdonvithue.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem5, Me.ComboItem6})
        Me.cbdonvithue.SelectedIndex = 0
        SetField(Me.LabelX12, "LabelX12", "Giá giờ / lần", Me.txtgia1h, "txtgia1h", 4, 56, 100)
        SetField(Me.LabelX8, "LabelX8", "Giá ngày", Me.txtgiangay, "txtgiangay", 4, 84, 100)
        SetField(Me.LabelX9, "LabelX9", "Tiền tối thiểu", Me.txttienmoban, "txttienmoban", 4, 112, 100)
        SetField(Me.LabelX10, "LabelX10", "Phút không tính", Me.txtthoigiantre, "txtthoigiantre", 220, 28, 90)
        SetField(Me.LabelX11, "LabelX11", "Làm tròn tới", Me.txtdonvilamtro, "txtdonvilamtro", 220, 56, 90)
        Me.LabelX13.Location = New System.Drawing.Point(220, 86)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(80, 20)
        Me.LabelX13.Text = "Cách làm tròn"
        Me.ckblamtronlen.Location = New System.Drawing.Point(306, 84)
        Me.ckblamtronlen.Name = "ckblamtronlen"
        Me.ckblamtronlen.Size = New System.Drawing.Size(110, 22)
        Me.ckblamtronlen.Text = "Lên"
        Me.ckblamtronlen.Checked = True
        Me.ckblamtronchinhxac.Location = New System.Drawing.Point(306, 110)
        Me.ckblamtronchinhxac.Name = "ckblamtronchinhxac"
        Me.ckblamtronchinhxac.Size = New System.Drawing.Size(110, 22)
        Me.ckblamtronchinhxac.Text = "Gần nhất"
        '
        'buttons and message
        '
        SetButton(Me.btnedt, "btnedt", "Thêm", 350, 140)
        SetButton(Me.btnsua, "btnsua", "Sửa", 420, 140)
        SetButton(Me.btnsuanhieu, "btnsuanhieu", "Lưu lưới", 350, 176)
        SetButton(Me.btnxuatexcel, "btnxuatexcel", "Excel", 420, 176)
        SetButton(Me.btnthoat, "btnthoat", "Thoát", 1020, 196)
        Me.ToolTip1.SetToolTip(Me.btnsuanhieu, "Lưu các thay đổi đã sửa trực tiếp trên lưới")
        Me.tb.ForeColor = System.Drawing.Color.Red
        Me.tb.Location = New System.Drawing.Point(490, 196)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(520, 30)
        Me.tb.WordWrap = True
        '
        'GroupPanel5 (search)
        '
        Me.GroupPanel5.Controls.Add(Me.LabelX14)
        Me.GroupPanel5.Controls.Add(Me.txttimkiem)
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(1100, 32)
        Me.GroupPanel5.TabIndex = 1
        SetField(Me.LabelX14, "LabelX14", "Tìm kiếm", Me.txttimkiem, "txttimkiem", 6, 4, 300)
        Me.txttimkiem.WatermarkText = "Tên, mã hàng hoặc mã vạch"
        '
        'dgv (columns bound by name to dichvu.filltb)
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.Column1, Me.Column2, Me.Column4, Me.Column3, Me.Column5, Me.cbbtheloaidgv, Me.mavach, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.giavon, Me.chothue})
        Me.dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersVisible = False
        Me.dgv.TabIndex = 2
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Name = "xoa"
        Me.xoa.Text = "Xóa"
        Me.xoa.UseColumnTextForButtonValue = True
        Me.xoa.Width = 45
        SetColumn(Me.Column1, "Column1", "Mã dịch vụ", "Mã", 60, True)
        SetColumn(Me.Column2, "Column2", "Tên dịch vụ", "Tên hàng", 200, True)
        SetColumn(Me.Column4, "Column4", "Đơn giá", "Đơn giá", 90, False)
        Me.Column4.DisplayFormat = "#,###"
        SetColumn(Me.Column3, "Column3", "Đơn vị", "Đơn vị", 70, True)
        SetColumn(Me.Column5, "Column5", "Chủng loại", "Chủng loại", 100, True)
        SetColumn(Me.cbbtheloaidgv, "cbbtheloaidgv", "Thể loại", "Thể loại", 110, False)
        SetColumn(Me.mavach, "mavach", "Mã vạch", "Mã vạch", 110, False)
        SetColumn(Me.Column6, "Column6", "Nhập hàng", "Nhập hàng", 60, False)
        SetColumn(Me.Column7, "Column7", "Bán hàng", "Bán hàng", 60, False)
        SetColumn(Me.Column8, "Column8", "Thay đổi giá", "Đổi giá", 60, False)
        SetColumn(Me.Column9, "Column9", "Nguyên liệu", "Nguyên liệu", 60, False)
        SetColumn(Me.Column10, "Column10", "Sản phẩm", "Sản phẩm", 60, False)
        SetColumn(Me.Column11, "Column11", "Ko in hóa đơn", "Ko in HĐ", 60, False)
        SetColumn(Me.giavon, "giavon", "Giá vốn", "Giá vốn", 90, False)
        Me.giavon.DisplayFormat = "#,###"
        SetColumn(Me.chothue, "chothue", "chothue", "Cho thuê", 100, True)
        Me.chothue.Visible = False
        '
        'frmhanghoa
        '
        Me.ClientSize = New System.Drawing.Size(1100, 640)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.GroupPanel5)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Name = "frmhanghoa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hàng hóa"
        CType(Me.logohh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Private Sub SetField(ByVal lbl As DevComponents.DotNetBar.LabelX, ByVal lblname As String, ByVal caption As String, ByVal ctl As System.Windows.Forms.Control, ByVal name As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer)
        lbl.Location = New System.Drawing.Point(x, y + 1)
        lbl.Name = lblname
        lbl.Size = New System.Drawing.Size(86, 20)
        lbl.Text = caption
        ctl.Location = New System.Drawing.Point(x + 90, y)
        ctl.Name = name
        ctl.Size = New System.Drawing.Size(w, 22)
    End Sub

    Private Sub SetCheck(ByVal ck As DevComponents.DotNetBar.Controls.CheckBoxX, ByVal name As String, ByVal caption As String, ByVal i As Integer)
        ck.Location = New System.Drawing.Point(4, 4 + i * 26)
        ck.Name = name
        ck.Size = New System.Drawing.Size(150, 22)
        ck.Text = caption
    End Sub

    Private Sub SetButton(ByVal btn As DevComponents.DotNetBar.ButtonX, ByVal name As String, ByVal caption As String, ByVal x As Integer, ByVal y As Integer)
        btn.Location = New System.Drawing.Point(x, y)
        btn.Name = name
        btn.Size = New System.Drawing.Size(66, 30)
        btn.Text = caption
    End Sub

    Private Sub SetColumn(ByVal col As System.Windows.Forms.DataGridViewColumn, ByVal name As String, ByVal datafield As String, ByVal header As String, ByVal w As Integer, ByVal readonly_ As Boolean)
        col.DataPropertyName = datafield
        col.HeaderText = header
        col.Name = name
        col.ReadOnly = readonly_
        col.Width = w
    End Sub
End Class
