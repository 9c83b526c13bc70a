Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmsos))
        Me.btnbatdien = New DevComponents.DotNetBar.ButtonX()
        Me.btntatdien = New DevComponents.DotNetBar.ButtonX()
        Me.btnsync = New DevComponents.DotNetBar.ButtonX()
        Me.txtthongbao = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'btnbatdien
        '
        Me.btnbatdien.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnbatdien.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnbatdien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnbatdien.Location = New System.Drawing.Point(12, 12)
        Me.btnbatdien.Name = "btnbatdien"
        Me.btnbatdien.Size = New System.Drawing.Size(274, 42)
        Me.btnbatdien.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnbatdien.TabIndex = 0
        Me.btnbatdien.Text = "Bật điện tất cả các phòng"
        '
        'btntatdien
        '
        Me.btntatdien.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btntatdien.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btntatdien.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btntatdien.Location = New System.Drawing.Point(12, 70)
        Me.btntatdien.Name = "btntatdien"
        Me.btntatdien.Size = New System.Drawing.Size(274, 42)
        Me.btntatdien.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btntatdien.TabIndex = 1
        Me.btntatdien.Text = "Tắt điện tất cả các phòng"
        '
        'btnsync
        '
        Me.btnsync.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnsync.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnsync.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnsync.Location = New System.Drawing.Point(12, 130)
        Me.btnsync.Name = "btnsync"
        Me.btnsync.Size = New System.Drawing.Size(274, 42)
        Me.btnsync.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnsync.TabIndex = 2
        Me.btnsync.Text = "Đồng bộ điện tất cả các phòng"
        '
        'txtthongbao
        '
        Me.txtthongbao.Location = New System.Drawing.Point(303, 12)
        Me.txtthongbao.Name = "txtthongbao"
        Me.txtthongbao.Size = New System.Drawing.Size(256, 324)
        Me.txtthongbao.TabIndex = 3
        Me.txtthongbao.Text = ""
        '
        'frmsos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(571, 348)
        Me.Controls.Add(Me.txtthongbao)
        Me.Controls.Add(Me.btnsync)
        Me.Controls.Add(Me.btntatdien)
        Me.Controls.Add(Me.btnbatdien)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmsos"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SOS"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnbatdien As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btntatdien As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnsync As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtthongbao As System.Windows.Forms.RichTextBox
End Class
