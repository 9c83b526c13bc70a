<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQLkho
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQLkho))
        Me.tabkho = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabsetkhomau = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel12 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabquydoi = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.qlhanghoa = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.chuyenhangnoibo = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel13 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabbckho = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tablockho = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.danhsachkho = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabbanhang = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabdinhluong = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.nhaphang = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabchebien = New DevComponents.DotNetBar.SuperTabItem()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        CType(Me.tabkho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabkho.SuspendLayout()
        Me.SuperTabControlPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabkho
        '
        '
        '
        '
        Me.tabkho.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabkho.ControlBox.MenuBox.Name = ""
        Me.tabkho.ControlBox.Name = ""
        Me.tabkho.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabkho.ControlBox.MenuBox, Me.tabkho.ControlBox.CloseBox})
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel5)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel7)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel12)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel9)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel13)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel6)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel4)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel10)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel3)
        Me.tabkho.Controls.Add(Me.SuperTabControlPanel11)
        Me.tabkho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabkho.Location = New System.Drawing.Point(0, 0)
        Me.tabkho.Name = "tabkho"
        Me.tabkho.ReorderTabsEnabled = True
        Me.tabkho.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabkho.SelectedTabIndex = 0
        Me.tabkho.Size = New System.Drawing.Size(1113, 545)
        Me.tabkho.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.tabkho.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.tabkho.TabHorizontalSpacing = 7
        Me.tabkho.TabIndex = 1
        Me.tabkho.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.MultiLine
        Me.tabkho.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.qlhanghoa, Me.danhsachkho, Me.tablockho, Me.tabbanhang, Me.nhaphang, Me.tabbckho, Me.chuyenhangnoibo, Me.tabdinhluong, Me.tabchebien, Me.tabquydoi, Me.tabsetkhomau})
        Me.tabkho.TabVerticalSpacing = 7
        Me.tabkho.Text = "Chế biến"
        '
        'SuperTabControlPanel7
        '
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel7.TabIndex = 0
        Me.SuperTabControlPanel7.TabItem = Me.tabsetkhomau
        '
        'tabsetkhomau
        '
        Me.tabsetkhomau.AttachedControl = Me.SuperTabControlPanel7
        Me.tabsetkhomau.GlobalItem = False
        Me.tabsetkhomau.Name = "tabsetkhomau"
        Me.tabsetkhomau.Text = "Set kho mẫu"
        '
        'SuperTabControlPanel12
        '
        Me.SuperTabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel12.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel12.Name = "SuperTabControlPanel12"
        Me.SuperTabControlPanel12.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel12.TabIndex = 0
        Me.SuperTabControlPanel12.TabItem = Me.tabquydoi
        '
        'tabquydoi
        '
        Me.tabquydoi.AttachedControl = Me.SuperTabControlPanel12
        Me.tabquydoi.GlobalItem = False
        Me.tabquydoi.Name = "tabquydoi"
        Me.tabquydoi.Text = "Quy đổi đơn vị"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.btnthoat)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem1
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Location = New System.Drawing.Point(149, 406)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(75, 23)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 3
        Me.btnthoat.Text = "Thoát"
        Me.btnthoat.Visible = False
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "SuperTabItem1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.qlhanghoa
        '
        'qlhanghoa
        '
        Me.qlhanghoa.AttachedControl = Me.SuperTabControlPanel1
        Me.qlhanghoa.GlobalItem = False
        Me.qlhanghoa.Name = "qlhanghoa"
        Me.qlhanghoa.Text = "Quản lý hàng hóa"
        '
        'SuperTabControlPanel9
        '
        Me.SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel9.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        Me.SuperTabControlPanel9.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel9.TabIndex = 0
        Me.SuperTabControlPanel9.TabItem = Me.chuyenhangnoibo
        '
        'chuyenhangnoibo
        '
        Me.chuyenhangnoibo.AttachedControl = Me.SuperTabControlPanel9
        Me.chuyenhangnoibo.GlobalItem = False
        Me.chuyenhangnoibo.Name = "chuyenhangnoibo"
        Me.chuyenhangnoibo.Text = "Chuyển hàng nội bộ"
        '
        'SuperTabControlPanel13
        '
        Me.SuperTabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel13.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel13.Name = "SuperTabControlPanel13"
        Me.SuperTabControlPanel13.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel13.TabIndex = 0
        Me.SuperTabControlPanel13.TabItem = Me.tabbckho
        '
        'tabbckho
        '
        Me.tabbckho.AttachedControl = Me.SuperTabControlPanel13
        Me.tabbckho.GlobalItem = False
        Me.tabbckho.Name = "tabbckho"
        Me.tabbckho.Text = "Báo cáo kho"
        '
        'SuperTabControlPanel6
        '
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel6.TabIndex = 0
        Me.SuperTabControlPanel6.TabItem = Me.tablockho
        '
        'tablockho
        '
        Me.tablockho.AttachedControl = Me.SuperTabControlPanel6
        Me.tablockho.GlobalItem = False
        Me.tablockho.Name = "tablockho"
        Me.tablockho.Text = "Lọc kho"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.danhsachkho
        '
        'danhsachkho
        '
        Me.danhsachkho.AttachedControl = Me.SuperTabControlPanel2
        Me.danhsachkho.GlobalItem = False
        Me.danhsachkho.Name = "danhsachkho"
        Me.danhsachkho.Text = "Danh sách kho"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.tabbanhang
        '
        'tabbanhang
        '
        Me.tabbanhang.AttachedControl = Me.SuperTabControlPanel4
        Me.tabbanhang.GlobalItem = False
        Me.tabbanhang.Name = "tabbanhang"
        Me.tabbanhang.Text = "Bán hàng"
        Me.tabbanhang.Visible = False
        '
        'SuperTabControlPanel10
        '
        Me.SuperTabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel10.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel10.Name = "SuperTabControlPanel10"
        Me.SuperTabControlPanel10.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel10.TabIndex = 0
        Me.SuperTabControlPanel10.TabItem = Me.tabdinhluong
        '
        'tabdinhluong
        '
        Me.tabdinhluong.AttachedControl = Me.SuperTabControlPanel10
        Me.tabdinhluong.GlobalItem = False
        Me.tabdinhluong.Name = "tabdinhluong"
        Me.tabdinhluong.Text = "Định lượng"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.nhaphang
        '
        'nhaphang
        '
        Me.nhaphang.AttachedControl = Me.SuperTabControlPanel3
        Me.nhaphang.GlobalItem = False
        Me.nhaphang.Name = "nhaphang"
        Me.nhaphang.Text = "Nhập hàng"
        '
        'SuperTabControlPanel11
        '
        Me.SuperTabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel11.Location = New System.Drawing.Point(125, 0)
        Me.SuperTabControlPanel11.Name = "SuperTabControlPanel11"
        Me.SuperTabControlPanel11.Size = New System.Drawing.Size(988, 545)
        Me.SuperTabControlPanel11.TabIndex = 0
        Me.SuperTabControlPanel11.TabItem = Me.tabchebien
        '
        'tabchebien
        '
        Me.tabchebien.AttachedControl = Me.SuperTabControlPanel11
        Me.tabchebien.GlobalItem = False
        Me.tabchebien.Name = "tabchebien"
        Me.tabchebien.Text = "Chế biến thủ công"
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewImageColumn1.FillWeight = 30.0!
        Me.DataGridViewImageColumn1.Frozen = True
        Me.DataGridViewImageColumn1.HeaderText = "Xóa"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 60
        '
        'frmQLkho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(1113, 545)
        Me.Controls.Add(Me.tabkho)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmQLkho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quản lý kho - hàng hóa"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.tabkho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabkho.ResumeLayout(False)
        Me.SuperTabControlPanel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents tabkho As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel5 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents qlhanghoa As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents danhsachkho As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents nhaphang As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel9 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents chuyenhangnoibo As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel10 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabdinhluong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel11 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabchebien As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTabControlPanel12 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabquydoi As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel13 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabbckho As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabbanhang As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel6 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tablockho As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel7 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabsetkhomau As DevComponents.DotNetBar.SuperTabItem
End Class
