Partial Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMAIN))
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel()
        Me.rbbkhoathetu = New DevComponents.DotNetBar.RibbonBar()
        Me.btnghixoathe = New DevComponents.DotNetBar.ButtonItem()
        Me.btnreadcard = New DevComponents.DotNetBar.ButtonItem()
        Me.btnxoathe = New DevComponents.DotNetBar.ButtonItem()
        Me.Rbbota = New DevComponents.DotNetBar.RibbonBar()
        Me.btnota = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar()
        Me.btndatphong = New DevComponents.DotNetBar.ButtonItem()
        Me.btnkhachdoan = New DevComponents.DotNetBar.ButtonItem()
        Me.btntradoan = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar12 = New DevComponents.DotNetBar.RibbonBar()
        Me.btndanhsachKH = New DevComponents.DotNetBar.ButtonItem()
        Me.btntamtru = New DevComponents.DotNetBar.ButtonItem()
        Me.btndothatlac = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar11 = New DevComponents.DotNetBar.RibbonBar()
        Me.btn_chi_phi = New DevComponents.DotNetBar.ButtonItem()
        Me.btngd_noi_bo = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_giao_ca = New DevComponents.DotNetBar.ButtonItem()
        Me.btnquydoingoaite = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel()
        Me.Rbbkiemtoan = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnNhatKy = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar()
        Me.btn_bcnhaphang = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_xuat_kho = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTon_kho = New DevComponents.DotNetBar.ButtonItem()
        Me.RbbBao_cao = New DevComponents.DotNetBar.RibbonBar()
        Me.btnbao_cao_doanh_thu = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCong_no = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar13 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnloaiphong = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.btnkhuvuc = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.btnsapxep = New DevComponents.DotNetBar.ButtonItem()
        Me.sapxeptheophong = New DevComponents.DotNetBar.ButtonItem()
        Me.sapxeptheoloaiphong = New DevComponents.DotNetBar.ButtonItem()
        Me.sapxeptheokhuvuc = New DevComponents.DotNetBar.ButtonItem()
        Me.sapxeptheotinhtrang = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnThong_tin_nguoi_dung = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDang_xuat = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnSystem_Exit = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.btngiaodien = New DevComponents.DotNetBar.ButtonItem()
        Me.btndoigiaodien = New DevComponents.DotNetBar.ButtonItem()
        Me.btngdthugon = New DevComponents.DotNetBar.ButtonItem()
        Me.btngiaodienchitiet = New DevComponents.DotNetBar.ButtonItem()
        Me.btngdtuychinh = New DevComponents.DotNetBar.ButtonItem()
        Me.btntuychinhgiaodien = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnIn_HD = New DevComponents.DotNetBar.ButtonItem()
        Me.btnphongao = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar()
        Me.btn_nhap_hang = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_ban_hang = New DevComponents.DotNetBar.ButtonItem()
        Me.btnBanHang = New DevComponents.DotNetBar.ButtonItem()
        Me.btnbanhangkhac = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel()
        Me.Rbbthietbiphu = New DevComponents.DotNetBar.RibbonBar()
        Me.btnthietbiphu = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBarSOS = New DevComponents.DotNetBar.RibbonBar()
        Me.btnSOS = New DevComponents.DotNetBar.ButtonItem()
        Me.RbbMail = New DevComponents.DotNetBar.RibbonBar()
        Me.btnThongTin = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMail = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_thiet_lap_khac = New DevComponents.DotNetBar.ButtonItem()
        Me.rbbPhong = New DevComponents.DotNetBar.RibbonBar()
        Me.btnUpdate_phong = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnTai_khoan = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar14 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnteamviewer = New DevComponents.DotNetBar.ButtonItem()
        Me.btnanydesk = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar10 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnphanmem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnbanquyen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnupdate = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar9 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnhuongdan = New DevComponents.DotNetBar.ButtonItem()
        Me.btnContact = New DevComponents.DotNetBar.ButtonItem()
        Me.TabHe_thong = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabDanh_muc_phong = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabThong_ke = New DevComponents.DotNetBar.RibbonTabItem()
        Me.Tabthietlap = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabTro_giup = New DevComponents.DotNetBar.RibbonTabItem()
        Me.btnBackUp_CSDL = New DevComponents.DotNetBar.ButtonItem()
        Me.btnKhoi_phuc_CSDL = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.btnBao_cao_theo_ngay = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnBao_cao_theo_thang = New DevComponents.DotNetBar.ButtonItem()
        Me.lblGio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_ngay = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnMach = New DevComponents.DotNetBar.ButtonItem()
        Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.MetroStatusBar1 = New DevComponents.DotNetBar.Metro.MetroStatusBar()
        Me.lbldatetime = New DevComponents.DotNetBar.LabelItem()
        Me.lblChuChay = New DevComponents.DotNetBar.LabelItem()
        Me.lblThong_tin_nha_nghi = New DevComponents.DotNetBar.LabelItem()
        Me.SliderItem1 = New DevComponents.DotNetBar.SliderItem()
        Me.MetroStatusBar2 = New DevComponents.DotNetBar.Metro.MetroStatusBar()
        Me.p00 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.p11 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.p44 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.p66 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.p33 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.p55 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.lbdatphong = New DevComponents.DotNetBar.LabelItem()
        Me.MetroTileItem1 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.timer1s = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuThuePhong = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuThongtin_thuePhong = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDichVu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDoiPhong = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuKhach_raNgoai = New System.Windows.Forms.ToolStripMenuItem()
        Me.menubaoban = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuThiếtBịPhụToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenudatphongToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuNhanDatPhong = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuHuyDatPhong = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDonPhong = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuXemPhong = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menusuaphong = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Timer5p = New System.Windows.Forms.Timer(Me.components)
        Me.tabdatnhanh = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SwitchButtonItem2 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.tabfillter = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabview = New DevComponents.DotNetBar.SuperTabControl()
        Me.CircularProgress1 = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.SwitchButtonItem3 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.Timercamon = New System.Windows.Forms.Timer(Me.components)
        Me.Timerxinchao = New System.Windows.Forms.Timer(Me.components)
        Me.Timersentmailngay = New System.Windows.Forms.Timer(Me.components)
        Me.Timersentmailtuan = New System.Windows.Forms.Timer(Me.components)
        Me.Timersentmailthang = New System.Windows.Forms.Timer(Me.components)
        Me.Timerkiemtoan = New System.Windows.Forms.Timer(Me.components)
        Me.Timerbackup = New System.Windows.Forms.Timer(Me.components)
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanel5.SuspendLayout()
        Me.RibbonPanel4.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.tabdatnhanh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabdatnhanh.SuspendLayout()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        CType(Me.tabview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = False
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'RibbonControl1
        '
        Me.RibbonControl1.BackColor = System.Drawing.Color.White
        Me.RibbonControl1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonControl1.CaptionVisible = True
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel5)
        Me.RibbonControl1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.RibbonControl1, "RibbonControl1")
        Me.RibbonControl1.ForeColor = System.Drawing.Color.Black
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabHe_thong, Me.TabDanh_muc_phong, Me.TabThong_ke, Me.Tabthietlap, Me.TabTro_giup})
        Me.RibbonControl1.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonControl1.SystemText.MaximizeRibbonText = resources.GetString("RibbonControl1.SystemText.MaximizeRibbonText")
        Me.RibbonControl1.SystemText.MinimizeRibbonText = resources.GetString("RibbonControl1.SystemText.MinimizeRibbonText")
        Me.RibbonControl1.SystemText.QatAddItemText = resources.GetString("RibbonControl1.SystemText.QatAddItemText")
        Me.RibbonControl1.SystemText.QatCustomizeMenuLabel = resources.GetString("RibbonControl1.SystemText.QatCustomizeMenuLabel")
        Me.RibbonControl1.SystemText.QatCustomizeText = resources.GetString("RibbonControl1.SystemText.QatCustomizeText")
        Me.RibbonControl1.SystemText.QatDialogAddButton = resources.GetString("RibbonControl1.SystemText.QatDialogAddButton")
        Me.RibbonControl1.SystemText.QatDialogCancelButton = resources.GetString("RibbonControl1.SystemText.QatDialogCancelButton")
        Me.RibbonControl1.SystemText.QatDialogCaption = resources.GetString("RibbonControl1.SystemText.QatDialogCaption")
        Me.RibbonControl1.SystemText.QatDialogCategoriesLabel = resources.GetString("RibbonControl1.SystemText.QatDialogCategoriesLabel")
        Me.RibbonControl1.SystemText.QatDialogOkButton = resources.GetString("RibbonControl1.SystemText.QatDialogOkButton")
        Me.RibbonControl1.SystemText.QatDialogPlacementCheckbox = resources.GetString("RibbonControl1.SystemText.QatDialogPlacementCheckbox")
        Me.RibbonControl1.SystemText.QatDialogRemoveButton = resources.GetString("RibbonControl1.SystemText.QatDialogRemoveButton")
        Me.RibbonControl1.SystemText.QatPlaceAboveRibbonText = resources.GetString("RibbonControl1.SystemText.QatPlaceAboveRibbonText")
        Me.RibbonControl1.SystemText.QatPlaceBelowRibbonText = resources.GetString("RibbonControl1.SystemText.QatPlaceBelowRibbonText")
        Me.RibbonControl1.SystemText.QatRemoveItemText = resources.GetString("RibbonControl1.SystemText.QatRemoveItemText")
        Me.RibbonControl1.TabGroupHeight = 14
        Me.RibbonControl1.TabGroupsVisible = True
        Me.RibbonControl1.TabStop = True
        Me.RibbonControl1.UseExternalCustomization = True
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonPanel2.Controls.Add(Me.rbbkhoathetu)
        Me.RibbonPanel2.Controls.Add(Me.Rbbota)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar5)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar12)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar11)
        resources.ApplyResources(Me.RibbonPanel2, "RibbonPanel2")
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbbkhoathetu
        '
        Me.rbbkhoathetu.AutoOverflowEnabled = True
        Me.rbbkhoathetu.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbbkhoathetu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbbkhoathetu.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.rbbkhoathetu, "rbbkhoathetu")
        Me.rbbkhoathetu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnghixoathe, Me.btnreadcard, Me.btnxoathe})
        Me.rbbkhoathetu.Name = "rbbkhoathetu"
        Me.rbbkhoathetu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.rbbkhoathetu.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbbkhoathetu.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnghixoathe
        '
        Me.btnghixoathe.FixedSize = New System.Drawing.Size(85, 70)
        Me.btnghixoathe.Image = My.Resources.Resources.lockcard
        Me.btnghixoathe.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnghixoathe.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btnghixoathe.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnghixoathe.Name = "btnghixoathe"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnghixoathe, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnghixoathe.SuperTooltip"), resources.GetString("btnghixoathe.SuperTooltip1"), resources.GetString("btnghixoathe.SuperTooltip2"), CType(resources.GetObject("btnghixoathe.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnghixoathe.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnghixoathe.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor), CType(resources.GetObject("btnghixoathe.SuperTooltip6"), Boolean), CType(resources.GetObject("btnghixoathe.SuperTooltip7"), Boolean), CType(resources.GetObject("btnghixoathe.SuperTooltip8"), System.Drawing.Size)))
        resources.ApplyResources(Me.btnghixoathe, "btnghixoathe")
        '
        'btnreadcard
        '
        Me.btnreadcard.FixedSize = New System.Drawing.Size(85, 70)
        Me.btnreadcard.Image = My.Resources.Resources.readcard2
        Me.btnreadcard.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnreadcard.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btnreadcard.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnreadcard.Name = "btnreadcard"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnreadcard, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnreadcard.SuperTooltip"), resources.GetString("btnreadcard.SuperTooltip1"), resources.GetString("btnreadcard.SuperTooltip2"), CType(resources.GetObject("btnreadcard.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnreadcard.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnreadcard.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor), CType(resources.GetObject("btnreadcard.SuperTooltip6"), Boolean), CType(resources.GetObject("btnreadcard.SuperTooltip7"), Boolean), CType(resources.GetObject("btnreadcard.SuperTooltip8"), System.Drawing.Size)))
        resources.ApplyResources(Me.btnreadcard, "btnreadcard")
        '
        'btnxoathe
        '
        Me.btnxoathe.FixedSize = New System.Drawing.Size(85, 70)
        Me.btnxoathe.Image = My.Resources.Resources.readcrad
        Me.btnxoathe.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnxoathe.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btnxoathe.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnxoathe.Name = "btnxoathe"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnxoathe, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnxoathe.SuperTooltip"), resources.GetString("btnxoathe.SuperTooltip1"), resources.GetString("btnxoathe.SuperTooltip2"), CType(resources.GetObject("btnxoathe.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnxoathe.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnxoathe.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor), CType(resources.GetObject("btnxoathe.SuperTooltip6"), Boolean), CType(resources.GetObject("btnxoathe.SuperTooltip7"), Boolean), CType(resources.GetObject("btnxoathe.SuperTooltip8"), System.Drawing.Size)))
        resources.ApplyResources(Me.btnxoathe, "btnxoathe")
        '
        'Rbbota
        '
        Me.Rbbota.AutoOverflowEnabled = True
        Me.Rbbota.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rbbota.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rbbota.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.Rbbota, "Rbbota")
        Me.Rbbota.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnota})
        Me.Rbbota.Name = "Rbbota"
        Me.Rbbota.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.Rbbota.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rbbota.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnota
        '
        Me.btnota.FixedSize = New System.Drawing.Size(85, 70)
        Me.btnota.Image = My.Resources.Resources.ota
        Me.btnota.ImageFixedSize = New System.Drawing.Size(64, 64)
        Me.btnota.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnota.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnota.Name = "btnota"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnota, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnota.SuperTooltip"), resources.GetString("btnota.SuperTooltip1"), resources.GetString("btnota.SuperTooltip2"), CType(resources.GetObject("btnota.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnota.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnota.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor), CType(resources.GetObject("btnota.SuperTooltip6"), Boolean), CType(resources.GetObject("btnota.SuperTooltip7"), Boolean), CType(resources.GetObject("btnota.SuperTooltip8"), System.Drawing.Size)))
        '
        'RibbonBar5
        '
        Me.RibbonBar5.AutoOverflowEnabled = True
        Me.RibbonBar5.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar5, "RibbonBar5")
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btndatphong, Me.btnkhachdoan, Me.btntradoan})
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btndatphong
        '
        Me.btndatphong.FixedSize = New System.Drawing.Size(85, 70)
        Me.btndatphong.Image = My.Resources.Resources.datphong
        Me.btndatphong.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btndatphong.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btndatphong.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btndatphong.Name = "btndatphong"
        Me.SuperTooltip1.SetSuperTooltip(Me.btndatphong, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btndatphong.SuperTooltip"), resources.GetString("btndatphong.SuperTooltip1"), resources.GetString("btndatphong.SuperTooltip2"), CType(resources.GetObject("btndatphong.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btndatphong.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btndatphong.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor), CType(resources.GetObject("btndatphong.SuperTooltip6"), Boolean), CType(resources.GetObject("btndatphong.SuperTooltip7"), Boolean), CType(resources.GetObject("btndatphong.SuperTooltip8"), System.Drawing.Size)))
        resources.ApplyResources(Me.btndatphong, "btndatphong")
        '
        'btnkhachdoan
        '
        Me.btnkhachdoan.FixedSize = New System.Drawing.Size(80, 70)
        Me.btnkhachdoan.Image = My.Resources.Resources.khachdoan
        Me.btnkhachdoan.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnkhachdoan.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btnkhachdoan.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnkhachdoan.Name = "btnkhachdoan"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnkhachdoan, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnkhachdoan.SuperTooltip"), resources.GetString("btnkhachdoan.SuperTooltip1"), resources.GetString("btnkhachdoan.SuperTooltip2"), CType(resources.GetObject("btnkhachdoan.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnkhachdoan.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnkhachdoan.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor), CType(resources.GetObject("btnkhachdoan.SuperTooltip6"), Boolean), CType(resources.GetObject("btnkhachdoan.SuperTooltip7"), Boolean), CType(resources.GetObject("btnkhachdoan.SuperTooltip8"), System.Drawing.Size)))
        resources.ApplyResources(Me.btnkhachdoan, "btnkhachdoan")
        '
        'btntradoan
        '
        Me.btntradoan.FixedSize = New System.Drawing.Size(70, 70)
        Me.btntradoan.Image = My.Resources.Resources.khachdoanout
        Me.btntradoan.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btntradoan.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btntradoan.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btntradoan.Name = "btntradoan"
        Me.SuperTooltip1.SetSuperTooltip(Me.btntradoan, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btntradoan.SuperTooltip"), resources.GetString("btntradoan.SuperTooltip1"), resources.GetString("btntradoan.SuperTooltip2"), CType(resources.GetObject("btntradoan.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btntradoan.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btntradoan.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        resources.ApplyResources(Me.btntradoan, "btntradoan")
        '
        'RibbonBar12
        '
        Me.RibbonBar12.AutoOverflowEnabled = True
        Me.RibbonBar12.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar12.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar12, "RibbonBar12")
        Me.RibbonBar12.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btndanhsachKH, Me.btntamtru, Me.btndothatlac})
        Me.RibbonBar12.Name = "RibbonBar12"
        Me.RibbonBar12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar12.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar12.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btndanhsachKH
        '
        Me.btndanhsachKH.FixedSize = New System.Drawing.Size(70, 70)
        Me.btndanhsachKH.Image = My.Resources.Resources.danhsachkhachhang
        Me.btndanhsachKH.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btndanhsachKH.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btndanhsachKH.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btndanhsachKH.Name = "btndanhsachKH"
        resources.ApplyResources(Me.btndanhsachKH, "btndanhsachKH")
        '
        'btntamtru
        '
        Me.btntamtru.FixedSize = New System.Drawing.Size(70, 70)
        Me.btntamtru.Image = My.Resources.Resources.tamtru
        Me.btntamtru.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btntamtru.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btntamtru.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btntamtru.Name = "btntamtru"
        resources.ApplyResources(Me.btntamtru, "btntamtru")
        '
        'btndothatlac
        '
        Me.btndothatlac.FixedSize = New System.Drawing.Size(70, 70)
        Me.btndothatlac.Image = My.Resources.Resources.lost
        Me.btndothatlac.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btndothatlac.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btndothatlac.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btndothatlac.Name = "btndothatlac"
        resources.ApplyResources(Me.btndothatlac, "btndothatlac")
        '
        'RibbonBar11
        '
        Me.RibbonBar11.AutoOverflowEnabled = True
        Me.RibbonBar11.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar11.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar11, "RibbonBar11")
        Me.RibbonBar11.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_chi_phi, Me.btngd_noi_bo, Me.btn_giao_ca, Me.btnquydoingoaite})
        Me.RibbonBar11.Name = "RibbonBar11"
        Me.RibbonBar11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar11.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar11.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btn_chi_phi
        '
        Me.btn_chi_phi.FixedSize = New System.Drawing.Size(70, 70)
        Me.btn_chi_phi.Image = My.Resources.Resources.chiphi
        Me.btn_chi_phi.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btn_chi_phi.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btn_chi_phi.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_chi_phi.Name = "btn_chi_phi"
        Me.SuperTooltip1.SetSuperTooltip(Me.btn_chi_phi, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btn_chi_phi.SuperTooltip"), resources.GetString("btn_chi_phi.SuperTooltip1"), resources.GetString("btn_chi_phi.SuperTooltip2"), CType(resources.GetObject("btn_chi_phi.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btn_chi_phi.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btn_chi_phi.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        resources.ApplyResources(Me.btn_chi_phi, "btn_chi_phi")
        '
        'btngd_noi_bo
        '
        Me.btngd_noi_bo.Image = My.Resources.Resources.giaodichnoibo
        Me.btngd_noi_bo.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btngd_noi_bo.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btngd_noi_bo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btngd_noi_bo.Name = "btngd_noi_bo"
        resources.ApplyResources(Me.btngd_noi_bo, "btngd_noi_bo")
        '
        'btn_giao_ca
        '
        Me.btn_giao_ca.FixedSize = New System.Drawing.Size(70, 70)
        Me.btn_giao_ca.Image = My.Resources.Resources.giaoca
        Me.btn_giao_ca.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btn_giao_ca.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btn_giao_ca.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_giao_ca.Name = "btn_giao_ca"
        resources.ApplyResources(Me.btn_giao_ca, "btn_giao_ca")
        '
        'btnquydoingoaite
        '
        Me.btnquydoingoaite.FixedSize = New System.Drawing.Size(70, 70)
        Me.btnquydoingoaite.Image = My.Resources.Resources.tygia
        Me.btnquydoingoaite.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnquydoingoaite.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnquydoingoaite.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnquydoingoaite.Name = "btnquydoingoaite"
        resources.ApplyResources(Me.btnquydoingoaite, "btnquydoingoaite")
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonPanel3.Controls.Add(Me.Rbbkiemtoan)
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar8)
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar7)
        Me.RibbonPanel3.Controls.Add(Me.RbbBao_cao)
        resources.ApplyResources(Me.RibbonPanel3, "RibbonPanel3")
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'Rbbkiemtoan
        '
        Me.Rbbkiemtoan.AutoOverflowEnabled = True
        Me.Rbbkiemtoan.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rbbkiemtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rbbkiemtoan.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.Rbbkiemtoan, "Rbbkiemtoan")
        Me.Rbbkiemtoan.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1})
        Me.Rbbkiemtoan.Name = "Rbbkiemtoan"
        Me.Rbbkiemtoan.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.Rbbkiemtoan.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rbbkiemtoan.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Image = My.Resources.Resources.auditnight
        Me.ButtonItem1.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.ButtonItem1.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.ButtonItem1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem1.Name = "ButtonItem1"
        resources.ApplyResources(Me.ButtonItem1, "ButtonItem1")
        Me.ButtonItem1.SubItemsExpandWidth = 14
        '
        'RibbonBar8
        '
        Me.RibbonBar8.AutoOverflowEnabled = True
        Me.RibbonBar8.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar8.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar8, "RibbonBar8")
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNhatKy})
        Me.RibbonBar8.Name = "RibbonBar8"
        Me.RibbonBar8.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar8.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar8.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnNhatKy
        '
        Me.btnNhatKy.Image = My.Resources.Resources.nhatky
        Me.btnNhatKy.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnNhatKy.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnNhatKy.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnNhatKy.Name = "btnNhatKy"
        Me.btnNhatKy.SubItemsExpandWidth = 14
        resources.ApplyResources(Me.btnNhatKy, "btnNhatKy")
        '
        'RibbonBar7
        '
        Me.RibbonBar7.AutoOverflowEnabled = True
        Me.RibbonBar7.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar7.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar7, "RibbonBar7")
        Me.RibbonBar7.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_bcnhaphang, Me.btn_xuat_kho, Me.btnTon_kho})
        Me.RibbonBar7.Name = "RibbonBar7"
        Me.RibbonBar7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar7.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar7.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btn_bcnhaphang
        '
        Me.btn_bcnhaphang.Image = My.Resources.Resources.baocaonhapkho
        Me.btn_bcnhaphang.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btn_bcnhaphang.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btn_bcnhaphang.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_bcnhaphang.Name = "btn_bcnhaphang"
        resources.ApplyResources(Me.btn_bcnhaphang, "btn_bcnhaphang")
        '
        'btn_xuat_kho
        '
        Me.btn_xuat_kho.Image = My.Resources.Resources.baocaoxuatkho
        Me.btn_xuat_kho.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btn_xuat_kho.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btn_xuat_kho.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_xuat_kho.Name = "btn_xuat_kho"
        resources.ApplyResources(Me.btn_xuat_kho, "btn_xuat_kho")
        '
        'btnTon_kho
        '
        Me.btnTon_kho.Image = My.Resources.Resources.baocaotonkho
        Me.btnTon_kho.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnTon_kho.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnTon_kho.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnTon_kho.Name = "btnTon_kho"
        resources.ApplyResources(Me.btnTon_kho, "btnTon_kho")
        '
        'RbbBao_cao
        '
        Me.RbbBao_cao.AutoOverflowEnabled = True
        Me.RbbBao_cao.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RbbBao_cao.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RbbBao_cao.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RbbBao_cao, "RbbBao_cao")
        Me.RbbBao_cao.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnbao_cao_doanh_thu, Me.btnCong_no})
        Me.RbbBao_cao.Name = "RbbBao_cao"
        Me.RbbBao_cao.ShowToolTips = False
        Me.RbbBao_cao.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RbbBao_cao.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RbbBao_cao.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnbao_cao_doanh_thu
        '
        Me.btnbao_cao_doanh_thu.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnbao_cao_doanh_thu.Image = My.Resources.Resources.baocaodoanhthu
        Me.btnbao_cao_doanh_thu.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnbao_cao_doanh_thu.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnbao_cao_doanh_thu.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnbao_cao_doanh_thu.Name = "btnbao_cao_doanh_thu"
        resources.ApplyResources(Me.btnbao_cao_doanh_thu, "btnbao_cao_doanh_thu")
        Me.btnbao_cao_doanh_thu.SubItemsExpandWidth = 15
        '
        'btnCong_no
        '
        Me.btnCong_no.Image = My.Resources.Resources.baocaocongno
        Me.btnCong_no.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnCong_no.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Large
        Me.btnCong_no.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCong_no.Name = "btnCong_no"
        resources.ApplyResources(Me.btnCong_no, "btnCong_no")
        Me.btnCong_no.SplitButton = True
        Me.btnCong_no.StopPulseOnMouseOver = False
        Me.btnCong_no.Stretch = True
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar13)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar6)
        resources.ApplyResources(Me.RibbonPanel1, "RibbonPanel1")
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'RibbonBar13
        '
        Me.RibbonBar13.AutoOverflowEnabled = True
        Me.RibbonBar13.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar13.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar13, "RibbonBar13")
        Me.RibbonBar13.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnloaiphong, Me.btnkhuvuc, Me.btnsapxep})
        Me.RibbonBar13.Name = "RibbonBar13"
        Me.RibbonBar13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar13.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar13.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnloaiphong
        '
        Me.btnloaiphong.AutoExpandOnClick = True
        Me.btnloaiphong.BeginGroup = True
        Me.btnloaiphong.FixedSize = New System.Drawing.Size(70, 70)
        Me.btnloaiphong.Image = My.Resources.Resources.filter
        Me.btnloaiphong.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnloaiphong.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnloaiphong.ImagePaddingVertical = 0
        Me.btnloaiphong.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnloaiphong.Name = "btnloaiphong"
        Me.btnloaiphong.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.btnloaiphong.SplitButton = True
        Me.btnloaiphong.Stretch = True
        Me.btnloaiphong.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2})
        Me.SuperTooltip1.SetSuperTooltip(Me.btnloaiphong, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnloaiphong.SuperTooltip"), resources.GetString("btnloaiphong.SuperTooltip1"), resources.GetString("btnloaiphong.SuperTooltip2"), CType(resources.GetObject("btnloaiphong.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnloaiphong.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnloaiphong.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        resources.ApplyResources(Me.btnloaiphong, "btnloaiphong")
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnkhuvuc
        '
        Me.btnkhuvuc.BeginGroup = True
        Me.btnkhuvuc.FixedSize = New System.Drawing.Size(70, 70)
        Me.btnkhuvuc.Image = My.Resources.Resources.filter
        Me.btnkhuvuc.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnkhuvuc.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnkhuvuc.ImagePaddingVertical = 0
        Me.btnkhuvuc.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnkhuvuc.Name = "btnkhuvuc"
        Me.btnkhuvuc.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.btnkhuvuc.SplitButton = True
        Me.btnkhuvuc.Stretch = True
        Me.btnkhuvuc.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.SuperTooltip1.SetSuperTooltip(Me.btnkhuvuc, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnkhuvuc.SuperTooltip"), resources.GetString("btnkhuvuc.SuperTooltip1"), resources.GetString("btnkhuvuc.SuperTooltip2"), CType(resources.GetObject("btnkhuvuc.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnkhuvuc.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnkhuvuc.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        resources.ApplyResources(Me.btnkhuvuc, "btnkhuvuc")
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnsapxep
        '
        Me.btnsapxep.BeginGroup = True
        Me.btnsapxep.FixedSize = New System.Drawing.Size(70, 70)
        Me.btnsapxep.Image = My.Resources.Resources.AZ
        Me.btnsapxep.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnsapxep.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnsapxep.ImagePaddingVertical = 0
        Me.btnsapxep.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnsapxep.Name = "btnsapxep"
        Me.btnsapxep.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.btnsapxep.SplitButton = True
        Me.btnsapxep.Stretch = True
        Me.btnsapxep.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sapxeptheophong, Me.sapxeptheoloaiphong, Me.sapxeptheokhuvuc, Me.sapxeptheotinhtrang})
        Me.SuperTooltip1.SetSuperTooltip(Me.btnsapxep, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnsapxep.SuperTooltip"), resources.GetString("btnsapxep.SuperTooltip1"), resources.GetString("btnsapxep.SuperTooltip2"), CType(resources.GetObject("btnsapxep.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnsapxep.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnsapxep.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        resources.ApplyResources(Me.btnsapxep, "btnsapxep")
        '
        'sapxeptheophong
        '
        Me.sapxeptheophong.Image = My.Resources.Resources.atoz
        Me.sapxeptheophong.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.sapxeptheophong.Name = "sapxeptheophong"
        resources.ApplyResources(Me.sapxeptheophong, "sapxeptheophong")
        '
        'sapxeptheoloaiphong
        '
        Me.sapxeptheoloaiphong.Image = My.Resources.Resources.AZ
        Me.sapxeptheoloaiphong.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.sapxeptheoloaiphong.Name = "sapxeptheoloaiphong"
        resources.ApplyResources(Me.sapxeptheoloaiphong, "sapxeptheoloaiphong")
        '
        'sapxeptheokhuvuc
        '
        Me.sapxeptheokhuvuc.Image = My.Resources.Resources.AZ
        Me.sapxeptheokhuvuc.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.sapxeptheokhuvuc.Name = "sapxeptheokhuvuc"
        resources.ApplyResources(Me.sapxeptheokhuvuc, "sapxeptheokhuvuc")
        '
        'sapxeptheotinhtrang
        '
        Me.sapxeptheotinhtrang.Image = My.Resources.Resources.AZ
        Me.sapxeptheotinhtrang.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.sapxeptheotinhtrang.Name = "sapxeptheotinhtrang"
        resources.ApplyResources(Me.sapxeptheotinhtrang, "sapxeptheotinhtrang")
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar2, "RibbonBar2")
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnThong_tin_nguoi_dung, Me.btnDang_xuat, Me.BtnSystem_Exit})
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.ResizeItemsToFit = False
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnThong_tin_nguoi_dung
        '
        Me.btnThong_tin_nguoi_dung.Image = My.Resources.Resources.matkhau
        Me.btnThong_tin_nguoi_dung.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnThong_tin_nguoi_dung.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnThong_tin_nguoi_dung.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnThong_tin_nguoi_dung.Name = "btnThong_tin_nguoi_dung"
        resources.ApplyResources(Me.btnThong_tin_nguoi_dung, "btnThong_tin_nguoi_dung")
        Me.btnThong_tin_nguoi_dung.SubItemsExpandWidth = 14
        '
        'btnDang_xuat
        '
        Me.btnDang_xuat.Image = My.Resources.Resources.logout
        Me.btnDang_xuat.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnDang_xuat.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnDang_xuat.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDang_xuat.Name = "btnDang_xuat"
        resources.ApplyResources(Me.btnDang_xuat, "btnDang_xuat")
        Me.btnDang_xuat.SubItemsExpandWidth = 14
        '
        'BtnSystem_Exit
        '
        Me.BtnSystem_Exit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnSystem_Exit.Image = My.Resources.Resources.exit1
        Me.BtnSystem_Exit.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnSystem_Exit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnSystem_Exit.Name = "BtnSystem_Exit"
        Me.BtnSystem_Exit.SubItemsExpandWidth = 14
        resources.ApplyResources(Me.BtnSystem_Exit, "BtnSystem_Exit")
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar1, "RibbonBar1")
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btngiaodien})
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btngiaodien
        '
        Me.btngiaodien.AutoExpandOnClick = True
        Me.btngiaodien.BeginGroup = True
        Me.btngiaodien.FixedSize = New System.Drawing.Size(75, 75)
        Me.btngiaodien.Image = My.Resources.Resources.theme
        Me.btngiaodien.ImageFixedSize = New System.Drawing.Size(65, 65)
        Me.btngiaodien.ImagePaddingHorizontal = 0
        Me.btngiaodien.ImagePaddingVertical = 0
        Me.btngiaodien.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btngiaodien.Name = "btngiaodien"
        Me.btngiaodien.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.ManagerControlled
        Me.btngiaodien.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.btngiaodien.Stretch = True
        Me.btngiaodien.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btndoigiaodien, Me.btntuychinhgiaodien})
        Me.btngiaodien.SubItemsExpandWidth = 0
        Me.SuperTooltip1.SetSuperTooltip(Me.btngiaodien, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btngiaodien.SuperTooltip"), resources.GetString("btngiaodien.SuperTooltip1"), resources.GetString("btngiaodien.SuperTooltip2"), CType(resources.GetObject("btngiaodien.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btngiaodien.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btngiaodien.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btndoigiaodien
        '
        Me.btndoigiaodien.Image = My.Resources.Resources.theme
        Me.btndoigiaodien.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btndoigiaodien.Name = "btndoigiaodien"
        Me.btndoigiaodien.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btngdthugon, Me.btngiaodienchitiet, Me.btngdtuychinh})
        resources.ApplyResources(Me.btndoigiaodien, "btndoigiaodien")
        '
        'btngdthugon
        '
        Me.btngdthugon.Image = My.Resources.Resources.theme
        Me.btngdthugon.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btngdthugon.Name = "btngdthugon"
        resources.ApplyResources(Me.btngdthugon, "btngdthugon")
        '
        'btngiaodienchitiet
        '
        Me.btngiaodienchitiet.Image = My.Resources.Resources.theme
        Me.btngiaodienchitiet.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btngiaodienchitiet.Name = "btngiaodienchitiet"
        resources.ApplyResources(Me.btngiaodienchitiet, "btngiaodienchitiet")
        '
        'btngdtuychinh
        '
        Me.btngdtuychinh.Image = My.Resources.Resources.theme
        Me.btngdtuychinh.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btngdtuychinh.Name = "btngdtuychinh"
        resources.ApplyResources(Me.btngdtuychinh, "btngdtuychinh")
        '
        'btntuychinhgiaodien
        '
        Me.btntuychinhgiaodien.Image = My.Resources.Resources.thietlap
        Me.btntuychinhgiaodien.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btntuychinhgiaodien.Name = "btntuychinhgiaodien"
        resources.ApplyResources(Me.btntuychinhgiaodien, "btntuychinhgiaodien")
        '
        'RibbonBar4
        '
        Me.RibbonBar4.AutoOverflowEnabled = True
        Me.RibbonBar4.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar4, "RibbonBar4")
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnIn_HD, Me.btnphongao})
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnIn_HD
        '
        Me.btnIn_HD.Image = My.Resources.Resources.inhoadon
        Me.btnIn_HD.ImageFixedSize = New System.Drawing.Size(64, 64)
        Me.btnIn_HD.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnIn_HD.Name = "btnIn_HD"
        resources.ApplyResources(Me.btnIn_HD, "btnIn_HD")
        Me.btnIn_HD.Stretch = True
        Me.btnIn_HD.SubItemsExpandWidth = 24
        Me.SuperTooltip1.SetSuperTooltip(Me.btnIn_HD, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnIn_HD.SuperTooltip"), resources.GetString("btnIn_HD.SuperTooltip1"), resources.GetString("btnIn_HD.SuperTooltip2"), CType(resources.GetObject("btnIn_HD.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnIn_HD.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnIn_HD.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnphongao
        '
        Me.btnphongao.Image = My.Resources.Resources.inhoadon
        Me.btnphongao.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.btnphongao.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnphongao.Name = "btnphongao"
        resources.ApplyResources(Me.btnphongao, "btnphongao")
        Me.btnphongao.Stretch = True
        Me.btnphongao.SubItemsExpandWidth = 24
        Me.SuperTooltip1.SetSuperTooltip(Me.btnphongao, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnphongao.SuperTooltip"), resources.GetString("btnphongao.SuperTooltip1"), resources.GetString("btnphongao.SuperTooltip2"), CType(resources.GetObject("btnphongao.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnphongao.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnphongao.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        Me.btnphongao.Visible = False
        '
        'RibbonBar6
        '
        Me.RibbonBar6.AutoOverflowEnabled = True
        Me.RibbonBar6.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar6.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar6, "RibbonBar6")
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_nhap_hang, Me.btn_ban_hang})
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar6.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar6.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btn_nhap_hang
        '
        Me.btn_nhap_hang.FixedSize = New System.Drawing.Size(70, 70)
        Me.btn_nhap_hang.Image = My.Resources.Resources.nhapkho
        Me.btn_nhap_hang.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btn_nhap_hang.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btn_nhap_hang.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_nhap_hang.Name = "btn_nhap_hang"
        resources.ApplyResources(Me.btn_nhap_hang, "btn_nhap_hang")
        '
        'btn_ban_hang
        '
        Me.btn_ban_hang.FixedSize = New System.Drawing.Size(70, 70)
        Me.btn_ban_hang.Image = My.Resources.Resources.banhang
        Me.btn_ban_hang.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btn_ban_hang.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_ban_hang.Name = "btn_ban_hang"
        Me.btn_ban_hang.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBanHang, Me.btnbanhangkhac})
        resources.ApplyResources(Me.btn_ban_hang, "btn_ban_hang")
        '
        'btnBanHang
        '
        Me.btnBanHang.Image = My.Resources.Resources.banhang
        Me.btnBanHang.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnBanHang.Name = "btnBanHang"
        resources.ApplyResources(Me.btnBanHang, "btnBanHang")
        '
        'btnbanhangkhac
        '
        Me.btnbanhangkhac.Image = My.Resources.Resources.banhang
        Me.btnbanhangkhac.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.btnbanhangkhac.Name = "btnbanhangkhac"
        resources.ApplyResources(Me.btnbanhangkhac, "btnbanhangkhac")
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonPanel5.Controls.Add(Me.Rbbthietbiphu)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBarSOS)
        Me.RibbonPanel5.Controls.Add(Me.RbbMail)
        Me.RibbonPanel5.Controls.Add(Me.rbbPhong)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar3)
        resources.ApplyResources(Me.RibbonPanel5, "RibbonPanel5")
        Me.RibbonPanel5.Name = "RibbonPanel5"
        Me.RibbonPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'Rbbthietbiphu
        '
        Me.Rbbthietbiphu.AutoOverflowEnabled = True
        Me.Rbbthietbiphu.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rbbthietbiphu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rbbthietbiphu.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.Rbbthietbiphu, "Rbbthietbiphu")
        Me.Rbbthietbiphu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnthietbiphu})
        Me.Rbbthietbiphu.Name = "Rbbthietbiphu"
        Me.Rbbthietbiphu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.Rbbthietbiphu.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rbbthietbiphu.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnthietbiphu
        '
        Me.btnthietbiphu.Image = My.Resources.Resources.mach
        Me.btnthietbiphu.ImageFixedSize = New System.Drawing.Size(64, 64)
        Me.btnthietbiphu.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnthietbiphu.Name = "btnthietbiphu"
        resources.ApplyResources(Me.btnthietbiphu, "btnthietbiphu")
        Me.btnthietbiphu.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.btnthietbiphu, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnthietbiphu.SuperTooltip"), resources.GetString("btnthietbiphu.SuperTooltip1"), resources.GetString("btnthietbiphu.SuperTooltip2"), CType(resources.GetObject("btnthietbiphu.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnthietbiphu.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnthietbiphu.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'RibbonBarSOS
        '
        Me.RibbonBarSOS.AutoOverflowEnabled = True
        Me.RibbonBarSOS.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarSOS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarSOS.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBarSOS, "RibbonBarSOS")
        Me.RibbonBarSOS.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSOS})
        Me.RibbonBarSOS.Name = "RibbonBarSOS"
        Me.RibbonBarSOS.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBarSOS.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarSOS.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnSOS
        '
        Me.btnSOS.Image = My.Resources.Resources.sos
        Me.btnSOS.ImageFixedSize = New System.Drawing.Size(64, 64)
        Me.btnSOS.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSOS.Name = "btnSOS"
        resources.ApplyResources(Me.btnSOS, "btnSOS")
        Me.btnSOS.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.btnSOS, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnSOS.SuperTooltip"), resources.GetString("btnSOS.SuperTooltip1"), resources.GetString("btnSOS.SuperTooltip2"), CType(resources.GetObject("btnSOS.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnSOS.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnSOS.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'RbbMail
        '
        Me.RbbMail.AutoOverflowEnabled = True
        Me.RbbMail.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RbbMail.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RbbMail.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RbbMail, "RbbMail")
        Me.RbbMail.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnThongTin, Me.btnMail, Me.btn_thiet_lap_khac})
        Me.RbbMail.Name = "RbbMail"
        Me.RbbMail.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RbbMail.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RbbMail.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnThongTin
        '
        Me.btnThongTin.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnThongTin.Image = My.Resources.Resources.hotel
        Me.btnThongTin.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnThongTin.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnThongTin.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnThongTin.Name = "btnThongTin"
        resources.ApplyResources(Me.btnThongTin, "btnThongTin")
        Me.btnThongTin.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.btnThongTin, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnThongTin.SuperTooltip"), resources.GetString("btnThongTin.SuperTooltip1"), resources.GetString("btnThongTin.SuperTooltip2"), CType(resources.GetObject("btnThongTin.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnThongTin.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnThongTin.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor), CType(resources.GetObject("btnThongTin.SuperTooltip6"), Boolean), CType(resources.GetObject("btnThongTin.SuperTooltip7"), Boolean), CType(resources.GetObject("btnThongTin.SuperTooltip8"), System.Drawing.Size)))
        '
        'btnMail
        '
        Me.btnMail.Image = My.Resources.Resources.mail
        Me.btnMail.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnMail.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnMail.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnMail.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnMail.Name = "btnMail"
        Me.btnMail.SubItemsExpandWidth = 14
        resources.ApplyResources(Me.btnMail, "btnMail")
        '
        'btn_thiet_lap_khac
        '
        Me.btn_thiet_lap_khac.Image = My.Resources.Resources.thietlap
        Me.btn_thiet_lap_khac.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btn_thiet_lap_khac.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btn_thiet_lap_khac.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_thiet_lap_khac.Name = "btn_thiet_lap_khac"
        resources.ApplyResources(Me.btn_thiet_lap_khac, "btn_thiet_lap_khac")
        '
        'rbbPhong
        '
        Me.rbbPhong.AutoOverflowEnabled = True
        Me.rbbPhong.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbbPhong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbbPhong.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.rbbPhong, "rbbPhong")
        Me.rbbPhong.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnUpdate_phong})
        Me.rbbPhong.Name = "rbbPhong"
        Me.rbbPhong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.rbbPhong.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbbPhong.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnUpdate_phong
        '
        Me.btnUpdate_phong.Image = My.Resources.Resources.phong
        Me.btnUpdate_phong.ImageFixedSize = New System.Drawing.Size(64, 64)
        Me.btnUpdate_phong.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnUpdate_phong.Name = "btnUpdate_phong"
        resources.ApplyResources(Me.btnUpdate_phong, "btnUpdate_phong")
        Me.btnUpdate_phong.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.btnUpdate_phong, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnUpdate_phong.SuperTooltip"), resources.GetString("btnUpdate_phong.SuperTooltip1"), resources.GetString("btnUpdate_phong.SuperTooltip2"), CType(resources.GetObject("btnUpdate_phong.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnUpdate_phong.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnUpdate_phong.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AlwaysDisplayKeyAccelerators = True
        Me.RibbonBar3.AutoOverflowEnabled = True
        Me.RibbonBar3.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.CanCustomize = False
        Me.RibbonBar3.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar3, "RibbonBar3")
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTai_khoan})
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnTai_khoan
        '
        Me.btnTai_khoan.Image = My.Resources.Resources.tai_khoan
        Me.btnTai_khoan.ImageFixedSize = New System.Drawing.Size(64, 64)
        Me.btnTai_khoan.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnTai_khoan.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnTai_khoan.Name = "btnTai_khoan"
        resources.ApplyResources(Me.btnTai_khoan, "btnTai_khoan")
        Me.btnTai_khoan.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.btnTai_khoan, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnTai_khoan.SuperTooltip"), resources.GetString("btnTai_khoan.SuperTooltip1"), resources.GetString("btnTai_khoan.SuperTooltip2"), CType(resources.GetObject("btnTai_khoan.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnTai_khoan.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnTai_khoan.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar14)
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar10)
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar9)
        resources.ApplyResources(Me.RibbonPanel4, "RibbonPanel4")
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'RibbonBar14
        '
        Me.RibbonBar14.AutoOverflowEnabled = True
        Me.RibbonBar14.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar14.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar14, "RibbonBar14")
        Me.RibbonBar14.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnteamviewer, Me.btnanydesk})
        Me.RibbonBar14.Name = "RibbonBar14"
        Me.RibbonBar14.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar14.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar14.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnteamviewer
        '
        Me.btnteamviewer.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnteamviewer.Image = My.Resources.Resources.teamviewericon
        Me.btnteamviewer.ImageFixedSize = New System.Drawing.Size(36, 36)
        Me.btnteamviewer.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Medium
        Me.btnteamviewer.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnteamviewer.Name = "btnteamviewer"
        resources.ApplyResources(Me.btnteamviewer, "btnteamviewer")
        Me.btnteamviewer.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.btnteamviewer, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnteamviewer.SuperTooltip"), resources.GetString("btnteamviewer.SuperTooltip1"), resources.GetString("btnteamviewer.SuperTooltip2"), CType(resources.GetObject("btnteamviewer.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnteamviewer.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnteamviewer.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor), CType(resources.GetObject("btnteamviewer.SuperTooltip6"), Boolean), CType(resources.GetObject("btnteamviewer.SuperTooltip7"), Boolean), CType(resources.GetObject("btnteamviewer.SuperTooltip8"), System.Drawing.Size)))
        '
        'btnanydesk
        '
        Me.btnanydesk.Image = My.Resources.Resources.logoAnyDesk
        Me.btnanydesk.ImageFixedSize = New System.Drawing.Size(36, 36)
        Me.btnanydesk.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Medium
        Me.btnanydesk.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnanydesk.Name = "btnanydesk"
        resources.ApplyResources(Me.btnanydesk, "btnanydesk")
        Me.btnanydesk.SubItemsExpandWidth = 14
        '
        'RibbonBar10
        '
        Me.RibbonBar10.AutoOverflowEnabled = True
        Me.RibbonBar10.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar10.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar10, "RibbonBar10")
        Me.RibbonBar10.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnphanmem, Me.btnbanquyen, Me.btnupdate})
        Me.RibbonBar10.Name = "RibbonBar10"
        Me.RibbonBar10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar10.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar10.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnphanmem
        '
        Me.btnphanmem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnphanmem.Image = My.Resources.Resources.thongtinphanmem
        Me.btnphanmem.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnphanmem.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnphanmem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnphanmem.Name = "btnphanmem"
        resources.ApplyResources(Me.btnphanmem, "btnphanmem")
        Me.btnphanmem.SubItemsExpandWidth = 14
        '
        'btnbanquyen
        '
        Me.btnbanquyen.Image = My.Resources.Resources.copyright
        Me.btnbanquyen.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnbanquyen.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnbanquyen.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnbanquyen.Name = "btnbanquyen"
        resources.ApplyResources(Me.btnbanquyen, "btnbanquyen")
        Me.btnbanquyen.SubItemsExpandWidth = 14
        '
        'btnupdate
        '
        Me.btnupdate.Image = CType(resources.GetObject("btnupdate.Image"), System.Drawing.Image)
        Me.btnupdate.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnupdate.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnupdate.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnupdate.Name = "btnupdate"
        resources.ApplyResources(Me.btnupdate, "btnupdate")
        Me.btnupdate.SubItemsExpandWidth = 14
        '
        'RibbonBar9
        '
        Me.RibbonBar9.AutoOverflowEnabled = True
        Me.RibbonBar9.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar9.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.RibbonBar9, "RibbonBar9")
        Me.RibbonBar9.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnhuongdan, Me.btnContact})
        Me.RibbonBar9.Name = "RibbonBar9"
        Me.RibbonBar9.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RibbonBar9.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar9.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnhuongdan
        '
        Me.btnhuongdan.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnhuongdan.Image = My.Resources.Resources.help
        Me.btnhuongdan.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnhuongdan.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnhuongdan.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnhuongdan.Name = "btnhuongdan"
        resources.ApplyResources(Me.btnhuongdan, "btnhuongdan")
        Me.btnhuongdan.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.btnhuongdan, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnhuongdan.SuperTooltip"), resources.GetString("btnhuongdan.SuperTooltip1"), resources.GetString("btnhuongdan.SuperTooltip2"), CType(resources.GetObject("btnhuongdan.SuperTooltip3"), System.Drawing.Image), CType(resources.GetObject("btnhuongdan.SuperTooltip4"), System.Drawing.Image), CType(resources.GetObject("btnhuongdan.SuperTooltip5"), DevComponents.DotNetBar.eTooltipColor), CType(resources.GetObject("btnhuongdan.SuperTooltip6"), Boolean), CType(resources.GetObject("btnhuongdan.SuperTooltip7"), Boolean), CType(resources.GetObject("btnhuongdan.SuperTooltip8"), System.Drawing.Size)))
        '
        'btnContact
        '
        Me.btnContact.Image = My.Resources.Resources.lienhe
        Me.btnContact.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.btnContact.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.btnContact.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnContact.Name = "btnContact"
        resources.ApplyResources(Me.btnContact, "btnContact")
        Me.btnContact.SubItemsExpandWidth = 14
        '
        'TabHe_thong
        '
        Me.TabHe_thong.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TabHe_thong.FixedSize = New System.Drawing.Size(90, 30)
        Me.TabHe_thong.Icon = CType(resources.GetObject("TabHe_thong.Icon"), System.Drawing.Icon)
        Me.TabHe_thong.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Medium
        Me.TabHe_thong.Name = "TabHe_thong"
        Me.TabHe_thong.Panel = Me.RibbonPanel1
        resources.ApplyResources(Me.TabHe_thong, "TabHe_thong")
        '
        'TabDanh_muc_phong
        '
        Me.TabDanh_muc_phong.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TabDanh_muc_phong.Icon = CType(resources.GetObject("TabDanh_muc_phong.Icon"), System.Drawing.Icon)
        Me.TabDanh_muc_phong.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Medium
        Me.TabDanh_muc_phong.Name = "TabDanh_muc_phong"
        Me.TabDanh_muc_phong.Panel = Me.RibbonPanel2
        resources.ApplyResources(Me.TabDanh_muc_phong, "TabDanh_muc_phong")
        '
        'TabThong_ke
        '
        Me.TabThong_ke.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TabThong_ke.CanCustomize = False
        Me.TabThong_ke.Icon = CType(resources.GetObject("TabThong_ke.Icon"), System.Drawing.Icon)
        Me.TabThong_ke.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Default
        Me.TabThong_ke.Name = "TabThong_ke"
        Me.TabThong_ke.Panel = Me.RibbonPanel3
        resources.ApplyResources(Me.TabThong_ke, "TabThong_ke")
        '
        'Tabthietlap
        '
        Me.Tabthietlap.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Tabthietlap.Icon = CType(resources.GetObject("Tabthietlap.Icon"), System.Drawing.Icon)
        Me.Tabthietlap.Name = "Tabthietlap"
        Me.Tabthietlap.Panel = Me.RibbonPanel5
        resources.ApplyResources(Me.Tabthietlap, "Tabthietlap")
        '
        'TabTro_giup
        '
        Me.TabTro_giup.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TabTro_giup.Checked = True
        Me.TabTro_giup.Icon = CType(resources.GetObject("TabTro_giup.Icon"), System.Drawing.Icon)
        Me.TabTro_giup.Name = "TabTro_giup"
        Me.TabTro_giup.Panel = Me.RibbonPanel4
        resources.ApplyResources(Me.TabTro_giup, "TabTro_giup")
        '
        'btnBackUp_CSDL
        '
        Me.btnBackUp_CSDL.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnBackUp_CSDL.Enabled = False
        Me.btnBackUp_CSDL.Icon = CType(resources.GetObject("btnBackUp_CSDL.Icon"), System.Drawing.Icon)
        Me.btnBackUp_CSDL.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Medium
        Me.btnBackUp_CSDL.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnBackUp_CSDL.Name = "btnBackUp_CSDL"
        resources.ApplyResources(Me.btnBackUp_CSDL, "btnBackUp_CSDL")
        '
        'btnKhoi_phuc_CSDL
        '
        Me.btnKhoi_phuc_CSDL.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnKhoi_phuc_CSDL.Enabled = False
        Me.btnKhoi_phuc_CSDL.Icon = CType(resources.GetObject("btnKhoi_phuc_CSDL.Icon"), System.Drawing.Icon)
        Me.btnKhoi_phuc_CSDL.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Medium
        Me.btnKhoi_phuc_CSDL.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnKhoi_phuc_CSDL.Name = "btnKhoi_phuc_CSDL"
        resources.ApplyResources(Me.btnKhoi_phuc_CSDL, "btnKhoi_phuc_CSDL")
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBao_cao_theo_ngay, Me.BtnBao_cao_theo_thang})
        Me.ItemContainer4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnBao_cao_theo_ngay
        '
        Me.btnBao_cao_theo_ngay.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnBao_cao_theo_ngay.Icon = CType(resources.GetObject("btnBao_cao_theo_ngay.Icon"), System.Drawing.Icon)
        Me.btnBao_cao_theo_ngay.Name = "btnBao_cao_theo_ngay"
        resources.ApplyResources(Me.btnBao_cao_theo_ngay, "btnBao_cao_theo_ngay")
        '
        'BtnBao_cao_theo_thang
        '
        Me.BtnBao_cao_theo_thang.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnBao_cao_theo_thang.Icon = CType(resources.GetObject("BtnBao_cao_theo_thang.Icon"), System.Drawing.Icon)
        Me.BtnBao_cao_theo_thang.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.Medium
        Me.BtnBao_cao_theo_thang.Name = "BtnBao_cao_theo_thang"
        resources.ApplyResources(Me.BtnBao_cao_theo_thang, "BtnBao_cao_theo_thang")
        '
        'lblGio
        '
        Me.lblGio.Name = "lblGio"
        resources.ApplyResources(Me.lblGio, "lblGio")
        '
        'lbl_ngay
        '
        Me.lbl_ngay.Name = "lbl_ngay"
        resources.ApplyResources(Me.lbl_ngay, "lbl_ngay")
        '
        'btnMach
        '
        Me.btnMach.Icon = CType(resources.GetObject("btnMach.Icon"), System.Drawing.Icon)
        Me.btnMach.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnMach.Name = "btnMach"
        resources.ApplyResources(Me.btnMach, "btnMach")
        Me.btnMach.SubItemsExpandWidth = 14
        '
        'ControlContainerItem2
        '
        Me.ControlContainerItem2.AllowItemResize = True
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        '
        'MetroStatusBar1
        '
        Me.MetroStatusBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MetroStatusBar1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MetroStatusBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroStatusBar1.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.MetroStatusBar1, "MetroStatusBar1")
        Me.MetroStatusBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbldatetime, Me.lblChuChay, Me.lblThong_tin_nha_nghi, Me.SliderItem1})
        Me.MetroStatusBar1.Name = "MetroStatusBar1"
        '
        'lbldatetime
        '
        Me.lbldatetime.BackColor = System.Drawing.Color.Transparent
        Me.lbldatetime.BorderType = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.lbldatetime.Name = "lbldatetime"
        Me.lbldatetime.PaddingBottom = 1
        Me.lbldatetime.PaddingLeft = 5
        Me.lbldatetime.PaddingRight = 5
        Me.lbldatetime.PaddingTop = 1
        '
        'lblChuChay
        '
        Me.lblChuChay.BackColor = System.Drawing.Color.Transparent
        Me.lblChuChay.BorderType = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.lblChuChay.Name = "lblChuChay"
        Me.lblChuChay.PaddingBottom = 1
        Me.lblChuChay.PaddingLeft = 5
        Me.lblChuChay.PaddingRight = 5
        Me.lblChuChay.PaddingTop = 1
        '
        'lblThong_tin_nha_nghi
        '
        Me.lblThong_tin_nha_nghi.BackColor = System.Drawing.Color.Transparent
        Me.lblThong_tin_nha_nghi.BorderType = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.lblThong_tin_nha_nghi.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.lblThong_tin_nha_nghi.Name = "lblThong_tin_nha_nghi"
        Me.lblThong_tin_nha_nghi.PaddingBottom = 1
        Me.lblThong_tin_nha_nghi.PaddingLeft = 5
        Me.lblThong_tin_nha_nghi.PaddingRight = 5
        Me.lblThong_tin_nha_nghi.PaddingTop = 1
        Me.lblThong_tin_nha_nghi.Stretch = True
        resources.ApplyResources(Me.lblThong_tin_nha_nghi, "lblThong_tin_nha_nghi")
        Me.lblThong_tin_nha_nghi.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SliderItem1
        '
        Me.SliderItem1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SliderItem1.LabelWidth = 41
        Me.SliderItem1.Maximum = 200
        Me.SliderItem1.Name = "SliderItem1"
        resources.ApplyResources(Me.SliderItem1, "SliderItem1")
        Me.SliderItem1.Value = 100
        '
        'MetroStatusBar2
        '
        Me.MetroStatusBar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MetroStatusBar2.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MetroStatusBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroStatusBar2.ContainerControlProcessDialogKey = True
        resources.ApplyResources(Me.MetroStatusBar2, "MetroStatusBar2")
        Me.MetroStatusBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.p00, Me.p11, Me.p44, Me.p66, Me.p33, Me.p55, Me.lbdatphong})
        Me.MetroStatusBar2.Name = "MetroStatusBar2"
        '
        'p00
        '
        Me.p00.ButtonHeight = 32
        Me.p00.ButtonWidth = 150
        Me.p00.EnableMarkup = False
        Me.p00.Name = "p00"
        resources.ApplyResources(Me.p00, "p00")
        Me.p00.OffTextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.p00.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.p00.OnTextColor = System.Drawing.Color.White
        Me.p00.ReadOnlyMarkerColor = System.Drawing.Color.White
        Me.p00.SwitchBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.p00.SwitchWidth = 10
        Me.p00.TextColor = System.Drawing.Color.White
        Me.p00.TextVisible = False
        '
        'p11
        '
        Me.p11.ButtonHeight = 32
        Me.p11.ButtonWidth = 150
        Me.p11.EnableMarkup = False
        Me.p11.Name = "p11"
        resources.ApplyResources(Me.p11, "p11")
        Me.p11.OffTextColor = System.Drawing.Color.Red
        Me.p11.OnBackColor = System.Drawing.Color.Red
        Me.p11.OnTextColor = System.Drawing.Color.White
        Me.p11.ReadOnlyMarkerColor = System.Drawing.Color.White
        Me.p11.SwitchBackColor = System.Drawing.Color.Red
        Me.p11.SwitchWidth = 10
        Me.p11.TextColor = System.Drawing.Color.White
        Me.p11.TextVisible = False
        '
        'p44
        '
        Me.p44.ButtonHeight = 32
        Me.p44.ButtonWidth = 150
        Me.p44.EnableMarkup = False
        Me.p44.Name = "p44"
        resources.ApplyResources(Me.p44, "p44")
        Me.p44.OffTextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p44.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p44.OnTextColor = System.Drawing.Color.White
        Me.p44.ReadOnlyMarkerColor = System.Drawing.Color.White
        Me.p44.SwitchBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p44.SwitchWidth = 10
        Me.p44.TextColor = System.Drawing.Color.White
        Me.p44.TextVisible = False
        '
        'p66
        '
        Me.p66.ButtonHeight = 32
        Me.p66.ButtonWidth = 150
        Me.p66.EnableMarkup = False
        Me.p66.Name = "p66"
        resources.ApplyResources(Me.p66, "p66")
        Me.p66.OffTextColor = System.Drawing.Color.DarkOrange
        Me.p66.OnBackColor = System.Drawing.Color.DarkOrange
        Me.p66.OnTextColor = System.Drawing.Color.White
        Me.p66.ReadOnlyMarkerColor = System.Drawing.Color.White
        Me.p66.SwitchBackColor = System.Drawing.Color.DarkOrange
        Me.p66.SwitchWidth = 10
        Me.p66.TextColor = System.Drawing.Color.White
        Me.p66.TextVisible = False
        '
        'p33
        '
        Me.p33.ButtonHeight = 32
        Me.p33.ButtonWidth = 150
        Me.p33.EnableMarkup = False
        Me.p33.Name = "p33"
        resources.ApplyResources(Me.p33, "p33")
        Me.p33.OffTextColor = System.Drawing.Color.Gray
        Me.p33.OnBackColor = System.Drawing.Color.Gray
        Me.p33.OnTextColor = System.Drawing.Color.White
        Me.p33.ReadOnlyMarkerColor = System.Drawing.Color.White
        Me.p33.SwitchBackColor = System.Drawing.Color.Gray
        Me.p33.SwitchWidth = 10
        Me.p33.TextColor = System.Drawing.Color.White
        Me.p33.TextVisible = False
        '
        'p55
        '
        Me.p55.ButtonHeight = 32
        Me.p55.ButtonWidth = 150
        Me.p55.EnableMarkup = False
        Me.p55.Name = "p55"
        resources.ApplyResources(Me.p55, "p55")
        Me.p55.OffTextColor = System.Drawing.Color.Teal
        Me.p55.OnBackColor = System.Drawing.Color.Teal
        Me.p55.OnTextColor = System.Drawing.Color.White
        Me.p55.ReadOnlyMarkerColor = System.Drawing.Color.White
        Me.p55.SwitchBackColor = System.Drawing.Color.Teal
        Me.p55.SwitchWidth = 10
        Me.p55.TextColor = System.Drawing.Color.White
        Me.p55.TextVisible = False
        '
        'lbdatphong
        '
        Me.lbdatphong.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbdatphong.Image = My.Resources.Resources.p2
        Me.lbdatphong.ImageTextSpacing = 3
        Me.lbdatphong.Name = "lbdatphong"
        Me.lbdatphong.PaddingBottom = 5
        Me.lbdatphong.PaddingLeft = 5
        Me.lbdatphong.PaddingRight = 5
        Me.lbdatphong.PaddingTop = 5
        resources.ApplyResources(Me.lbdatphong, "lbdatphong")
        '
        'MetroTileItem1
        '
        Me.MetroTileItem1.GlobalItem = False
        Me.MetroTileItem1.Name = "MetroTileItem1"
        Me.MetroTileItem1.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem1.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem1.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'timer1s
        '
        Me.timer1s.Interval = 999
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuThuePhong, Me.ToolStripSeparator1, Me.menuThongtin_thuePhong, Me.MenuDichVu, Me.ToolStripSeparator2, Me.MenuDoiPhong, Me.MenuKhach_raNgoai, Me.MenuThiếtBịPhụToolStripMenuItem, Me.ToolStripMenuItem1, Me.MenudatphongToolStripMenuItem, Me.menuNhanDatPhong, Me.menuHuyDatPhong, Me.ToolStripMenuItem2, Me.menuDonPhong, Me.menuXemPhong, Me.Menusuaphong})
        Me.MenuStrip1.Name = "MenuStrip1"
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        '
        'MenuThuePhong
        '
        Me.MenuThuePhong.Image = My.Resources.Resources.nhanphong
        Me.MenuThuePhong.Name = "MenuThuePhong"
        resources.ApplyResources(Me.MenuThuePhong, "MenuThuePhong")
        '
        'menuThongtin_thuePhong
        '
        Me.menuThongtin_thuePhong.Image = My.Resources.Resources.thongtinphanmem
        Me.menuThongtin_thuePhong.Name = "menuThongtin_thuePhong"
        resources.ApplyResources(Me.menuThongtin_thuePhong, "menuThongtin_thuePhong")
        '
        'MenuDichVu
        '
        Me.MenuDichVu.Image = My.Resources.Resources.banhang
        Me.MenuDichVu.Name = "MenuDichVu"
        resources.ApplyResources(Me.MenuDichVu, "MenuDichVu")
        '
        'MenuDoiPhong
        '
        Me.MenuDoiPhong.Image = My.Resources.Resources.doiphong
        Me.MenuDoiPhong.Name = "MenuDoiPhong"
        resources.ApplyResources(Me.MenuDoiPhong, "MenuDoiPhong")
        '
        'MenuKhach_raNgoai
        '
        Me.MenuKhach_raNgoai.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menubaoban})
        Me.MenuKhach_raNgoai.Image = My.Resources.Resources.khachrangoai
        Me.MenuKhach_raNgoai.Name = "MenuKhach_raNgoai"
        resources.ApplyResources(Me.MenuKhach_raNgoai, "MenuKhach_raNgoai")
        '
        'menubaoban
        '
        Me.menubaoban.Image = My.Resources.Resources.clean
        Me.menubaoban.Name = "menubaoban"
        resources.ApplyResources(Me.menubaoban, "menubaoban")
        '
        'MenuThiếtBịPhụToolStripMenuItem
        '
        Me.MenuThiếtBịPhụToolStripMenuItem.Image = My.Resources.Resources.mach
        Me.MenuThiếtBịPhụToolStripMenuItem.Name = "MenuThiếtBịPhụToolStripMenuItem"
        resources.ApplyResources(Me.MenuThiếtBịPhụToolStripMenuItem, "MenuThiếtBịPhụToolStripMenuItem")
        '
        'MenudatphongToolStripMenuItem
        '
        Me.MenudatphongToolStripMenuItem.Image = My.Resources.Resources.datphong
        Me.MenudatphongToolStripMenuItem.Name = "MenudatphongToolStripMenuItem"
        resources.ApplyResources(Me.MenudatphongToolStripMenuItem, "MenudatphongToolStripMenuItem")
        '
        'menuNhanDatPhong
        '
        Me.menuNhanDatPhong.Image = My.Resources.Resources.Ok
        Me.menuNhanDatPhong.Name = "menuNhanDatPhong"
        resources.ApplyResources(Me.menuNhanDatPhong, "menuNhanDatPhong")
        '
        'menuHuyDatPhong
        '
        Me.menuHuyDatPhong.Image = My.Resources.Resources.cancel
        Me.menuHuyDatPhong.Name = "menuHuyDatPhong"
        resources.ApplyResources(Me.menuHuyDatPhong, "menuHuyDatPhong")
        '
        'menuDonPhong
        '
        Me.menuDonPhong.Image = My.Resources.Resources.clean
        Me.menuDonPhong.Name = "menuDonPhong"
        resources.ApplyResources(Me.menuDonPhong, "menuDonPhong")
        '
        'menuXemPhong
        '
        Me.menuXemPhong.Image = My.Resources.Resources.eye_icon
        Me.menuXemPhong.Name = "menuXemPhong"
        resources.ApplyResources(Me.menuXemPhong, "menuXemPhong")
        '
        'Menusuaphong
        '
        resources.ApplyResources(Me.Menusuaphong, "Menusuaphong")
        Me.Menusuaphong.Image = My.Resources.Resources.suaphong
        Me.Menusuaphong.Name = "Menusuaphong"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        resources.ApplyResources(Me.ToolStripMenuItem10, "ToolStripMenuItem10")
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        resources.ApplyResources(Me.ToolStripMenuItem11, "ToolStripMenuItem11")
        '
        'Timer5p
        '
        Me.Timer5p.Interval = 300000
        '
        'tabdatnhanh
        '
        Me.tabdatnhanh.ControlBox.CloseBox.Name = ""
        Me.tabdatnhanh.ControlBox.MenuBox.Name = ""
        Me.tabdatnhanh.ControlBox.Name = ""
        Me.tabdatnhanh.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabdatnhanh.ControlBox.MenuBox, Me.tabdatnhanh.ControlBox.CloseBox})
        Me.tabdatnhanh.Controls.Add(Me.SuperTabControlPanel1)
        resources.ApplyResources(Me.tabdatnhanh, "tabdatnhanh")
        Me.tabdatnhanh.Name = "tabdatnhanh"
        Me.tabdatnhanh.ReorderTabsEnabled = True
        Me.tabdatnhanh.SelectedTabIndex = 0
        Me.tabdatnhanh.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1})
        '
        'SuperTabControlPanel1
        '
        resources.ApplyResources(Me.SuperTabControlPanel1, "SuperTabControlPanel1")
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        resources.ApplyResources(Me.SuperTabItem1, "SuperTabItem1")
        '
        'SwitchButtonItem2
        '
        Me.SwitchButtonItem2.ButtonHeight = 32
        Me.SwitchButtonItem2.ButtonWidth = 140
        Me.SwitchButtonItem2.EnableMarkup = False
        Me.SwitchButtonItem2.Name = "SwitchButtonItem2"
        resources.ApplyResources(Me.SwitchButtonItem2, "SwitchButtonItem2")
        Me.SwitchButtonItem2.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SwitchButtonItem2.OnTextColor = System.Drawing.Color.White
        Me.SwitchButtonItem2.ReadOnlyMarkerColor = System.Drawing.Color.White
        Me.SwitchButtonItem2.SwitchWidth = 6
        Me.SwitchButtonItem2.TextColor = System.Drawing.Color.White
        Me.SwitchButtonItem2.Value = True
        '
        'SuperTabControl1
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.tabfillter)
        resources.ApplyResources(Me.SuperTabControl1, "SuperTabControl1")
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem2})
        '
        'tabfillter
        '
        resources.ApplyResources(Me.tabfillter, "tabfillter")
        Me.tabfillter.Name = "tabfillter"
        Me.tabfillter.TabItem = Me.SuperTabItem2
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.tabfillter
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        resources.ApplyResources(Me.SuperTabItem2, "SuperTabItem2")
        '
        'tabview
        '
        Me.tabview.ControlBox.CloseBox.Name = ""
        Me.tabview.ControlBox.MenuBox.Name = ""
        Me.tabview.ControlBox.Name = ""
        Me.tabview.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabview.ControlBox.MenuBox, Me.tabview.ControlBox.CloseBox})
        resources.ApplyResources(Me.tabview, "tabview")
        Me.tabview.Name = "tabview"
        Me.tabview.ReorderTabsEnabled = True
        Me.tabview.SelectedTabIndex = 0
        '
        'CircularProgress1
        '
        Me.CircularProgress1.AnimationSpeed = 1000
        Me.CircularProgress1.BackColor = System.Drawing.Color.Transparent
        Me.CircularProgress1.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.CircularProgress1.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.CircularProgress1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        resources.ApplyResources(Me.CircularProgress1, "CircularProgress1")
        Me.CircularProgress1.Name = "CircularProgress1"
        Me.CircularProgress1.PieBorderDark = System.Drawing.Color.Transparent
        Me.CircularProgress1.PieBorderLight = System.Drawing.Color.Transparent
        Me.CircularProgress1.ProgressColor = System.Drawing.Color.MediumBlue
        Me.CircularProgress1.ProgressTextColor = System.Drawing.Color.Blue
        Me.CircularProgress1.ProgressTextVisible = True
        Me.CircularProgress1.SpokeBorderDark = System.Drawing.Color.Transparent
        Me.CircularProgress1.SpokeBorderLight = System.Drawing.Color.Transparent
        Me.CircularProgress1.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        '
        'SwitchButtonItem3
        '
        Me.SwitchButtonItem3.ButtonHeight = 32
        Me.SwitchButtonItem3.ButtonWidth = 140
        Me.SwitchButtonItem3.EnableMarkup = False
        Me.SwitchButtonItem3.Name = "SwitchButtonItem3"
        resources.ApplyResources(Me.SwitchButtonItem3, "SwitchButtonItem3")
        Me.SwitchButtonItem3.OffTextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SwitchButtonItem3.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SwitchButtonItem3.OnTextColor = System.Drawing.Color.White
        Me.SwitchButtonItem3.ReadOnlyMarkerColor = System.Drawing.Color.White
        Me.SwitchButtonItem3.SwitchBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SwitchButtonItem3.SwitchWidth = 10
        Me.SwitchButtonItem3.TextColor = System.Drawing.Color.White
        Me.SwitchButtonItem3.TextVisible = False
        '
        'Timercamon
        '
        Me.Timercamon.Interval = 10000
        '
        'Timerxinchao
        '
        Me.Timerxinchao.Interval = 10000
        '
        'Timersentmailngay
        '
        Me.Timersentmailngay.Interval = 300000
        '
        'Timersentmailtuan
        '
        Me.Timersentmailtuan.Interval = 300000
        '
        'Timersentmailthang
        '
        Me.Timersentmailthang.Interval = 300000
        '
        'Timerkiemtoan
        '
        Me.Timerkiemtoan.Interval = 600000
        '
        'Timerbackup
        '
        Me.Timerbackup.Interval = 3600000
        '
        'frmMAIN
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.Controls.Add(Me.CircularProgress1)
        Me.Controls.Add(Me.tabview)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.tabdatnhanh)
        Me.Controls.Add(Me.MetroStatusBar2)
        Me.Controls.Add(Me.MetroStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.HelpButton = True
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "frmMAIN"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonControl1.PerformLayout()
        Me.RibbonPanel2.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanel5.ResumeLayout(False)
        Me.RibbonPanel4.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        CType(Me.tabdatnhanh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabdatnhanh.ResumeLayout(False)
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        CType(Me.tabview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
