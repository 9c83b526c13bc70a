<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdocghithe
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmdocghithe))
        Me.grp = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnghinhieuthe = New DevComponents.DotNetBar.ButtonX()
        Me.btnbaomat = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.doan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tenphong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mathuephong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.makhoa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mathecu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thoigian = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        Me.thaotac = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.thaotac2 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.maphong = New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
        Me.grp.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grp
        '
        Me.grp.CanvasColor = System.Drawing.SystemColors.Control
        Me.grp.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grp.Controls.Add(Me.btnghinhieuthe)
        Me.grp.Controls.Add(Me.btnbaomat)
        Me.grp.Controls.Add(Me.btnthoat)
        Me.grp.Dock = System.Windows.Forms.DockStyle.Right
        Me.grp.Location = New System.Drawing.Point(569, 0)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(215, 561)
        '
        '
        '
        Me.grp.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grp.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grp.Style.BackColorGradientAngle = 90
        Me.grp.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp.Style.BorderBottomWidth = 1
        Me.grp.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grp.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp.Style.BorderLeftWidth = 1
        Me.grp.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp.Style.BorderRightWidth = 1
        Me.grp.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp.Style.BorderTopWidth = 1
        Me.grp.Style.CornerDiameter = 4
        Me.grp.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grp.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grp.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grp.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grp.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grp.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grp.TabIndex = 137
        Me.grp.Text = "Thao tác khác"
        '
        'btnghinhieuthe
        '
        Me.btnghinhieuthe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnghinhieuthe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnghinhieuthe.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnghinhieuthe.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnghinhieuthe.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnghinhieuthe.Location = New System.Drawing.Point(14, 121)
        Me.btnghinhieuthe.Name = "btnghinhieuthe"
        Me.btnghinhieuthe.Size = New System.Drawing.Size(185, 41)
        Me.btnghinhieuthe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnghinhieuthe.TabIndex = 137
        Me.btnghinhieuthe.Text = "Ghi thêm thẻ"
        '
        'btnbaomat
        '
        Me.btnbaomat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnbaomat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnbaomat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnbaomat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnbaomat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnbaomat.Location = New System.Drawing.Point(14, 168)
        Me.btnbaomat.Name = "btnbaomat"
        Me.btnbaomat.Size = New System.Drawing.Size(185, 41)
        Me.btnbaomat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnbaomat.TabIndex = 136
        Me.btnbaomat.Text = "Báo mất thẻ"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(14, 218)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(185, 41)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 134
        Me.btnthoat.Text = "Thoát"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.doan, Me.tenphong, Me.mathuephong, Me.makhoa, Me.mathecu, Me.thoigian, Me.thaotac, Me.thaotac2, Me.maphong})
        Me.dgv.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.Margin = New System.Windows.Forms.Padding(0)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(569, 561)
        Me.dgv.TabIndex = 138
        '
        'doan
        '
        Me.doan.HeaderText = "Tên đoàn"
        Me.doan.Name = "doan"
        Me.doan.ReadOnly = True
        '
        'tenphong
        '
        Me.tenphong.HeaderText = "Tên phòng"
        Me.tenphong.Name = "tenphong"
        Me.tenphong.ReadOnly = True
        '
        'mathuephong
        '
        Me.mathuephong.HeaderText = "mathuephong"
        Me.mathuephong.Name = "mathuephong"
        Me.mathuephong.ReadOnly = True
        Me.mathuephong.Visible = False
        '
        'makhoa
        '
        Me.makhoa.HeaderText = "makhoa"
        Me.makhoa.Name = "makhoa"
        Me.makhoa.ReadOnly = True
        Me.makhoa.Visible = False
        '
        'mathecu
        '
        Me.mathecu.HeaderText = "Mã thẻ cũ"
        Me.mathecu.Name = "mathecu"
        Me.mathecu.ReadOnly = True
        Me.mathecu.Visible = False
        '
        'thoigian
        '
        '
        '
        '
        Me.thoigian.BackgroundStyle.Class = "DataGridViewDateTimeBorder"
        Me.thoigian.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thoigian.CustomFormat = "HH:mm dd/MM/yyyy"
        Me.thoigian.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.thoigian.HeaderText = "Dự kiến trả"
        Me.thoigian.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.thoigian.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.thoigian.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thoigian.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.thoigian.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thoigian.MonthCalendar.DisplayMonth = New Date(2018, 7, 1, 0, 0, 0, 0)
        Me.thoigian.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.thoigian.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.thoigian.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.thoigian.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.thoigian.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.thoigian.Name = "thoigian"
        Me.thoigian.ShowUpDown = True
        '
        'thaotac
        '
        Me.thaotac.HeaderText = "Thao tác"
        Me.thaotac.Name = "thaotac"
        Me.thaotac.ReadOnly = True
        Me.thaotac.Text = Nothing
        '
        'thaotac2
        '
        Me.thaotac2.HeaderText = "Thao tác"
        Me.thaotac2.Name = "thaotac2"
        Me.thaotac2.ReadOnly = True
        Me.thaotac2.Text = Nothing
        '
        'maphong
        '
        '
        '
        '
        Me.maphong.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.maphong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.maphong.HeaderText = "maphong"
        Me.maphong.Name = "maphong"
        Me.maphong.ReadOnly = True
        Me.maphong.Visible = False
        '
        'frmdocghithe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.grp)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmdocghithe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ghi thẻ từ"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.grp.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grp As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnbaomat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnghinhieuthe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents doan As DataGridViewTextBoxColumn
    Friend WithEvents tenphong As DataGridViewTextBoxColumn
    Friend WithEvents mathuephong As DataGridViewTextBoxColumn
    Friend WithEvents makhoa As DataGridViewTextBoxColumn
    Friend WithEvents mathecu As DataGridViewTextBoxColumn
    Friend WithEvents thoigian As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents thaotac As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents thaotac2 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents maphong As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
End Class
