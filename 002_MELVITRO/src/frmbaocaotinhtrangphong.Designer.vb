<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaotinhtrangphong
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
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btn_xem = New DevComponents.DotNetBar.ButtonX()
        Me.btnxuatexcel = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.cbbcot = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txttimkiem = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lbsophong = New DevComponents.DotNetBar.LabelX()
        Me.txtsophong = New DevComponents.Editors.DoubleInput()
        Me.lbcokhach = New DevComponents.DotNetBar.LabelX()
        Me.txtcokhach = New DevComponents.Editors.DoubleInput()
        Me.lbtrong = New DevComponents.DotNetBar.LabelX()
        Me.txttrong = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsophong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcokhach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttrong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.btn_xem)
        Me.GroupPanel1.Controls.Add(Me.btnxuatexcel)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Controls.Add(Me.cbbcot)
        Me.GroupPanel1.Controls.Add(Me.txttimkiem)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Size = New System.Drawing.Size(1100, 105)
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.TabIndex = 1
        '
        'btn_xem
        '
        Me.btn_xem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_xem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_xem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btn_xem.Image = My.Resources.Resources.search
        Me.btn_xem.Location = New System.Drawing.Point(640, 11)
        Me.btn_xem.Size = New System.Drawing.Size(100, 36)
        Me.btn_xem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_xem.Text = "Xem"
        Me.btn_xem.Name = "btn_xem"
        Me.btn_xem.TabIndex = 2
        '
        'btnxuatexcel
        '
        Me.btnxuatexcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxuatexcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxuatexcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnxuatexcel.Image = My.Resources.Resources.Excel
        Me.btnxuatexcel.Location = New System.Drawing.Point(750, 11)
        Me.btnxuatexcel.Size = New System.Drawing.Size(127, 36)
        Me.btnxuatexcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnxuatexcel.Text = "Xuất excel"
        Me.btnxuatexcel.Name = "btnxuatexcel"
        Me.btnxuatexcel.TabIndex = 3
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(887, 11)
        Me.btnthoat.Size = New System.Drawing.Size(100, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Text = "Thoát"
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.TabIndex = 4
        '
        'cbbcot
        '
        Me.cbbcot.DisplayMember = "Text"
        Me.cbbcot.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbcot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbcot.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbcot.FormattingEnabled = True
        Me.cbbcot.ItemHeight = 17
        Me.cbbcot.Location = New System.Drawing.Point(350, 66)
        Me.cbbcot.Size = New System.Drawing.Size(160, 23)
        Me.cbbcot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbcot.WatermarkText = "chọn cột cần tìm ..."
        Me.cbbcot.Name = "cbbcot"
        Me.cbbcot.TabIndex = 5
        '
        'txttimkiem
        '
        Me.txttimkiem.BackColor = System.Drawing.Color.White
        Me.txttimkiem.Border.Class = "TextBoxBorder"
        Me.txttimkiem.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttimkiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttimkiem.ForeColor = System.Drawing.Color.Black
        Me.txttimkiem.Location = New System.Drawing.Point(520, 66)
        Me.txttimkiem.PreventEnterBeep = True
        Me.txttimkiem.Size = New System.Drawing.Size(467, 23)
        Me.txttimkiem.WatermarkText = "Tìm kiếm"
        Me.txttimkiem.Name = "txttimkiem"
        Me.txttimkiem.TabIndex = 6
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.dgv)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Size = New System.Drawing.Size(1100, 500)
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.TabIndex = 7
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.MultiSelect = False
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersWidth = 60
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dgv.RowTemplate.Height = 30
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Name = "dgv"
        Me.dgv.TabIndex = 8
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.lbsophong)
        Me.GroupPanel2.Controls.Add(Me.txtsophong)
        Me.GroupPanel2.Controls.Add(Me.lbcokhach)
        Me.GroupPanel2.Controls.Add(Me.txtcokhach)
        Me.GroupPanel2.Controls.Add(Me.lbtrong)
        Me.GroupPanel2.Controls.Add(Me.txttrong)
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel2.Size = New System.Drawing.Size(1100, 45)
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.TabIndex = 9
        '
        'lbsophong
        '
        Me.lbsophong.BackColor = System.Drawing.Color.Transparent
        Me.lbsophong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbsophong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbsophong.Location = New System.Drawing.Point(10, 9)
        Me.lbsophong.Size = New System.Drawing.Size(130, 23)
        Me.lbsophong.Text = "Số phòng"
        Me.lbsophong.Name = "lbsophong"
        Me.lbsophong.TabIndex = 10
        '
        'txtsophong
        '
        Me.txtsophong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtsophong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsophong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsophong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsophong.DisplayFormat = "#,##0"
        Me.txtsophong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsophong.Increment = 1.0R
        Me.txtsophong.IsInputReadOnly = True
        Me.txtsophong.Location = New System.Drawing.Point(145, 9)
        Me.txtsophong.Size = New System.Drawing.Size(150, 23)
        Me.txtsophong.Name = "txtsophong"
        Me.txtsophong.TabIndex = 11
        '
        'lbcokhach
        '
        Me.lbcokhach.BackColor = System.Drawing.Color.Transparent
        Me.lbcokhach.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbcokhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbcokhach.Location = New System.Drawing.Point(310, 9)
        Me.lbcokhach.Size = New System.Drawing.Size(130, 23)
        Me.lbcokhach.Text = "Có khách"
        Me.lbcokhach.Name = "lbcokhach"
        Me.lbcokhach.TabIndex = 12
        '
        'txtcokhach
        '
        Me.txtcokhach.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtcokhach.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtcokhach.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtcokhach.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtcokhach.DisplayFormat = "#,##0"
        Me.txtcokhach.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtcokhach.Increment = 1.0R
        Me.txtcokhach.IsInputReadOnly = True
        Me.txtcokhach.Location = New System.Drawing.Point(445, 9)
        Me.txtcokhach.Size = New System.Drawing.Size(150, 23)
        Me.txtcokhach.Name = "txtcokhach"
        Me.txtcokhach.TabIndex = 13
        '
        'lbtrong
        '
        Me.lbtrong.BackColor = System.Drawing.Color.Transparent
        Me.lbtrong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbtrong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbtrong.Location = New System.Drawing.Point(610, 9)
        Me.lbtrong.Size = New System.Drawing.Size(130, 23)
        Me.lbtrong.Text = "Phòng trống"
        Me.lbtrong.Name = "lbtrong"
        Me.lbtrong.TabIndex = 14
        '
        'txttrong
        '
        Me.txttrong.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txttrong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttrong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttrong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttrong.DisplayFormat = "#,##0"
        Me.txttrong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttrong.Increment = 1.0R
        Me.txttrong.IsInputReadOnly = True
        Me.txttrong.Location = New System.Drawing.Point(745, 9)
        Me.txttrong.Size = New System.Drawing.Size(150, 23)
        Me.txttrong.Name = "txttrong"
        Me.txttrong.TabIndex = 15
        '
        'frmbaocaotinhtrangphong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1100, 650)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "frmbaocaotinhtrangphong"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tình trạng phòng"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsophong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcokhach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttrong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btn_xem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnxuatexcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbcot As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txttimkiem As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lbsophong As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtsophong As DevComponents.Editors.DoubleInput
    Friend WithEvents lbcokhach As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtcokhach As DevComponents.Editors.DoubleInput
    Friend WithEvents lbtrong As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttrong As DevComponents.Editors.DoubleInput
End Class
