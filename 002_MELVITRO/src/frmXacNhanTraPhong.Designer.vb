<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXacNhanTraPhong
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmXacNhanTraPhong))
        Me.labthongbao = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtkhachdua = New DevComponents.Editors.DoubleInput()
        Me.txttralai = New DevComponents.Editors.DoubleInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtthanhtoan = New DevComponents.Editors.DoubleInput()
        Me.btntraphong = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        CType(Me.txtkhachdua, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttralai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labthongbao
        '
        Me.labthongbao.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.labthongbao.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.labthongbao.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.labthongbao.Location = New System.Drawing.Point(12, 12)
        Me.labthongbao.Name = "labthongbao"
        Me.labthongbao.Size = New System.Drawing.Size(504, 57)
        Me.labthongbao.TabIndex = 147
        Me.labthongbao.Text = "Bạn chắc chắn muốn trả phòng không ? LƯU Ý : Vui lòng kiểm tra và nhắc khách khôn" & _
    "g để quên đồ ! "
        Me.labthongbao.WordWrap = True
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX2.Location = New System.Drawing.Point(269, 75)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(125, 27)
        Me.LabelX2.TabIndex = 148
        Me.LabelX2.Text = "Khách đưa"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX2.WordWrap = True
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX3.Location = New System.Drawing.Point(269, 104)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(125, 19)
        Me.LabelX3.TabIndex = 189
        Me.LabelX3.Text = "Khách thanh toán"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtkhachdua
        '
        '
        '
        '
        Me.txtkhachdua.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtkhachdua.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtkhachdua.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtkhachdua.DisplayFormat = "#,### đ"
        Me.txtkhachdua.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtkhachdua.ForeColor = System.Drawing.Color.Red
        Me.txtkhachdua.Increment = 1.0R
        Me.txtkhachdua.Location = New System.Drawing.Point(403, 75)
        Me.txtkhachdua.Name = "txtkhachdua"
        Me.txtkhachdua.Size = New System.Drawing.Size(112, 23)
        Me.txtkhachdua.TabIndex = 191
        Me.txtkhachdua.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtkhachdua.WatermarkColor = System.Drawing.Color.Red
        Me.txtkhachdua.WatermarkText = "đ"
        '
        'txttralai
        '
        '
        '
        '
        Me.txttralai.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txttralai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttralai.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txttralai.DisplayFormat = "#,### đ"
        Me.txttralai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttralai.ForeColor = System.Drawing.Color.Red
        Me.txttralai.Increment = 1.0R
        Me.txttralai.Location = New System.Drawing.Point(403, 130)
        Me.txttralai.Name = "txttralai"
        Me.txttralai.Size = New System.Drawing.Size(112, 23)
        Me.txttralai.TabIndex = 193
        Me.txttralai.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txttralai.WatermarkColor = System.Drawing.Color.Red
        Me.txttralai.WatermarkText = "đ"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX4.Location = New System.Drawing.Point(269, 132)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(125, 19)
        Me.LabelX4.TabIndex = 192
        Me.LabelX4.Text = "Trả lại"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtthanhtoan
        '
        '
        '
        '
        Me.txtthanhtoan.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtthanhtoan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthanhtoan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthanhtoan.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthanhtoan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtthanhtoan.DisplayFormat = "#,### đ"
        Me.txtthanhtoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthanhtoan.ForeColor = System.Drawing.Color.Blue
        Me.txtthanhtoan.Increment = 1.0R
        Me.txtthanhtoan.IsInputReadOnly = True
        Me.txtthanhtoan.Location = New System.Drawing.Point(403, 102)
        Me.txtthanhtoan.Name = "txtthanhtoan"
        Me.txtthanhtoan.Size = New System.Drawing.Size(112, 23)
        Me.txtthanhtoan.TabIndex = 194
        Me.txtthanhtoan.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        Me.txtthanhtoan.WatermarkText = "đ"
        '
        'btntraphong
        '
        Me.btntraphong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btntraphong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btntraphong.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btntraphong.Image = My.Resources.Resources.save
        Me.btntraphong.Location = New System.Drawing.Point(373, 170)
        Me.btntraphong.Name = "btntraphong"
        Me.btntraphong.Size = New System.Drawing.Size(142, 36)
        Me.btntraphong.SubItemsExpandWidth = 20
        Me.btntraphong.TabIndex = 196
        Me.btntraphong.Text = "Thanh toán"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(269, 170)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(98, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnthoat.TabIndex = 195
        Me.btnthoat.Text = "Thoát"
        '
        'frmXacNhanTraPhong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(525, 219)
        Me.Controls.Add(Me.btntraphong)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.txtthanhtoan)
        Me.Controls.Add(Me.txttralai)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txtkhachdua)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.labthongbao)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmXacNhanTraPhong"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Xác nhận trả phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.txtkhachdua, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttralai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labthongbao As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtkhachdua As DevComponents.Editors.DoubleInput
    Friend WithEvents txttralai As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthanhtoan As DevComponents.Editors.DoubleInput
    Friend WithEvents btntraphong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
