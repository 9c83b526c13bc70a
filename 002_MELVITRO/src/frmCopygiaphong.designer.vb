<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopygiaphong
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopygiaphong))
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.cbbmaloaiphong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbbmaloaiphong1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.tb = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnluu.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Location = New System.Drawing.Point(197, 19)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(101, 23)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 143
        Me.btnluu.Text = "Copy To =>"
        '
        'cbbmaloaiphong2
        '
        Me.cbbmaloaiphong2.DisplayMember = "Text"
        Me.cbbmaloaiphong2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaloaiphong2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaloaiphong2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaloaiphong2.FormattingEnabled = True
        Me.cbbmaloaiphong2.ItemHeight = 17
        Me.cbbmaloaiphong2.Location = New System.Drawing.Point(313, 19)
        Me.cbbmaloaiphong2.Name = "cbbmaloaiphong2"
        Me.cbbmaloaiphong2.Size = New System.Drawing.Size(205, 23)
        Me.cbbmaloaiphong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaloaiphong2.TabIndex = 142
        Me.cbbmaloaiphong2.WatermarkText = "Chọn loại phòng"
        '
        'cbbmaloaiphong1
        '
        Me.cbbmaloaiphong1.DisplayMember = "Text"
        Me.cbbmaloaiphong1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbmaloaiphong1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbmaloaiphong1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbmaloaiphong1.FormattingEnabled = True
        Me.cbbmaloaiphong1.ItemHeight = 17
        Me.cbbmaloaiphong1.Location = New System.Drawing.Point(12, 19)
        Me.cbbmaloaiphong1.Name = "cbbmaloaiphong1"
        Me.cbbmaloaiphong1.Size = New System.Drawing.Size(179, 23)
        Me.cbbmaloaiphong1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbmaloaiphong1.TabIndex = 141
        Me.cbbmaloaiphong1.WatermarkText = "Chọn loại phòng"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(429, 59)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 144
        Me.btnthoat.Text = "Thoát"
        '
        'tb
        '
        Me.tb.AutoSize = True
        Me.tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.tb.ForeColor = System.Drawing.Color.Firebrick
        Me.tb.Location = New System.Drawing.Point(123, 59)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(0, 17)
        Me.tb.TabIndex = 145
        '
        'frmCopygiaphong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(529, 115)
        Me.Controls.Add(Me.tb)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.cbbmaloaiphong2)
        Me.Controls.Add(Me.cbbmaloaiphong1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCopygiaphong"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sao chép giá phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbmaloaiphong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbbmaloaiphong1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tb As System.Windows.Forms.Label
End Class
