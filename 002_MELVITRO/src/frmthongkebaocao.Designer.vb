<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmthongkebaocao
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmthongkebaocao))
        Me.tab = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel16 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bcdatphong = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel22 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabtichdiem = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bctamtru = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel21 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabbctheoca = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bcdoanhthu = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel19 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabbckiemtoan = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bckho = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel17 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bcgiaoca = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bcchuyenphong = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bctraphong = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel20 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bctraphongchitiet = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel14 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabbcintamtinh = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel18 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabphantichdoanhthu = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel12 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabbcthuchitonghop = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bccongno = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bcnhanphong = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bcdonphong = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bcsuaphong = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tinhtrangphong = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel13 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.bcchiphi = New DevComponents.DotNetBar.SuperTabItem()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab
        '
        Me.tab.ControlBox.CloseBox.Name = ""
        Me.tab.ControlBox.MenuBox.Name = ""
        Me.tab.ControlBox.Name = ""
        Me.tab.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tab.ControlBox.MenuBox, Me.tab.ControlBox.CloseBox})
        Me.tab.Controls.Add(Me.SuperTabControlPanel1)
        Me.tab.Controls.Add(Me.SuperTabControlPanel16)
        Me.tab.Controls.Add(Me.SuperTabControlPanel22)
        Me.tab.Controls.Add(Me.SuperTabControlPanel10)
        Me.tab.Controls.Add(Me.SuperTabControlPanel21)
        Me.tab.Controls.Add(Me.SuperTabControlPanel2)
        Me.tab.Controls.Add(Me.SuperTabControlPanel19)
        Me.tab.Controls.Add(Me.SuperTabControlPanel7)
        Me.tab.Controls.Add(Me.SuperTabControlPanel17)
        Me.tab.Controls.Add(Me.SuperTabControlPanel5)
        Me.tab.Controls.Add(Me.SuperTabControlPanel4)
        Me.tab.Controls.Add(Me.SuperTabControlPanel20)
        Me.tab.Controls.Add(Me.SuperTabControlPanel14)
        Me.tab.Controls.Add(Me.SuperTabControlPanel18)
        Me.tab.Controls.Add(Me.SuperTabControlPanel12)
        Me.tab.Controls.Add(Me.SuperTabControlPanel8)
        Me.tab.Controls.Add(Me.SuperTabControlPanel3)
        Me.tab.Controls.Add(Me.SuperTabControlPanel6)
        Me.tab.Controls.Add(Me.SuperTabControlPanel9)
        Me.tab.Controls.Add(Me.SuperTabControlPanel11)
        Me.tab.Controls.Add(Me.SuperTabControlPanel13)
        Me.tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab.Location = New System.Drawing.Point(0, 0)
        Me.tab.Name = "tab"
        Me.tab.ReorderTabsEnabled = True
        Me.tab.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tab.SelectedTabIndex = 0
        Me.tab.Size = New System.Drawing.Size(822, 628)
        Me.tab.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.tab.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.tab.TabIndex = 0
        Me.tab.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.bcdoanhthu, Me.bcnhanphong, Me.bctraphong, Me.bctraphongchitiet, Me.tabbctheoca, Me.bcchuyenphong, Me.bcdonphong, Me.bcsuaphong, Me.bcgiaoca, Me.bckho, Me.bctamtru, Me.tinhtrangphong, Me.bcchiphi, Me.tabbcthuchitonghop, Me.bcdatphong, Me.bccongno, Me.tabbcintamtinh, Me.tabphantichdoanhthu, Me.tabbckiemtoan, Me.tabtichdiem})
        Me.tab.Text = "Báo cáo tổng hợp"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "SuperTabItem1"
        '
        'SuperTabControlPanel16
        '
        Me.SuperTabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel16.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel16.Name = "SuperTabControlPanel16"
        Me.SuperTabControlPanel16.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel16.TabIndex = 0
        Me.SuperTabControlPanel16.TabItem = Me.bcdatphong
        '
        'bcdatphong
        '
        Me.bcdatphong.AttachedControl = Me.SuperTabControlPanel16
        Me.bcdatphong.GlobalItem = False
        Me.bcdatphong.Name = "bcdatphong"
        Me.bcdatphong.Text = "Báo cáo đặt phòng"
        '
        'SuperTabControlPanel22
        '
        Me.SuperTabControlPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel22.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel22.Name = "SuperTabControlPanel22"
        Me.SuperTabControlPanel22.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel22.TabIndex = 0
        Me.SuperTabControlPanel22.TabItem = Me.tabtichdiem
        '
        'tabtichdiem
        '
        Me.tabtichdiem.AttachedControl = Me.SuperTabControlPanel22
        Me.tabtichdiem.GlobalItem = False
        Me.tabtichdiem.Name = "tabtichdiem"
        Me.tabtichdiem.Text = "Điểm tích lũy"
        '
        'SuperTabControlPanel10
        '
        Me.SuperTabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel10.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel10.Name = "SuperTabControlPanel10"
        Me.SuperTabControlPanel10.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel10.TabIndex = 0
        Me.SuperTabControlPanel10.TabItem = Me.bctamtru
        '
        'bctamtru
        '
        Me.bctamtru.AttachedControl = Me.SuperTabControlPanel10
        Me.bctamtru.GlobalItem = False
        Me.bctamtru.Name = "bctamtru"
        Me.bctamtru.Text = "Báo cáo khách hàng"
        '
        'SuperTabControlPanel21
        '
        Me.SuperTabControlPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel21.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel21.Margin = New System.Windows.Forms.Padding(2)
        Me.SuperTabControlPanel21.Name = "SuperTabControlPanel21"
        Me.SuperTabControlPanel21.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel21.TabIndex = 0
        Me.SuperTabControlPanel21.TabItem = Me.tabbctheoca
        '
        'tabbctheoca
        '
        Me.tabbctheoca.AttachedControl = Me.SuperTabControlPanel21
        Me.tabbctheoca.GlobalItem = False
        Me.tabbctheoca.Name = "tabbctheoca"
        Me.tabbctheoca.Text = "Báo cáo theo ca"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.bcdoanhthu
        '
        'bcdoanhthu
        '
        Me.bcdoanhthu.AttachedControl = Me.SuperTabControlPanel2
        Me.bcdoanhthu.GlobalItem = False
        Me.bcdoanhthu.Name = "bcdoanhthu"
        Me.bcdoanhthu.Text = "Báo cáo doanh thu"
        '
        'SuperTabControlPanel19
        '
        Me.SuperTabControlPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel19.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel19.Name = "SuperTabControlPanel19"
        Me.SuperTabControlPanel19.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel19.TabIndex = 0
        Me.SuperTabControlPanel19.TabItem = Me.tabbckiemtoan
        '
        'tabbckiemtoan
        '
        Me.tabbckiemtoan.AttachedControl = Me.SuperTabControlPanel19
        Me.tabbckiemtoan.GlobalItem = False
        Me.tabbckiemtoan.Name = "tabbckiemtoan"
        Me.tabbckiemtoan.Text = "Báo cáo kiểm toán"
        '
        'SuperTabControlPanel7
        '
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel7.TabIndex = 0
        Me.SuperTabControlPanel7.TabItem = Me.bckho
        '
        'bckho
        '
        Me.bckho.AttachedControl = Me.SuperTabControlPanel7
        Me.bckho.GlobalItem = False
        Me.bckho.Name = "bckho"
        Me.bckho.Text = "Báo cáo kho"
        '
        'SuperTabControlPanel17
        '
        Me.SuperTabControlPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel17.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel17.Name = "SuperTabControlPanel17"
        Me.SuperTabControlPanel17.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel17.TabIndex = 0
        Me.SuperTabControlPanel17.TabItem = Me.bcgiaoca
        '
        'bcgiaoca
        '
        Me.bcgiaoca.AttachedControl = Me.SuperTabControlPanel17
        Me.bcgiaoca.GlobalItem = False
        Me.bcgiaoca.Name = "bcgiaoca"
        Me.bcgiaoca.Text = "Báo cáo giao ca"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.bcchuyenphong
        '
        'bcchuyenphong
        '
        Me.bcchuyenphong.AttachedControl = Me.SuperTabControlPanel5
        Me.bcchuyenphong.GlobalItem = False
        Me.bcchuyenphong.Name = "bcchuyenphong"
        Me.bcchuyenphong.Text = "Báo cáo chuyển phòng"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.bctraphong
        '
        'bctraphong
        '
        Me.bctraphong.AttachedControl = Me.SuperTabControlPanel4
        Me.bctraphong.GlobalItem = False
        Me.bctraphong.Name = "bctraphong"
        Me.bctraphong.Text = "Báo cáo trả phòng"
        '
        'SuperTabControlPanel20
        '
        Me.SuperTabControlPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel20.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel20.Name = "SuperTabControlPanel20"
        Me.SuperTabControlPanel20.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel20.TabIndex = 0
        Me.SuperTabControlPanel20.TabItem = Me.bctraphongchitiet
        '
        'bctraphongchitiet
        '
        Me.bctraphongchitiet.AttachedControl = Me.SuperTabControlPanel20
        Me.bctraphongchitiet.GlobalItem = False
        Me.bctraphongchitiet.Name = "bctraphongchitiet"
        Me.bctraphongchitiet.Text = "Báo cáo trả phòng chi tiết"
        '
        'SuperTabControlPanel14
        '
        Me.SuperTabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel14.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel14.Name = "SuperTabControlPanel14"
        Me.SuperTabControlPanel14.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel14.TabIndex = 0
        Me.SuperTabControlPanel14.TabItem = Me.tabbcintamtinh
        '
        'tabbcintamtinh
        '
        Me.tabbcintamtinh.AttachedControl = Me.SuperTabControlPanel14
        Me.tabbcintamtinh.GlobalItem = False
        Me.tabbcintamtinh.Name = "tabbcintamtinh"
        Me.tabbcintamtinh.Text = "Báo cáo in tạm tính"
        Me.tabbcintamtinh.Visible = False
        '
        'SuperTabControlPanel18
        '
        Me.SuperTabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel18.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel18.Name = "SuperTabControlPanel18"
        Me.SuperTabControlPanel18.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel18.TabIndex = 0
        Me.SuperTabControlPanel18.TabItem = Me.tabphantichdoanhthu
        '
        'tabphantichdoanhthu
        '
        Me.tabphantichdoanhthu.AttachedControl = Me.SuperTabControlPanel18
        Me.tabphantichdoanhthu.GlobalItem = False
        Me.tabphantichdoanhthu.Name = "tabphantichdoanhthu"
        Me.tabphantichdoanhthu.Text = "Phần tích doanh thu"
        '
        'SuperTabControlPanel12
        '
        Me.SuperTabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel12.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel12.Name = "SuperTabControlPanel12"
        Me.SuperTabControlPanel12.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel12.TabIndex = 0
        Me.SuperTabControlPanel12.TabItem = Me.tabbcthuchitonghop
        '
        'tabbcthuchitonghop
        '
        Me.tabbcthuchitonghop.AttachedControl = Me.SuperTabControlPanel12
        Me.tabbcthuchitonghop.GlobalItem = False
        Me.tabbcthuchitonghop.Name = "tabbcthuchitonghop"
        Me.tabbcthuchitonghop.Text = "Báo cáo thu chi tổng hợp"
        '
        'SuperTabControlPanel8
        '
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel8.TabIndex = 0
        Me.SuperTabControlPanel8.TabItem = Me.bccongno
        '
        'bccongno
        '
        Me.bccongno.AttachedControl = Me.SuperTabControlPanel8
        Me.bccongno.GlobalItem = False
        Me.bccongno.Name = "bccongno"
        Me.bccongno.Text = "Báo cáo công nợ"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.bcnhanphong
        '
        'bcnhanphong
        '
        Me.bcnhanphong.AttachedControl = Me.SuperTabControlPanel3
        Me.bcnhanphong.GlobalItem = False
        Me.bcnhanphong.Name = "bcnhanphong"
        Me.bcnhanphong.Text = "Báo cáo nhận phòng"
        '
        'SuperTabControlPanel6
        '
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel6.TabIndex = 0
        Me.SuperTabControlPanel6.TabItem = Me.bcdonphong
        '
        'bcdonphong
        '
        Me.bcdonphong.AttachedControl = Me.SuperTabControlPanel6
        Me.bcdonphong.GlobalItem = False
        Me.bcdonphong.Name = "bcdonphong"
        Me.bcdonphong.Text = "Báo cáo dọn phòng"
        '
        'SuperTabControlPanel9
        '
        Me.SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel9.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        Me.SuperTabControlPanel9.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel9.TabIndex = 0
        Me.SuperTabControlPanel9.TabItem = Me.bcsuaphong
        '
        'bcsuaphong
        '
        Me.bcsuaphong.AttachedControl = Me.SuperTabControlPanel9
        Me.bcsuaphong.GlobalItem = False
        Me.bcsuaphong.Name = "bcsuaphong"
        Me.bcsuaphong.Text = "Báo cáo sửa phòng"
        '
        'SuperTabControlPanel11
        '
        Me.SuperTabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel11.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel11.Name = "SuperTabControlPanel11"
        Me.SuperTabControlPanel11.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel11.TabIndex = 0
        Me.SuperTabControlPanel11.TabItem = Me.tinhtrangphong
        '
        'tinhtrangphong
        '
        Me.tinhtrangphong.AttachedControl = Me.SuperTabControlPanel11
        Me.tinhtrangphong.GlobalItem = False
        Me.tinhtrangphong.Name = "tinhtrangphong"
        Me.tinhtrangphong.Text = "Tình trạng phòng hiện tại"
        '
        'SuperTabControlPanel13
        '
        Me.SuperTabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel13.Location = New System.Drawing.Point(145, 0)
        Me.SuperTabControlPanel13.Name = "SuperTabControlPanel13"
        Me.SuperTabControlPanel13.Size = New System.Drawing.Size(677, 628)
        Me.SuperTabControlPanel13.TabIndex = 0
        Me.SuperTabControlPanel13.TabItem = Me.bcchiphi
        '
        'bcchiphi
        '
        Me.bcchiphi.AttachedControl = Me.SuperTabControlPanel13
        Me.bcchiphi.GlobalItem = False
        Me.bcchiphi.Name = "bcchiphi"
        Me.bcchiphi.Text = "Báo cáo thu - chi ngoài"
        '
        'frmthongkebaocao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(822, 628)
        Me.Controls.Add(Me.tab)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmthongkebaocao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thống kê - Báo cáo"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tab As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel7 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bckho As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel6 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bcdonphong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel5 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bcchuyenphong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bctraphong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bcnhanphong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bcdoanhthu As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel10 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bctamtru As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel11 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tinhtrangphong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel13 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bcchiphi As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel16 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bcdatphong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel17 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bcgiaoca As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel9 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bcsuaphong As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel8 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bccongno As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel12 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabbcthuchitonghop As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel14 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabbcintamtinh As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel18 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabphantichdoanhthu As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel19 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabbckiemtoan As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel20 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents bctraphongchitiet As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel21 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabbctheoca As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel22 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabtichdiem As DevComponents.DotNetBar.SuperTabItem
End Class
