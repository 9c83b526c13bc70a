<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtichdiem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtichdiem))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txtsopt = New DevComponents.Editors.DoubleInput
        Me.txtdonvi = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cbbcachtinhdiem = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.txtnhan = New DevComponents.Editors.IntegerInput
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.btnluu = New DevComponents.DotNetBar.ButtonX
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel1.SuspendLayout()
        CType(Me.txtsopt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnhan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtsopt)
        Me.GroupPanel1.Controls.Add(Me.txtdonvi)
        Me.GroupPanel1.Controls.Add(Me.cbbcachtinhdiem)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.txtnhan)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX9)
        Me.GroupPanel1.Controls.Add(Me.btnluu)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(366, 235)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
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
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 0
        '
        'txtsopt
        '
        '
        '
        '
        Me.txtsopt.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsopt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsopt.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsopt.DisplayFormat = "#,##0.###"
        Me.txtsopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsopt.Increment = 1.0R
        Me.txtsopt.Location = New System.Drawing.Point(181, 52)
        Me.txtsopt.MaxValue = 99999999990.0R
        Me.txtsopt.MinValue = 0
        Me.txtsopt.Name = "txtsopt"
        Me.txtsopt.Size = New System.Drawing.Size(156, 23)
        Me.txtsopt.TabIndex = 192
        Me.txtsopt.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        '
        'txtdonvi
        '
        '
        '
        '
        Me.txtdonvi.Border.Class = "TextBoxBorder"
        Me.txtdonvi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdonvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtdonvi.Location = New System.Drawing.Point(181, 119)
        Me.txtdonvi.Name = "txtdonvi"
        Me.txtdonvi.Size = New System.Drawing.Size(156, 23)
        Me.txtdonvi.TabIndex = 191
        Me.txtdonvi.Text = "đ"
        Me.txtdonvi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtdonvi.WatermarkImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.txtdonvi.WatermarkText = "đ"
        '
        'cbbcachtinhdiem
        '
        Me.cbbcachtinhdiem.DisplayMember = "Text"
        Me.cbbcachtinhdiem.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbcachtinhdiem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbcachtinhdiem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbcachtinhdiem.FormattingEnabled = True
        Me.cbbcachtinhdiem.ItemHeight = 17
        Me.cbbcachtinhdiem.Items.AddRange(New Object() {Me.ComboItem4, Me.ComboItem5})
        Me.cbbcachtinhdiem.Location = New System.Drawing.Point(181, 18)
        Me.cbbcachtinhdiem.Name = "cbbcachtinhdiem"
        Me.cbbcachtinhdiem.Size = New System.Drawing.Size(156, 23)
        Me.cbbcachtinhdiem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbcachtinhdiem.TabIndex = 190
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Theo %"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Theo số điểm"
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(10, 19)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(161, 19)
        Me.LabelX5.TabIndex = 189
        Me.LabelX5.Text = "Cách tích điểm"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(10, 120)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(161, 19)
        Me.LabelX4.TabIndex = 185
        Me.LabelX4.Text = "Đơn vị"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtnhan
        '
        '
        '
        '
        Me.txtnhan.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.txtnhan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtnhan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtnhan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtnhan.DisplayFormat = "#,### đ"
        Me.txtnhan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtnhan.Increment = 3
        Me.txtnhan.InputMouseWheelEnabled = False
        Me.txtnhan.Location = New System.Drawing.Point(181, 84)
        Me.txtnhan.MouseWheelValueChangeEnabled = False
        Me.txtnhan.Name = "txtnhan"
        Me.txtnhan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtnhan.Size = New System.Drawing.Size(156, 23)
        Me.txtnhan.TabIndex = 181
        Me.txtnhan.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtnhan.WatermarkText = "đ"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(10, 85)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(161, 19)
        Me.LabelX2.TabIndex = 180
        Me.LabelX2.Text = "Sử dụng bằng"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(10, 52)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(162, 19)
        Me.LabelX9.TabIndex = 178
        Me.LabelX9.Text = "Số % tích lũy"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(56, 169)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(101, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 132
        Me.btnluu.Text = "Lưu"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(211, 169)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 131
        Me.btnthoat.Text = "Thoát"
        '
        'frmtichdiem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(366, 235)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmtichdiem"
        Me.Opacity = 0.95
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cài đặt tích điểm"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.txtsopt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnhan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtnhan As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbcachtinhdiem As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents txtdonvi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtsopt As DevComponents.Editors.DoubleInput
End Class
