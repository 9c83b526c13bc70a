<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbaocaotheoca
    Inherits frmbaocaomau

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbthuthuc = New DevComponents.DotNetBar.LabelX()
        Me.txtthuthuc = New DevComponents.Editors.DoubleInput()
        Me.lbthungoai = New DevComponents.DotNetBar.LabelX()
        Me.txtthungoai = New DevComponents.Editors.DoubleInput()
        Me.lbchiphi = New DevComponents.DotNetBar.LabelX()
        Me.txtchiphi = New DevComponents.Editors.DoubleInput()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.txtthuthuc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtthungoai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtchiphi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lbthuthuc)
        Me.GroupPanel2.Controls.Add(Me.txtthuthuc)
        Me.GroupPanel2.Controls.Add(Me.lbthungoai)
        Me.GroupPanel2.Controls.Add(Me.txtthungoai)
        Me.GroupPanel2.Controls.Add(Me.lbchiphi)
        Me.GroupPanel2.Controls.Add(Me.txtchiphi)
        '
        'lbthuthuc
        '
        Me.lbthuthuc.BackColor = System.Drawing.Color.Transparent
        Me.lbthuthuc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbthuthuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbthuthuc.Location = New System.Drawing.Point(10, 9)
        Me.lbthuthuc.Size = New System.Drawing.Size(130, 23)
        Me.lbthuthuc.Text = "Thu thực"
        Me.lbthuthuc.Name = "lbthuthuc"
        Me.lbthuthuc.TabIndex = 16
        '
        'txtthuthuc
        '
        Me.txtthuthuc.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtthuthuc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthuthuc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthuthuc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthuthuc.DisplayFormat = "#,##0"
        Me.txtthuthuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthuthuc.Increment = 1.0R
        Me.txtthuthuc.IsInputReadOnly = True
        Me.txtthuthuc.Location = New System.Drawing.Point(145, 9)
        Me.txtthuthuc.Size = New System.Drawing.Size(150, 23)
        Me.txtthuthuc.Name = "txtthuthuc"
        Me.txtthuthuc.TabIndex = 17
        '
        'lbthungoai
        '
        Me.lbthungoai.BackColor = System.Drawing.Color.Transparent
        Me.lbthungoai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbthungoai.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbthungoai.Location = New System.Drawing.Point(310, 9)
        Me.lbthungoai.Size = New System.Drawing.Size(130, 23)
        Me.lbthungoai.Text = "Thu ngoài"
        Me.lbthungoai.Name = "lbthungoai"
        Me.lbthungoai.TabIndex = 18
        '
        'txtthungoai
        '
        Me.txtthungoai.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtthungoai.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtthungoai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtthungoai.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtthungoai.DisplayFormat = "#,##0"
        Me.txtthungoai.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtthungoai.Increment = 1.0R
        Me.txtthungoai.IsInputReadOnly = True
        Me.txtthungoai.Location = New System.Drawing.Point(445, 9)
        Me.txtthungoai.Size = New System.Drawing.Size(150, 23)
        Me.txtthungoai.Name = "txtthungoai"
        Me.txtthungoai.TabIndex = 19
        '
        'lbchiphi
        '
        Me.lbchiphi.BackColor = System.Drawing.Color.Transparent
        Me.lbchiphi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbchiphi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lbchiphi.Location = New System.Drawing.Point(610, 9)
        Me.lbchiphi.Size = New System.Drawing.Size(130, 23)
        Me.lbchiphi.Text = "Chi phí"
        Me.lbchiphi.Name = "lbchiphi"
        Me.lbchiphi.TabIndex = 20
        '
        'txtchiphi
        '
        Me.txtchiphi.BackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.txtchiphi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtchiphi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtchiphi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtchiphi.DisplayFormat = "#,##0"
        Me.txtchiphi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtchiphi.Increment = 1.0R
        Me.txtchiphi.IsInputReadOnly = True
        Me.txtchiphi.Location = New System.Drawing.Point(745, 9)
        Me.txtchiphi.Size = New System.Drawing.Size(150, 23)
        Me.txtchiphi.Name = "txtchiphi"
        Me.txtchiphi.TabIndex = 21
        '
        'frmbaocaotheoca
        '
        Me.Name = "frmbaocaotheoca"
        Me.Text = "Báo cáo theo ca"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.txtthuthuc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtthungoai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtchiphi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbthuthuc As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthuthuc As DevComponents.Editors.DoubleInput
    Friend WithEvents lbthungoai As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtthungoai As DevComponents.Editors.DoubleInput
    Friend WithEvents lbchiphi As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtchiphi As DevComponents.Editors.DoubleInput
End Class
