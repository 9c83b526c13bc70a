<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmysql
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbserver = New System.Windows.Forms.Label()
        Me.lbport = New System.Windows.Forms.Label()
        Me.lbuser = New System.Windows.Forms.Label()
        Me.lbpass = New System.Windows.Forms.Label()
        Me.lbdatabase = New System.Windows.Forms.Label()
        Me.txtserver = New System.Windows.Forms.TextBox()
        Me.txtport = New System.Windows.Forms.TextBox()
        Me.txtuser = New System.Windows.Forms.TextBox()
        Me.txtpass = New System.Windows.Forms.TextBox()
        Me.txtdatabase = New System.Windows.Forms.TextBox()
        Me.lbthongbao = New System.Windows.Forms.Label()
        Me.btnketnoi = New System.Windows.Forms.Button()
        Me.btnthoat = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbserver
        '
        Me.lbserver.Location = New System.Drawing.Point(12, 15)
        Me.lbserver.Name = "lbserver"
        Me.lbserver.Size = New System.Drawing.Size(110, 23)
        Me.lbserver.TabIndex = 0
        Me.lbserver.Text = "Máy chủ"
        '
        'lbport
        '
        Me.lbport.Location = New System.Drawing.Point(12, 45)
        Me.lbport.Name = "lbport"
        Me.lbport.Size = New System.Drawing.Size(110, 23)
        Me.lbport.TabIndex = 1
        Me.lbport.Text = "Cổng"
        '
        'lbuser
        '
        Me.lbuser.Location = New System.Drawing.Point(12, 75)
        Me.lbuser.Name = "lbuser"
        Me.lbuser.Size = New System.Drawing.Size(110, 23)
        Me.lbuser.TabIndex = 2
        Me.lbuser.Text = "Tài khoản"
        '
        'lbpass
        '
        Me.lbpass.Location = New System.Drawing.Point(12, 105)
        Me.lbpass.Name = "lbpass"
        Me.lbpass.Size = New System.Drawing.Size(110, 23)
        Me.lbpass.TabIndex = 3
        Me.lbpass.Text = "Mật khẩu"
        '
        'lbdatabase
        '
        Me.lbdatabase.Location = New System.Drawing.Point(12, 135)
        Me.lbdatabase.Name = "lbdatabase"
        Me.lbdatabase.Size = New System.Drawing.Size(110, 23)
        Me.lbdatabase.TabIndex = 4
        Me.lbdatabase.Text = "Cơ sở dữ liệu"
        '
        'txtserver
        '
        Me.txtserver.Location = New System.Drawing.Point(128, 12)
        Me.txtserver.Name = "txtserver"
        Me.txtserver.Size = New System.Drawing.Size(200, 23)
        Me.txtserver.TabIndex = 5
        Me.txtserver.Text = "127.0.0.1"
        '
        'txtport
        '
        Me.txtport.Location = New System.Drawing.Point(128, 42)
        Me.txtport.Name = "txtport"
        Me.txtport.Size = New System.Drawing.Size(200, 23)
        Me.txtport.TabIndex = 6
        Me.txtport.Text = "3306"
        '
        'txtuser
        '
        Me.txtuser.Location = New System.Drawing.Point(128, 72)
        Me.txtuser.Name = "txtuser"
        Me.txtuser.Size = New System.Drawing.Size(200, 23)
        Me.txtuser.TabIndex = 7
        '
        'txtpass
        '
        Me.txtpass.Location = New System.Drawing.Point(128, 102)
        Me.txtpass.Name = "txtpass"
        Me.txtpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpass.Size = New System.Drawing.Size(200, 23)
        Me.txtpass.TabIndex = 8
        '
        'txtdatabase
        '
        Me.txtdatabase.Location = New System.Drawing.Point(128, 132)
        Me.txtdatabase.Name = "txtdatabase"
        Me.txtdatabase.Size = New System.Drawing.Size(200, 23)
        Me.txtdatabase.TabIndex = 9
        '
        'lbthongbao
        '
        Me.lbthongbao.ForeColor = System.Drawing.Color.Red
        Me.lbthongbao.Location = New System.Drawing.Point(12, 162)
        Me.lbthongbao.Name = "lbthongbao"
        Me.lbthongbao.Size = New System.Drawing.Size(316, 40)
        Me.lbthongbao.TabIndex = 10
        '
        'btnketnoi
        '
        Me.btnketnoi.Location = New System.Drawing.Point(98, 208)
        Me.btnketnoi.Name = "btnketnoi"
        Me.btnketnoi.Size = New System.Drawing.Size(110, 32)
        Me.btnketnoi.TabIndex = 11
        Me.btnketnoi.Text = "Kết nối"
        '
        'btnthoat
        '
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Location = New System.Drawing.Point(218, 208)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(110, 32)
        Me.btnthoat.TabIndex = 12
        Me.btnthoat.Text = "Thoát"
        '
        'frmmysql
        '
        Me.AcceptButton = Me.btnketnoi
        Me.CancelButton = Me.btnthoat
        Me.ClientSize = New System.Drawing.Size(342, 252)
        Me.Controls.Add(Me.lbserver)
        Me.Controls.Add(Me.lbport)
        Me.Controls.Add(Me.lbuser)
        Me.Controls.Add(Me.lbpass)
        Me.Controls.Add(Me.lbdatabase)
        Me.Controls.Add(Me.txtserver)
        Me.Controls.Add(Me.txtport)
        Me.Controls.Add(Me.txtuser)
        Me.Controls.Add(Me.txtpass)
        Me.Controls.Add(Me.txtdatabase)
        Me.Controls.Add(Me.lbthongbao)
        Me.Controls.Add(Me.btnketnoi)
        Me.Controls.Add(Me.btnthoat)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmmysql"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kết nối cơ sở dữ liệu MySQL"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbserver As System.Windows.Forms.Label
    Friend WithEvents lbport As System.Windows.Forms.Label
    Friend WithEvents lbuser As System.Windows.Forms.Label
    Friend WithEvents lbpass As System.Windows.Forms.Label
    Friend WithEvents lbdatabase As System.Windows.Forms.Label
    Friend WithEvents txtserver As System.Windows.Forms.TextBox
    Friend WithEvents txtport As System.Windows.Forms.TextBox
    Friend WithEvents txtuser As System.Windows.Forms.TextBox
    Friend WithEvents txtpass As System.Windows.Forms.TextBox
    Friend WithEvents txtdatabase As System.Windows.Forms.TextBox
    Friend WithEvents lbthongbao As System.Windows.Forms.Label
    Friend WithEvents btnketnoi As System.Windows.Forms.Button
    Friend WithEvents btnthoat As System.Windows.Forms.Button
End Class
