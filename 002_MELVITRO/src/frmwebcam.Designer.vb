<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmwebcam
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmwebcam))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnchuphinh = New DevComponents.DotNetBar.ButtonX()
        Me.cbbchonwebcam = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnchuphinhvaluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnstop = New DevComponents.DotNetBar.ButtonX()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnback = New DevComponents.DotNetBar.ButtonX()
        Me.btnnext = New DevComponents.DotNetBar.ButtonX()
        Me.lblanh = New DevComponents.DotNetBar.LabelX()
        Me.lblxoa = New DevComponents.DotNetBar.LabelX()
        Me.btnupload = New DevComponents.DotNetBar.ButtonX()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.hotel
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(521, 518)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(337, 390)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(196, 140)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'btnchuphinh
        '
        Me.btnchuphinh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnchuphinh.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnchuphinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnchuphinh.Location = New System.Drawing.Point(553, 52)
        Me.btnchuphinh.Name = "btnchuphinh"
        Me.btnchuphinh.Size = New System.Drawing.Size(184, 30)
        Me.btnchuphinh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnchuphinh.TabIndex = 117
        Me.btnchuphinh.Text = "Chụp hình"
        '
        'cbbchonwebcam
        '
        Me.cbbchonwebcam.DisplayMember = "Text"
        Me.cbbchonwebcam.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchonwebcam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchonwebcam.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchonwebcam.FormattingEnabled = True
        Me.cbbchonwebcam.ItemHeight = 17
        Me.cbbchonwebcam.Location = New System.Drawing.Point(553, 12)
        Me.cbbchonwebcam.Name = "cbbchonwebcam"
        Me.cbbchonwebcam.Size = New System.Drawing.Size(184, 23)
        Me.cbbchonwebcam.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchonwebcam.TabIndex = 118
        Me.cbbchonwebcam.WatermarkText = "Chọn webcam"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Location = New System.Drawing.Point(553, 103)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(184, 30)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 119
        Me.btnluu.Text = "Lưu"
        '
        'btnchuphinhvaluu
        '
        Me.btnchuphinhvaluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnchuphinhvaluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnchuphinhvaluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnchuphinhvaluu.Location = New System.Drawing.Point(553, 156)
        Me.btnchuphinhvaluu.Name = "btnchuphinhvaluu"
        Me.btnchuphinhvaluu.Size = New System.Drawing.Size(184, 30)
        Me.btnchuphinhvaluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnchuphinhvaluu.TabIndex = 120
        Me.btnchuphinhvaluu.Text = "Chụp hình và lưu"
        '
        'btnstop
        '
        Me.btnstop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnstop.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnstop.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnstop.Location = New System.Drawing.Point(553, 208)
        Me.btnstop.Name = "btnstop"
        Me.btnstop.Size = New System.Drawing.Size(184, 30)
        Me.btnstop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnstop.TabIndex = 121
        Me.btnstop.Text = "Stop"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(553, 308)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(196, 140)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 122
        Me.PictureBox3.TabStop = False
        '
        'btnback
        '
        Me.btnback.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnback.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnback.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnback.Image = My.Resources.Resources.back
        Me.btnback.Location = New System.Drawing.Point(553, 454)
        Me.btnback.Name = "btnback"
        Me.btnback.Size = New System.Drawing.Size(39, 42)
        Me.btnback.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnback.TabIndex = 124
        '
        'btnnext
        '
        Me.btnnext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnnext.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnnext.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnnext.Image = My.Resources.Resources._next
        Me.btnnext.Location = New System.Drawing.Point(710, 454)
        Me.btnnext.Name = "btnnext"
        Me.btnnext.Size = New System.Drawing.Size(39, 42)
        Me.btnnext.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnnext.TabIndex = 125
        '
        'lblanh
        '
        Me.lblanh.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblanh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblanh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblanh.Location = New System.Drawing.Point(660, 466)
        Me.lblanh.Name = "lblanh"
        Me.lblanh.Size = New System.Drawing.Size(44, 19)
        Me.lblanh.TabIndex = 199
        Me.lblanh.Text = "0/0"
        Me.lblanh.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblxoa
        '
        Me.lblxoa.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblxoa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblxoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblxoa.Location = New System.Drawing.Point(598, 466)
        Me.lblxoa.Name = "lblxoa"
        Me.lblxoa.Size = New System.Drawing.Size(44, 19)
        Me.lblxoa.TabIndex = 200
        Me.lblxoa.Text = "Xóa"
        Me.lblxoa.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnupload
        '
        Me.btnupload.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnupload.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnupload.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnupload.Location = New System.Drawing.Point(553, 256)
        Me.btnupload.Name = "btnupload"
        Me.btnupload.Size = New System.Drawing.Size(184, 30)
        Me.btnupload.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnupload.TabIndex = 201
        Me.btnupload.Text = "Upload ..."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Location = New System.Drawing.Point(553, 517)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "Label1"
        '
        'frmwebcam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 542)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnupload)
        Me.Controls.Add(Me.lblxoa)
        Me.Controls.Add(Me.lblanh)
        Me.Controls.Add(Me.btnnext)
        Me.Controls.Add(Me.btnback)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.btnstop)
        Me.Controls.Add(Me.btnchuphinhvaluu)
        Me.Controls.Add(Me.btnluu)
        Me.Controls.Add(Me.btnchuphinh)
        Me.Controls.Add(Me.cbbchonwebcam)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmwebcam"
        Me.Text = "Webcam"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnchuphinh As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbbchonwebcam As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnchuphinhvaluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnstop As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnback As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnnext As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblanh As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblxoa As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnupload As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
