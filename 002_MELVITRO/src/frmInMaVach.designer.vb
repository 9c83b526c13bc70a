<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInMaVach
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInMaVach))
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.tenhanghoa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mavach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.giaban = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        Me.sotem = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbbchonloaitem = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbbchonmayin = New System.Windows.Forms.ComboBox()
        Me.btnin = New System.Windows.Forms.Button()
        Me.ckbmavach = New System.Windows.Forms.CheckBox()
        Me.ckbintenhanghoa = New System.Windows.Forms.CheckBox()
        Me.ckbingiaban = New System.Windows.Forms.CheckBox()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tenhanghoa, Me.mavach, Me.giaban, Me.sotem})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(478, 365)
        Me.dgv.TabIndex = 40
        '
        'tenhanghoa
        '
        Me.tenhanghoa.HeaderText = "Tên hàng hóa"
        Me.tenhanghoa.Name = "tenhanghoa"
        '
        'mavach
        '
        Me.mavach.HeaderText = "Mã Mạch"
        Me.mavach.Name = "mavach"
        '
        'giaban
        '
        Me.giaban.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.giaban.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.giaban.HeaderText = "Giá bán"
        Me.giaban.Increment = 1.0R
        Me.giaban.Name = "giaban"
        Me.giaban.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'sotem
        '
        Me.sotem.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.sotem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle3.Format = "#"
        Me.sotem.DefaultCellStyle = DataGridViewCellStyle3
        Me.sotem.DisplayFormat = "#"
        Me.sotem.HeaderText = "Số lượng in"
        Me.sotem.Name = "sotem"
        Me.sotem.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(495, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Chọn loại tem"
        '
        'cbbchonloaitem
        '
        Me.cbbchonloaitem.FormattingEnabled = True
        Me.cbbchonloaitem.Items.AddRange(New Object() {"1 tem 50 x 29 mm", "2 tem 70 x 22 mm"})
        Me.cbbchonloaitem.Location = New System.Drawing.Point(498, 38)
        Me.cbbchonloaitem.Name = "cbbchonloaitem"
        Me.cbbchonloaitem.Size = New System.Drawing.Size(195, 21)
        Me.cbbchonloaitem.TabIndex = 42
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(498, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Chọn máy in"
        '
        'cbbchonmayin
        '
        Me.cbbchonmayin.FormattingEnabled = True
        Me.cbbchonmayin.Location = New System.Drawing.Point(498, 151)
        Me.cbbchonmayin.Name = "cbbchonmayin"
        Me.cbbchonmayin.Size = New System.Drawing.Size(195, 21)
        Me.cbbchonmayin.TabIndex = 44
        '
        'btnin
        '
        Me.btnin.Location = New System.Drawing.Point(517, 194)
        Me.btnin.Name = "btnin"
        Me.btnin.Size = New System.Drawing.Size(151, 27)
        Me.btnin.TabIndex = 45
        Me.btnin.Text = "In tem"
        Me.btnin.UseVisualStyleBackColor = True
        '
        'ckbmavach
        '
        Me.ckbmavach.AutoSize = True
        Me.ckbmavach.Checked = True
        Me.ckbmavach.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbmavach.Location = New System.Drawing.Point(501, 66)
        Me.ckbmavach.Name = "ckbmavach"
        Me.ckbmavach.Size = New System.Drawing.Size(93, 17)
        Me.ckbmavach.TabIndex = 46
        Me.ckbmavach.Text = "In số mã vạch"
        Me.ckbmavach.UseVisualStyleBackColor = True
        '
        'ckbintenhanghoa
        '
        Me.ckbintenhanghoa.AutoSize = True
        Me.ckbintenhanghoa.Checked = True
        Me.ckbintenhanghoa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbintenhanghoa.Location = New System.Drawing.Point(501, 89)
        Me.ckbintenhanghoa.Name = "ckbintenhanghoa"
        Me.ckbintenhanghoa.Size = New System.Drawing.Size(101, 17)
        Me.ckbintenhanghoa.TabIndex = 47
        Me.ckbintenhanghoa.Text = "In tên hàng hóa"
        Me.ckbintenhanghoa.UseVisualStyleBackColor = True
        '
        'ckbingiaban
        '
        Me.ckbingiaban.AutoSize = True
        Me.ckbingiaban.Checked = True
        Me.ckbingiaban.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbingiaban.Location = New System.Drawing.Point(501, 112)
        Me.ckbingiaban.Name = "ckbingiaban"
        Me.ckbingiaban.Size = New System.Drawing.Size(73, 17)
        Me.ckbingiaban.TabIndex = 48
        Me.ckbingiaban.Text = "In giá bán"
        Me.ckbingiaban.UseVisualStyleBackColor = True
        '
        'frmInMaVach
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(705, 365)
        Me.Controls.Add(Me.ckbingiaban)
        Me.Controls.Add(Me.ckbintenhanghoa)
        Me.Controls.Add(Me.ckbmavach)
        Me.Controls.Add(Me.btnin)
        Me.Controls.Add(Me.cbbchonmayin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbbchonloaitem)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgv)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInMaVach"
        Me.Text = "In tem"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbbchonloaitem As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbbchonmayin As System.Windows.Forms.ComboBox
    Friend WithEvents btnin As System.Windows.Forms.Button
    Friend WithEvents ckbmavach As System.Windows.Forms.CheckBox
    Friend WithEvents ckbintenhanghoa As System.Windows.Forms.CheckBox
    Friend WithEvents ckbingiaban As System.Windows.Forms.CheckBox
    Friend WithEvents tenhanghoa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mavach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents giaban As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
    Friend WithEvents sotem As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
End Class
