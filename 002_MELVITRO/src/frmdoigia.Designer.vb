Option Compare Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdoigia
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
        Me.txttenmathang = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtgia = New DevComponents.Editors.IntegerInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnok = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtsoluong = New DevComponents.Editors.DoubleInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.txtgia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtsoluong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txttenmathang
        '
        '
        '
        '
        Me.txttenmathang.Border.Class = "TextBoxBorder"
        Me.txttenmathang.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txttenmathang.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txttenmathang.Location = New System.Drawing.Point(117, 8)
        Me.txttenmathang.Name = "txttenmathang"
        Me.txttenmathang.Size = New System.Drawing.Size(135, 23)
        Me.txttenmathang.TabIndex = 89
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(3, 12)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(108, 19)
        Me.LabelX5.TabIndex = 90
        Me.LabelX5.Text = "Tên mặt hàng"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtgia
        '
        '
        '
        '
        Me.txtgia.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtgia.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtgia.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtgia.DisplayFormat = "#,### đ"
        Me.txtgia.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtgia.Increment = 1000
        Me.txtgia.InputMouseWheelEnabled = False
        Me.txtgia.Location = New System.Drawing.Point(117, 37)
        Me.txtgia.MouseWheelValueChangeEnabled = False
        Me.txtgia.Name = "txtgia"
        Me.txtgia.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtgia.Size = New System.Drawing.Size(135, 23)
        Me.txtgia.TabIndex = 133
        Me.txtgia.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtgia.WatermarkText = "đ"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 41)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(108, 19)
        Me.LabelX1.TabIndex = 134
        Me.LabelX1.Text = "Đơn giá"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Image = My.Resources.Resources.cancel
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(144, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(81, 40)
        Me.btnExit.TabIndex = 136
        Me.btnExit.Text = "&Cancel"
        Me.btnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnok
        '
        Me.btnok.Image = My.Resources.Resources.Ok
        Me.btnok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnok.Location = New System.Drawing.Point(52, 3)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(81, 40)
        Me.btnok.TabIndex = 135
        Me.btnok.Text = "OK"
        Me.btnok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.txttenmathang)
        Me.Panel1.Controls.Add(Me.txtgia)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(281, 64)
        Me.Panel1.TabIndex = 137
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtsoluong)
        Me.Panel2.Controls.Add(Me.LabelX2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 64)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(281, 39)
        Me.Panel2.TabIndex = 138
        '
        'txtsoluong
        '
        '
        '
        '
        Me.txtsoluong.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtsoluong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsoluong.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtsoluong.DisplayFormat = "#,###"
        Me.txtsoluong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtsoluong.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtsoluong.Increment = 1.0R
        Me.txtsoluong.Location = New System.Drawing.Point(117, 8)
        Me.txtsoluong.Name = "txtsoluong"
        Me.txtsoluong.ShowUpDown = True
        Me.txtsoluong.Size = New System.Drawing.Size(135, 23)
        Me.txtsoluong.TabIndex = 189
        Me.txtsoluong.Value = 1.0R
        Me.txtsoluong.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        Me.txtsoluong.WatermarkColor = System.Drawing.Color.Black
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(2, 8)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(108, 19)
        Me.LabelX2.TabIndex = 135
        Me.LabelX2.Text = "Số lượng"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnok)
        Me.Panel3.Controls.Add(Me.btnExit)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 102)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(281, 53)
        Me.Panel3.TabIndex = 139
        '
        'frmdoigia
        '
        Me.AcceptButton = Me.btnok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(281, 155)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmdoigia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmdoigia"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.txtgia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtsoluong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txttenmathang As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtgia As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtsoluong As DevComponents.Editors.DoubleInput
End Class
