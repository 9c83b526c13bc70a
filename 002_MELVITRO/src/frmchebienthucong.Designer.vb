<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmchebienthucong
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
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cbloaikho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cbbsanpham = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtsoluong = New DevComponents.Editors.DoubleInput()
        Me.dgvnguyenlieu = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.madv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tendv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dinhluong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soluong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.donvi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tonkho = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.giavon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.txtsoluong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvnguyenlieu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(16, 16)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(120, 22)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Kho"
        '
        'cbloaikho
        '
        Me.cbloaikho.DisplayMember = "Text"
        Me.cbloaikho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbloaikho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbloaikho.FormattingEnabled = True
        Me.cbloaikho.ItemHeight = 17
        Me.cbloaikho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbloaikho.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbloaikho.Location = New System.Drawing.Point(140, 14)
        Me.cbloaikho.Name = "cbloaikho"
        Me.cbloaikho.Size = New System.Drawing.Size(260, 24)
        Me.cbloaikho.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(16, 52)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(120, 22)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "Sản phẩm"
        '
        'cbbsanpham
        '
        Me.cbbsanpham.DisplayMember = "Text"
        Me.cbbsanpham.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbsanpham.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbsanpham.FormattingEnabled = True
        Me.cbbsanpham.ItemHeight = 17
        Me.cbbsanpham.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbsanpham.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbsanpham.Location = New System.Drawing.Point(140, 50)
        Me.cbbsanpham.Name = "cbbsanpham"
        Me.cbbsanpham.Size = New System.Drawing.Size(260, 24)
        Me.cbbsanpham.TabIndex = 3
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(420, 52)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(120, 22)
        Me.LabelX3.TabIndex = 4
        Me.LabelX3.Text = "Số lượng"
        '
        'txtsoluong
        '
        Me.txtsoluong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsoluong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsoluong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsoluong.InputMouseWheelEnabled = False
        Me.txtsoluong.MouseWheelValueChangeEnabled = False
        Me.txtsoluong.ShowUpDown = True
        Me.txtsoluong.Increment = 1.0R
        Me.txtsoluong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsoluong.Location = New System.Drawing.Point(520, 50)
        Me.txtsoluong.Name = "txtsoluong"
        Me.txtsoluong.Size = New System.Drawing.Size(150, 24)
        Me.txtsoluong.TabIndex = 5
        Me.txtsoluong.MinValue = 0
        Me.txtsoluong.Value = 1
        '
        'dgvnguyenlieu
        '
        Me.dgvnguyenlieu.AllowUserToAddRows = False
        Me.dgvnguyenlieu.AllowUserToDeleteRows = False
        Me.dgvnguyenlieu.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvnguyenlieu.BackgroundColor = System.Drawing.Color.White
        Me.dgvnguyenlieu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvnguyenlieu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.madv, Me.tendv, Me.dinhluong, Me.soluong, Me.donvi, Me.tonkho, Me.giavon})
        Me.dgvnguyenlieu.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvnguyenlieu.RowHeadersVisible = False
        Me.dgvnguyenlieu.RowTemplate.Height = 28
        Me.dgvnguyenlieu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvnguyenlieu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvnguyenlieu.Location = New System.Drawing.Point(16, 88)
        Me.dgvnguyenlieu.Name = "dgvnguyenlieu"
        Me.dgvnguyenlieu.Size = New System.Drawing.Size(788, 360)
        Me.dgvnguyenlieu.TabIndex = 6
        '
        'madv
        '
        Me.madv.HeaderText = "Mã nguyên liệu"
        Me.madv.Name = "madv"
        Me.madv.ReadOnly = True
        '
        'tendv
        '
        Me.tendv.HeaderText = "Tên nguyên liệu"
        Me.tendv.Name = "tendv"
        Me.tendv.ReadOnly = True
        '
        'dinhluong
        '
        Me.dinhluong.HeaderText = "Định lượng"
        Me.dinhluong.Name = "dinhluong"
        Me.dinhluong.ReadOnly = True
        '
        'soluong
        '
        Me.soluong.HeaderText = "Số lượng dùng"
        Me.soluong.Name = "soluong"
        Me.soluong.ReadOnly = True
        '
        'donvi
        '
        Me.donvi.HeaderText = "Đơn vị"
        Me.donvi.Name = "donvi"
        Me.donvi.ReadOnly = True
        '
        'tonkho
        '
        Me.tonkho.HeaderText = "Tồn kho"
        Me.tonkho.Name = "tonkho"
        Me.tonkho.ReadOnly = True
        '
        'giavon
        '
        Me.giavon.HeaderText = "Giá vốn"
        Me.giavon.Name = "giavon"
        Me.giavon.Visible = False
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Location = New System.Drawing.Point(574, 464)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(110, 36)
        Me.btnluu.TabIndex = 7
        Me.btnluu.Text = "Chế biến"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Location = New System.Drawing.Point(694, 464)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 36)
        Me.btnthoat.TabIndex = 8
        Me.btnthoat.Text = "Thoát"
        '
        'frmchebienthucong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(820, 520)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.dgvnguyenlieu)
        Me.Controls.Add(Me.txtsoluong)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.cbbsanpham)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.cbloaikho)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Name = "frmchebienthucong"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chế biến thủ công"
        CType(Me.txtsoluong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvnguyenlieu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbloaikho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbsanpham As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtsoluong As DevComponents.Editors.DoubleInput
    Friend WithEvents dgvnguyenlieu As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents madv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tendv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dinhluong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents soluong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents donvi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tonkho As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents giavon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
