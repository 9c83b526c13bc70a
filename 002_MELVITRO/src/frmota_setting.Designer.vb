<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmota_setting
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
        Me.txtuser = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtpass = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txthotelid = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtauthkey = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dgvloaiphong = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.maloaiphong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tenloaiphong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.maloaiphongota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rateplanid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LabelX1.Text = "Tài khoản"
        '
        'txtuser
        '
        Me.txtuser.Border.Class = "TextBoxBorder"
        Me.txtuser.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtuser.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtuser.Location = New System.Drawing.Point(150, 14)
        Me.txtuser.Name = "txtuser"
        Me.txtuser.Size = New System.Drawing.Size(240, 24)
        Me.txtuser.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(410, 16)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(120, 22)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "Mật khẩu"
        '
        'txtpass
        '
        Me.txtpass.Border.Class = "TextBoxBorder"
        Me.txtpass.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtpass.Location = New System.Drawing.Point(540, 14)
        Me.txtpass.Name = "txtpass"
        Me.txtpass.Size = New System.Drawing.Size(260, 24)
        Me.txtpass.TabIndex = 3
        Me.txtpass.UseSystemPasswordChar = True
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(16, 52)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(120, 22)
        Me.LabelX3.TabIndex = 4
        Me.LabelX3.Text = "Hotel ID"
        '
        'txthotelid
        '
        Me.txthotelid.Border.Class = "TextBoxBorder"
        Me.txthotelid.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthotelid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txthotelid.Location = New System.Drawing.Point(150, 50)
        Me.txthotelid.Name = "txthotelid"
        Me.txthotelid.Size = New System.Drawing.Size(240, 24)
        Me.txthotelid.TabIndex = 5
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(410, 52)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(120, 22)
        Me.LabelX4.TabIndex = 6
        Me.LabelX4.Text = "Auth key"
        '
        'txtauthkey
        '
        Me.txtauthkey.Border.Class = "TextBoxBorder"
        Me.txtauthkey.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtauthkey.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtauthkey.Location = New System.Drawing.Point(540, 50)
        Me.txtauthkey.Name = "txtauthkey"
        Me.txtauthkey.Size = New System.Drawing.Size(260, 24)
        Me.txtauthkey.TabIndex = 7
        '
        'dgvloaiphong
        '
        Me.dgvloaiphong.AllowUserToAddRows = False
        Me.dgvloaiphong.AllowUserToDeleteRows = False
        Me.dgvloaiphong.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvloaiphong.BackgroundColor = System.Drawing.Color.White
        Me.dgvloaiphong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvloaiphong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.maloaiphong, Me.tenloaiphong, Me.maloaiphongota, Me.rateplanid})
        Me.dgvloaiphong.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvloaiphong.RowHeadersVisible = False
        Me.dgvloaiphong.RowTemplate.Height = 28
        Me.dgvloaiphong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvloaiphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvloaiphong.Location = New System.Drawing.Point(16, 90)
        Me.dgvloaiphong.Name = "dgvloaiphong"
        Me.dgvloaiphong.Size = New System.Drawing.Size(788, 400)
        Me.dgvloaiphong.TabIndex = 8
        '
        'maloaiphong
        '
        Me.maloaiphong.HeaderText = "Mã loại phòng"
        Me.maloaiphong.Name = "maloaiphong"
        Me.maloaiphong.ReadOnly = True
        '
        'tenloaiphong
        '
        Me.tenloaiphong.HeaderText = "Tên loại phòng"
        Me.tenloaiphong.Name = "tenloaiphong"
        Me.tenloaiphong.ReadOnly = True
        '
        'maloaiphongota
        '
        Me.maloaiphongota.HeaderText = "Mã loại phòng OTA"
        Me.maloaiphongota.Name = "maloaiphongota"
        '
        'rateplanid
        '
        Me.rateplanid.HeaderText = "Rate plan ID"
        Me.rateplanid.Name = "rateplanid"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Location = New System.Drawing.Point(574, 504)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(110, 36)
        Me.btnluu.TabIndex = 9
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Location = New System.Drawing.Point(694, 504)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 36)
        Me.btnthoat.TabIndex = 10
        Me.btnthoat.Text = "Thoát"
        '
        'frmota_setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(820, 560)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.dgvloaiphong)
        Me.Controls.Add(Me.txtauthkey)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txthotelid)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txtpass)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtuser)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Name = "frmota_setting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cài đặt OTA"
        CType(Me.dgvloaiphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtuser As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtpass As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txthotelid As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtauthkey As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents dgvloaiphong As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents maloaiphong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tenloaiphong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents maloaiphongota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rateplanid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
