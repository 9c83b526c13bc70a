<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgiathoidiem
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
        Me.dgvgiathoidiem = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.xoa = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.loaiphong1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.loaiphong2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kieu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hinhthuc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.den = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uutien = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cbbmaloaiphong1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cbbmaloaiphong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cbbkieu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cbbhinhthuc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cbbthu1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cbbthu2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtuutien = New DevComponents.Editors.IntegerInput()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.dgvgiathoidiem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtuutien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvgiathoidiem
        '
        Me.dgvgiathoidiem.AllowUserToAddRows = False
        Me.dgvgiathoidiem.AllowUserToDeleteRows = False
        Me.dgvgiathoidiem.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvgiathoidiem.BackgroundColor = System.Drawing.Color.White
        Me.dgvgiathoidiem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvgiathoidiem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xoa, Me.id, Me.loaiphong1, Me.loaiphong2, Me.kieu, Me.hinhthuc, Me.tu, Me.den, Me.uutien})
        Me.dgvgiathoidiem.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvgiathoidiem.RowHeadersVisible = False
        Me.dgvgiathoidiem.RowTemplate.Height = 28
        Me.dgvgiathoidiem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvgiathoidiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvgiathoidiem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvgiathoidiem.Location = New System.Drawing.Point(12, 12)
        Me.dgvgiathoidiem.Name = "dgvgiathoidiem"
        Me.dgvgiathoidiem.Size = New System.Drawing.Size(700, 576)
        Me.dgvgiathoidiem.TabIndex = 0
        '
        'xoa
        '
        Me.xoa.HeaderText = "Xóa"
        Me.xoa.Name = "xoa"
        Me.xoa.Text = "Xóa"
        Me.xoa.UseColumnTextForButtonValue = True
        '
        'id
        '
        Me.id.HeaderText = "Mã"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        '
        'loaiphong1
        '
        Me.loaiphong1.HeaderText = "Loại phòng"
        Me.loaiphong1.Name = "loaiphong1"
        Me.loaiphong1.ReadOnly = True
        '
        'loaiphong2
        '
        Me.loaiphong2.HeaderText = "Tính giá theo"
        Me.loaiphong2.Name = "loaiphong2"
        Me.loaiphong2.ReadOnly = True
        '
        'kieu
        '
        Me.kieu.HeaderText = "Kiểu"
        Me.kieu.Name = "kieu"
        Me.kieu.ReadOnly = True
        '
        'hinhthuc
        '
        Me.hinhthuc.HeaderText = "Áp dụng"
        Me.hinhthuc.Name = "hinhthuc"
        Me.hinhthuc.ReadOnly = True
        '
        'tu
        '
        Me.tu.HeaderText = "Từ"
        Me.tu.Name = "tu"
        Me.tu.ReadOnly = True
        '
        'den
        '
        Me.den.HeaderText = "Đến"
        Me.den.Name = "den"
        Me.den.ReadOnly = True
        '
        'uutien
        '
        Me.uutien.HeaderText = "Ưu tiên"
        Me.uutien.Name = "uutien"
        Me.uutien.ReadOnly = True
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(726, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(120, 22)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Loại phòng"
        '
        'cbbmaloaiphong1
        '
        Me.cbbmaloaiphong1.DisplayMember = "Text"
        Me.cbbmaloaiphong1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaloaiphong1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaloaiphong1.FormattingEnabled = True
        Me.cbbmaloaiphong1.ItemHeight = 17
        Me.cbbmaloaiphong1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaloaiphong1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaloaiphong1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbbmaloaiphong1.Location = New System.Drawing.Point(726, 36)
        Me.cbbmaloaiphong1.Name = "cbbmaloaiphong1"
        Me.cbbmaloaiphong1.Size = New System.Drawing.Size(360, 24)
        Me.cbbmaloaiphong1.TabIndex = 2
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(726, 66)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(250, 22)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "Tính giá theo loại phòng"
        '
        'cbbmaloaiphong2
        '
        Me.cbbmaloaiphong2.DisplayMember = "Text"
        Me.cbbmaloaiphong2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaloaiphong2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaloaiphong2.FormattingEnabled = True
        Me.cbbmaloaiphong2.ItemHeight = 17
        Me.cbbmaloaiphong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaloaiphong2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaloaiphong2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbbmaloaiphong2.Location = New System.Drawing.Point(726, 90)
        Me.cbbmaloaiphong2.Name = "cbbmaloaiphong2"
        Me.cbbmaloaiphong2.Size = New System.Drawing.Size(360, 24)
        Me.cbbmaloaiphong2.TabIndex = 4
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(726, 120)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(120, 22)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "Kiểu"
        '
        'cbbkieu
        '
        Me.cbbkieu.DisplayMember = "Text"
        Me.cbbkieu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbkieu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbkieu.FormattingEnabled = True
        Me.cbbkieu.ItemHeight = 17
        Me.cbbkieu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbkieu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbkieu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbbkieu.Location = New System.Drawing.Point(726, 144)
        Me.cbbkieu.Name = "cbbkieu"
        Me.cbbkieu.Size = New System.Drawing.Size(360, 24)
        Me.cbbkieu.TabIndex = 6
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(726, 174)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(120, 22)
        Me.LabelX4.TabIndex = 7
        Me.LabelX4.Text = "Áp dụng theo"
        '
        'cbbhinhthuc
        '
        Me.cbbhinhthuc.DisplayMember = "Text"
        Me.cbbhinhthuc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbhinhthuc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbhinhthuc.FormattingEnabled = True
        Me.cbbhinhthuc.ItemHeight = 17
        Me.cbbhinhthuc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbhinhthuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbhinhthuc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbbhinhthuc.Location = New System.Drawing.Point(726, 198)
        Me.cbbhinhthuc.Name = "cbbhinhthuc"
        Me.cbbhinhthuc.Size = New System.Drawing.Size(360, 24)
        Me.cbbhinhthuc.TabIndex = 8
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(726, 228)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(120, 22)
        Me.LabelX5.TabIndex = 9
        Me.LabelX5.Text = "Từ"
        '
        'dtp1
        '
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.ShowUpDown = True
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtp1.Location = New System.Drawing.Point(726, 252)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(170, 24)
        Me.dtp1.TabIndex = 10
        '
        'cbbthu1
        '
        Me.cbbthu1.DisplayMember = "Text"
        Me.cbbthu1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbthu1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbthu1.FormattingEnabled = True
        Me.cbbthu1.ItemHeight = 17
        Me.cbbthu1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbthu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbthu1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbbthu1.Location = New System.Drawing.Point(916, 252)
        Me.cbbthu1.Name = "cbbthu1"
        Me.cbbthu1.Size = New System.Drawing.Size(170, 24)
        Me.cbbthu1.TabIndex = 11
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(726, 282)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(120, 22)
        Me.LabelX6.TabIndex = 12
        Me.LabelX6.Text = "Đến"
        '
        'dtp2
        '
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.ShowUpDown = True
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtp2.Location = New System.Drawing.Point(726, 306)
        Me.dtp2.Name = "dtp2"
        Me.dtp2.Size = New System.Drawing.Size(170, 24)
        Me.dtp2.TabIndex = 13
        '
        'cbbthu2
        '
        Me.cbbthu2.DisplayMember = "Text"
        Me.cbbthu2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbthu2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbthu2.FormattingEnabled = True
        Me.cbbthu2.ItemHeight = 17
        Me.cbbthu2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbthu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbthu2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbbthu2.Location = New System.Drawing.Point(916, 306)
        Me.cbbthu2.Name = "cbbthu2"
        Me.cbbthu2.Size = New System.Drawing.Size(170, 24)
        Me.cbbthu2.TabIndex = 14
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(726, 336)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(120, 22)
        Me.LabelX7.TabIndex = 15
        Me.LabelX7.Text = "Độ ưu tiên"
        '
        'txtuutien
        '
        Me.txtuutien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtuutien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtuutien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtuutien.InputMouseWheelEnabled = False
        Me.txtuutien.MouseWheelValueChangeEnabled = False
        Me.txtuutien.ShowUpDown = True
        Me.txtuutien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtuutien.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtuutien.Location = New System.Drawing.Point(726, 360)
        Me.txtuutien.Name = "txtuutien"
        Me.txtuutien.Size = New System.Drawing.Size(170, 24)
        Me.txtuutien.TabIndex = 16
        Me.txtuutien.MinValue = 0
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnluu.Location = New System.Drawing.Point(726, 404)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(110, 36)
        Me.btnluu.TabIndex = 17
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.Location = New System.Drawing.Point(846, 404)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 36)
        Me.btnthoat.TabIndex = 18
        Me.btnthoat.Text = "Thoát"
        '
        'frmgiathoidiem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(1100, 600)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.txtuutien)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.cbbthu2)
        Me.Controls.Add(Me.dtp2)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.cbbthu1)
        Me.Controls.Add(Me.dtp1)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.cbbhinhthuc)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.cbbkieu)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.cbbmaloaiphong2)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.cbbmaloaiphong1)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.dgvgiathoidiem)
        Me.DoubleBuffered = True
        Me.Name = "frmgiathoidiem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giá theo thời điểm"
        CType(Me.dgvgiathoidiem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtuutien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvgiathoidiem As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents xoa As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents loaiphong1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents loaiphong2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kieu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hinhthuc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents den As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uutien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbmaloaiphong1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbmaloaiphong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbkieu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbhinhthuc As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cbbthu1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtp2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cbbthu2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtuutien As DevComponents.Editors.IntegerInput
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
