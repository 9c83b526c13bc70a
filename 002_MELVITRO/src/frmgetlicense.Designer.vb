<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgetlicense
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
        Me.txtmamay = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtkey = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbthongtin = New DevComponents.DotNetBar.LabelX()
        Me.btnkichhoat = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(8, 14)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(121, 19)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Mã máy"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtmamay
        '
        Me.txtmamay.Border.Class = "TextBoxBorder"
        Me.txtmamay.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtmamay.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtmamay.ForeColor = System.Drawing.Color.Red
        Me.txtmamay.Location = New System.Drawing.Point(135, 12)
        Me.txtmamay.Name = "txtmamay"
        Me.txtmamay.ReadOnly = True
        Me.txtmamay.Size = New System.Drawing.Size(250, 23)
        Me.txtmamay.TabIndex = 5
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(8, 43)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(121, 19)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "Mã bản quyền"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtkey
        '
        Me.txtkey.Border.Class = "TextBoxBorder"
        Me.txtkey.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtkey.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtkey.Location = New System.Drawing.Point(135, 41)
        Me.txtkey.Name = "txtkey"
        Me.txtkey.Size = New System.Drawing.Size(250, 23)
        Me.txtkey.TabIndex = 2
        '
        'lbthongtin
        '
        Me.lbthongtin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbthongtin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbthongtin.ForeColor = System.Drawing.Color.Blue
        Me.lbthongtin.Location = New System.Drawing.Point(8, 70)
        Me.lbthongtin.Name = "lbthongtin"
        Me.lbthongtin.Size = New System.Drawing.Size(377, 42)
        Me.lbthongtin.TabIndex = 6
        Me.lbthongtin.Text = ""
        Me.lbthongtin.WordWrap = True
        '
        'btnkichhoat
        '
        Me.btnkichhoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnkichhoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnkichhoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnkichhoat.Location = New System.Drawing.Point(190, 118)
        Me.btnkichhoat.Name = "btnkichhoat"
        Me.btnkichhoat.Size = New System.Drawing.Size(100, 36)
        Me.btnkichhoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnkichhoat.TabIndex = 3
        Me.btnkichhoat.Text = "Kích hoạt"
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Location = New System.Drawing.Point(296, 118)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 4
        Me.btnthoat.Text = "Thoát"
        '
        'frmgetlicense
        '
        Me.AcceptButton = Me.btnkichhoat
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(397, 164)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnkichhoat)
        Me.Controls.Add(Me.lbthongtin)
        Me.Controls.Add(Me.txtkey)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtmamay)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmgetlicense"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bản quyền phần mềm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtmamay As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtkey As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbthongtin As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnkichhoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
End Class
