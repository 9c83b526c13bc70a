<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmthietbiphu
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmthietbiphu))
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.maphong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tenphong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bomach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kenh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.trangthai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ten = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thaotac = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.btnchonphong = New System.Windows.Forms.Button()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.maphong, Me.tenphong, Me.bomach, Me.cong, Me.kenh, Me.trangthai, Me.ten, Me.thaotac})
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.Name = "dgv"
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.Size = New System.Drawing.Size(784, 561)
        Me.dgv.TabIndex = 0
        '
        'maphong
        '
        Me.maphong.HeaderText = "mã phòng"
        Me.maphong.Name = "maphong"
        Me.maphong.Visible = False
        '
        'tenphong
        '
        Me.tenphong.HeaderText = "Tên phòng"
        Me.tenphong.Name = "tenphong"
        Me.tenphong.ReadOnly = True
        '
        'bomach
        '
        Me.bomach.HeaderText = "bomach"
        Me.bomach.Name = "bomach"
        Me.bomach.Visible = False
        '
        'cong
        '
        Me.cong.HeaderText = "cong"
        Me.cong.Name = "cong"
        Me.cong.Visible = False
        '
        'kenh
        '
        Me.kenh.HeaderText = "kenh"
        Me.kenh.Name = "kenh"
        Me.kenh.Visible = False
        '
        'trangthai
        '
        Me.trangthai.HeaderText = "trangthai"
        Me.trangthai.Name = "trangthai"
        Me.trangthai.Visible = False
        '
        'ten
        '
        Me.ten.HeaderText = "ten"
        Me.ten.Name = "ten"
        Me.ten.Visible = False
        '
        'thaotac
        '
        Me.thaotac.HeaderText = "Thao tác"
        Me.thaotac.Name = "thaotac"
        Me.thaotac.Text = Nothing
        '
        'btnchonphong
        '
        Me.btnchonphong.Location = New System.Drawing.Point(653, 518)
        Me.btnchonphong.Name = "btnchonphong"
        Me.btnchonphong.Size = New System.Drawing.Size(119, 31)
        Me.btnchonphong.TabIndex = 1
        Me.btnchonphong.Text = "Phòng có khách"
        Me.btnchonphong.UseVisualStyleBackColor = True
        '
        'frmthietbiphu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.btnchonphong)
        Me.Controls.Add(Me.dgv)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmthietbiphu"
        Me.Text = "Quản lý thiết bị phụ"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents maphong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tenphong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bomach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kenh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trangthai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thaotac As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents btnchonphong As System.Windows.Forms.Button
End Class
