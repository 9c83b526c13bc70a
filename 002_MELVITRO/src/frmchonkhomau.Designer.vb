<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmchonkhomau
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
        Me.cbbkhomau = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dgvkhomau = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.madv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tendv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soluong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.donvi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnok = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.dgvkhomau, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LabelX1.Text = "Kho mẫu"
        '
        'cbbkhomau
        '
        Me.cbbkhomau.DisplayMember = "Text"
        Me.cbbkhomau.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbkhomau.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbkhomau.FormattingEnabled = True
        Me.cbbkhomau.ItemHeight = 17
        Me.cbbkhomau.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbkhomau.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbkhomau.Location = New System.Drawing.Point(130, 14)
        Me.cbbkhomau.Name = "cbbkhomau"
        Me.cbbkhomau.Size = New System.Drawing.Size(300, 24)
        Me.cbbkhomau.TabIndex = 1
        '
        'dgvkhomau
        '
        Me.dgvkhomau.AllowUserToAddRows = False
        Me.dgvkhomau.AllowUserToDeleteRows = False
        Me.dgvkhomau.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvkhomau.BackgroundColor = System.Drawing.Color.White
        Me.dgvkhomau.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvkhomau.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.madv, Me.tendv, Me.soluong, Me.donvi})
        Me.dgvkhomau.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvkhomau.RowHeadersVisible = False
        Me.dgvkhomau.RowTemplate.Height = 28
        Me.dgvkhomau.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvkhomau.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvkhomau.Location = New System.Drawing.Point(16, 50)
        Me.dgvkhomau.Name = "dgvkhomau"
        Me.dgvkhomau.Size = New System.Drawing.Size(588, 300)
        Me.dgvkhomau.TabIndex = 2
        '
        'madv
        '
        Me.madv.HeaderText = "Mã hàng"
        Me.madv.Name = "madv"
        Me.madv.ReadOnly = True
        '
        'tendv
        '
        Me.tendv.HeaderText = "Tên hàng hóa"
        Me.tendv.Name = "tendv"
        Me.tendv.ReadOnly = True
        '
        'soluong
        '
        Me.soluong.HeaderText = "Số lượng"
        Me.soluong.Name = "soluong"
        Me.soluong.ReadOnly = True
        '
        'donvi
        '
        Me.donvi.HeaderText = "Đơn vị"
        Me.donvi.Name = "donvi"
        Me.donvi.ReadOnly = True
        '
        'btnok
        '
        Me.btnok.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnok.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnok.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnok.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnok.Location = New System.Drawing.Point(374, 364)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(110, 36)
        Me.btnok.TabIndex = 3
        Me.btnok.Text = "Chọn"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Location = New System.Drawing.Point(494, 364)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 36)
        Me.btnthoat.TabIndex = 4
        Me.btnthoat.Text = "Thoát"
        '
        'frmchonkhomau
        '
        Me.AcceptButton = Me.btnok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(620, 420)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.dgvkhomau)
        Me.Controls.Add(Me.cbbkhomau)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Name = "frmchonkhomau"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chọn kho mẫu"
        CType(Me.dgvkhomau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbkhomau As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dgvkhomau As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents madv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tendv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents soluong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents donvi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnok As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
