<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmchuyentien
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmchuyentien))
        Me.btnhuy = New DevComponents.DotNetBar.ButtonX()
        Me.btndoi_phong = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbbmaphongmoi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txttenphong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnxem = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'btnhuy
        '
        Me.btnhuy.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnhuy.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnhuy.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnhuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnhuy.Image = My.Resources.Resources.cancel
        Me.btnhuy.Location = New System.Drawing.Point(175, 91)
        Me.btnhuy.Name = "btnhuy"
        Me.btnhuy.Size = New System.Drawing.Size(110, 36)
        Me.btnhuy.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnhuy.TabIndex = 146
        Me.btnhuy.Text = "Hủy"
        '
        'btndoi_phong
        '
        Me.btndoi_phong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btndoi_phong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btndoi_phong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btndoi_phong.Image = My.Resources.Resources.save
        Me.btndoi_phong.Location = New System.Drawing.Point(22, 91)
        Me.btndoi_phong.Name = "btndoi_phong"
        Me.btndoi_phong.Size = New System.Drawing.Size(135, 36)
        Me.btndoi_phong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btndoi_phong.TabIndex = 145
        Me.btndoi_phong.Text = "Chuyển tiền"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 9)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(191, 23)
        Me.LabelX1.TabIndex = 147
        Me.LabelX1.Text = "Chuyển tiền thanh toán từ"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(12, 38)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(182, 23)
        Me.LabelX2.TabIndex = 148
        Me.LabelX2.Text = "đến"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(12, 135)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(304, 45)
        Me.LabelX3.TabIndex = 149
        Me.LabelX3.Text = "Lưu ý : Số tiền chuyển được lưu trong phòng mới trong phần đặt trước"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX3.WordWrap = True
        '
        'CheckBoxX1
        '
        '
        '
        '
        Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.CheckBoxX1.Location = New System.Drawing.Point(201, 56)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(100, 23)
        Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX1.TabIndex = 150
        Me.CheckBoxX1.Text = "Trong nhóm"
        '
        'cbbmaphongmoi
        '
        Me.cbbmaphongmoi.DisplayMember = "Text"
        Me.cbbmaphongmoi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaphongmoi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaphongmoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaphongmoi.FormattingEnabled = True
        Me.cbbmaphongmoi.ItemHeight = 17
        Me.cbbmaphongmoi.Location = New System.Drawing.Point(200, 38)
        Me.cbbmaphongmoi.Name = "cbbmaphongmoi"
        Me.cbbmaphongmoi.Size = New System.Drawing.Size(116, 23)
        Me.cbbmaphongmoi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaphongmoi.TabIndex = 151
        '
        'txttenphong
        '
        Me.txttenphong.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txttenphong.Border.Class = "TextBoxBorder"
        Me.txttenphong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttenphong.Enabled = False
        Me.txttenphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttenphong.ForeColor = System.Drawing.Color.Black
        Me.txttenphong.Location = New System.Drawing.Point(200, 10)
        Me.txttenphong.Name = "txttenphong"
        Me.txttenphong.Size = New System.Drawing.Size(116, 23)
        Me.txttenphong.TabIndex = 158
        '
        'btnxem
        '
        Me.btnxem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnxem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxem.Image = My.Resources.Resources.search
        Me.btnxem.Location = New System.Drawing.Point(322, 34)
        Me.btnxem.Name = "btnxem"
        Me.btnxem.Size = New System.Drawing.Size(31, 32)
        Me.btnxem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxem.TabIndex = 159
        '
        'frmchuyentien
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(353, 190)
        Me.Controls.Add(Me.btnxem)
        Me.Controls.Add(Me.txttenphong)
        Me.Controls.Add(Me.cbbmaphongmoi)
        Me.Controls.Add(Me.CheckBoxX1)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.btnhuy)
        Me.Controls.Add(Me.btndoi_phong)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmchuyentien"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trả phòng và chuyển tiền"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnhuy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btndoi_phong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cbbmaphongmoi As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txttenphong As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnxem As DevComponents.DotNetBar.ButtonX
End Class
