<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmchuyendatcoc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmchuyendatcoc))
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cbbphong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtsotien = New DevComponents.Editors.IntegerInput()
        Me.btndoi_phong = New DevComponents.DotNetBar.ButtonX()
        Me.btnhuy = New DevComponents.DotNetBar.ButtonX()
        Me.txtmadatphong = New DevComponents.Editors.IntegerInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmadatphong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(12, 70)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(145, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "Chuyển vào phòng"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cbbphong
        '
        Me.cbbphong.DisplayMember = "Text"
        Me.cbbphong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbphong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbphong.FormattingEnabled = True
        Me.cbbphong.ItemHeight = 17
        Me.cbbphong.Location = New System.Drawing.Point(163, 70)
        Me.cbbphong.Name = "cbbphong"
        Me.cbbphong.Size = New System.Drawing.Size(124, 23)
        Me.cbbphong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbphong.TabIndex = 3
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(12, 41)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(145, 23)
        Me.LabelX3.TabIndex = 6
        Me.LabelX3.Text = "Số tiền đã đặt cọc"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtsotien
        '
        '
        '
        '
        Me.txtsotien.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsotien.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsotien.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsotien.DisplayFormat = "#,### đ"
        Me.txtsotien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsotien.Increment = 3
        Me.txtsotien.InputMouseWheelEnabled = False
        Me.txtsotien.IsInputReadOnly = True
        Me.txtsotien.Location = New System.Drawing.Point(163, 41)
        Me.txtsotien.MouseWheelValueChangeEnabled = False
        Me.txtsotien.Name = "txtsotien"
        Me.txtsotien.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtsotien.Size = New System.Drawing.Size(124, 23)
        Me.txtsotien.TabIndex = 7
        '
        'btndoi_phong
        '
        Me.btndoi_phong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btndoi_phong.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btndoi_phong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btndoi_phong.Image = Global.MELVITRO.My.Resources.Resources.save
        Me.btndoi_phong.Location = New System.Drawing.Point(44, 108)
        Me.btndoi_phong.Name = "btndoi_phong"
        Me.btndoi_phong.Size = New System.Drawing.Size(110, 36)
        Me.btndoi_phong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btndoi_phong.TabIndex = 8
        Me.btndoi_phong.Text = "Chuyển tiền cọc"
        '
        'btnhuy
        '
        Me.btnhuy.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnhuy.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnhuy.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnhuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnhuy.Image = Global.MELVITRO.My.Resources.Resources.cancel
        Me.btnhuy.Location = New System.Drawing.Point(172, 108)
        Me.btnhuy.Name = "btnhuy"
        Me.btnhuy.Size = New System.Drawing.Size(110, 36)
        Me.btnhuy.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnhuy.TabIndex = 9
        Me.btnhuy.Text = "Thoát"
        '
        'txtmadatphong
        '
        '
        '
        '
        Me.txtmadatphong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtmadatphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmadatphong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtmadatphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmadatphong.Increment = 3
        Me.txtmadatphong.InputMouseWheelEnabled = False
        Me.txtmadatphong.IsInputReadOnly = True
        Me.txtmadatphong.Location = New System.Drawing.Point(163, 10)
        Me.txtmadatphong.MouseWheelValueChangeEnabled = False
        Me.txtmadatphong.Name = "txtmadatphong"
        Me.txtmadatphong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmadatphong.Size = New System.Drawing.Size(124, 23)
        Me.txtmadatphong.TabIndex = 11
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 10)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(145, 23)
        Me.LabelX1.TabIndex = 10
        Me.LabelX1.Text = "Mã đặt phòng"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmchuyendatcoc
        '
        Me.AcceptButton = Me.btndoi_phong
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnhuy
        Me.ClientSize = New System.Drawing.Size(309, 147)
        Me.Controls.Add(Me.txtmadatphong)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.btnhuy)
        Me.Controls.Add(Me.btndoi_phong)
        Me.Controls.Add(Me.txtsotien)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.cbbphong)
        Me.Controls.Add(Me.LabelX2)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmchuyendatcoc"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chuyển đặt cọc"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.txtsotien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmadatphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbphong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtsotien As DevComponents.Editors.IntegerInput
    Friend WithEvents btndoi_phong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnhuy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtmadatphong As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
