<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmota_booking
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
        Me.dtp1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dtp2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnxem = New DevComponents.DotNetBar.ButtonX()
        Me.btnlaybooking = New DevComponents.DotNetBar.ButtonX()
        Me.dgvota = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.dgvbooking = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cbbrateplan = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cbbnoidung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtgiatri = New DevComponents.Editors.IntegerInput()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvbooking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiatri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(120, 22)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Từ ngày"
        '
        'dtp1
        '
        Me.dtp1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp1.ButtonDropDown.Visible = True
        Me.dtp1.CustomFormat = "dd/MM/yyyy"
        Me.dtp1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp1.ShowUpDown = True
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp1.Location = New System.Drawing.Point(100, 10)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(150, 24)
        Me.dtp1.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(270, 12)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(120, 22)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "Đến ngày"
        '
        'dtp2
        '
        Me.dtp2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtp2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtp2.ButtonDropDown.Visible = True
        Me.dtp2.CustomFormat = "dd/MM/yyyy"
        Me.dtp2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtp2.ShowUpDown = True
        Me.dtp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtp2.Location = New System.Drawing.Point(360, 10)
        Me.dtp2.Name = "dtp2"
        Me.dtp2.Size = New System.Drawing.Size(150, 24)
        Me.dtp2.TabIndex = 3
        '
        'btnxem
        '
        Me.btnxem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxem.Location = New System.Drawing.Point(530, 4)
        Me.btnxem.Name = "btnxem"
        Me.btnxem.Size = New System.Drawing.Size(110, 36)
        Me.btnxem.TabIndex = 4
        Me.btnxem.Text = "Xem"
        '
        'btnlaybooking
        '
        Me.btnlaybooking.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnlaybooking.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnlaybooking.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnlaybooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnlaybooking.Location = New System.Drawing.Point(650, 4)
        Me.btnlaybooking.Name = "btnlaybooking"
        Me.btnlaybooking.Size = New System.Drawing.Size(130, 36)
        Me.btnlaybooking.TabIndex = 5
        Me.btnlaybooking.Text = "Lấy booking"
        '
        'dgvota
        '
        Me.dgvota.AllowUserToAddRows = False
        Me.dgvota.AllowUserToDeleteRows = False
        Me.dgvota.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvota.BackgroundColor = System.Drawing.Color.White
        Me.dgvota.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvota.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvota.RowHeadersVisible = False
        Me.dgvota.RowTemplate.Height = 28
        Me.dgvota.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvota.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvota.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvota.Location = New System.Drawing.Point(12, 48)
        Me.dgvota.Name = "dgvota"
        Me.dgvota.Size = New System.Drawing.Size(750, 266)
        Me.dgvota.TabIndex = 6
        Me.dgvota.ReadOnly = True
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(12, 320)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(250, 22)
        Me.LabelX6.TabIndex = 7
        Me.LabelX6.Text = "Booking từ kênh OTA"
        '
        'dgvbooking
        '
        Me.dgvbooking.AllowUserToAddRows = False
        Me.dgvbooking.AllowUserToDeleteRows = False
        Me.dgvbooking.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvbooking.BackgroundColor = System.Drawing.Color.White
        Me.dgvbooking.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvbooking.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvbooking.RowHeadersVisible = False
        Me.dgvbooking.RowTemplate.Height = 28
        Me.dgvbooking.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvbooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgvbooking.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvbooking.Location = New System.Drawing.Point(12, 346)
        Me.dgvbooking.Name = "dgvbooking"
        Me.dgvbooking.Size = New System.Drawing.Size(750, 242)
        Me.dgvbooking.TabIndex = 8
        Me.dgvbooking.ReadOnly = True
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(776, 48)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(120, 22)
        Me.LabelX3.TabIndex = 9
        Me.LabelX3.Text = "Rate plan"
        '
        'cbbrateplan
        '
        Me.cbbrateplan.DisplayMember = "Text"
        Me.cbbrateplan.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbrateplan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbrateplan.FormattingEnabled = True
        Me.cbbrateplan.ItemHeight = 17
        Me.cbbrateplan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbrateplan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbrateplan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbbrateplan.Location = New System.Drawing.Point(776, 72)
        Me.cbbrateplan.Name = "cbbrateplan"
        Me.cbbrateplan.Size = New System.Drawing.Size(310, 24)
        Me.cbbrateplan.TabIndex = 10
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(776, 106)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(120, 22)
        Me.LabelX4.TabIndex = 11
        Me.LabelX4.Text = "Nội dung"
        '
        'cbbnoidung
        '
        Me.cbbnoidung.DisplayMember = "Text"
        Me.cbbnoidung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbnoidung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbnoidung.FormattingEnabled = True
        Me.cbbnoidung.ItemHeight = 17
        Me.cbbnoidung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbnoidung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbnoidung.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbbnoidung.Location = New System.Drawing.Point(776, 130)
        Me.cbbnoidung.Name = "cbbnoidung"
        Me.cbbnoidung.Size = New System.Drawing.Size(310, 24)
        Me.cbbnoidung.TabIndex = 12
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(776, 164)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(120, 22)
        Me.LabelX5.TabIndex = 13
        Me.LabelX5.Text = "Giá trị"
        '
        'txtgiatri
        '
        Me.txtgiatri.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgiatri.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgiatri.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgiatri.InputMouseWheelEnabled = False
        Me.txtgiatri.MouseWheelValueChangeEnabled = False
        Me.txtgiatri.ShowUpDown = True
        Me.txtgiatri.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgiatri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtgiatri.Location = New System.Drawing.Point(776, 188)
        Me.txtgiatri.Name = "txtgiatri"
        Me.txtgiatri.Size = New System.Drawing.Size(310, 24)
        Me.txtgiatri.TabIndex = 14
        Me.txtgiatri.MinValue = 0
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnluu.Location = New System.Drawing.Point(776, 230)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(110, 36)
        Me.btnluu.TabIndex = 15
        Me.btnluu.Text = "Cập nhật"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.Location = New System.Drawing.Point(976, 230)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 36)
        Me.btnthoat.TabIndex = 16
        Me.btnthoat.Text = "Thoát"
        '
        'frmota_booking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(1100, 600)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.txtgiatri)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.cbbnoidung)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.cbbrateplan)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.dgvbooking)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.dgvota)
        Me.Controls.Add(Me.btnlaybooking)
        Me.Controls.Add(Me.btnxem)
        Me.Controls.Add(Me.dtp2)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.dtp1)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Name = "frmota_booking"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kênh OTA"
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvbooking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiatri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtp1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtp2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents btnxem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnlaybooking As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dgvota As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dgvbooking As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbrateplan As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbnoidung As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtgiatri As DevComponents.Editors.IntegerInput
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
