<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmausac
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmmausac))
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.ColorPickerButton1 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton2 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton3 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton4 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton5 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton6 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton7 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton8 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton9 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton10 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton11 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton12 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton13 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton14 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton15 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton16 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton17 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton18 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton19 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton20 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton21 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton22 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton23 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton24 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton25 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.ColorPickerButton26 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.SuspendLayout()
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnthoat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(480, 253)
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.Size = New System.Drawing.Size(89, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.TabIndex = 32
        Me.btnthoat.Text = "Thoát"
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(373, 253)
        Me.btnluu.Name = "btnluu"
        Me.btnluu.Size = New System.Drawing.Size(101, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.TabIndex = 33
        Me.btnluu.Text = "Lưu"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 16)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(132, 19)
        Me.LabelX1.TabIndex = 34
        Me.LabelX1.Text = "Sẵn sàng"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(12, 45)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(132, 19)
        Me.LabelX2.TabIndex = 35
        Me.LabelX2.Text = "Có khách"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(12, 74)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(132, 19)
        Me.LabelX3.TabIndex = 36
        Me.LabelX3.Text = "Đang dọn"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(12, 103)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(132, 19)
        Me.LabelX4.TabIndex = 37
        Me.LabelX4.Text = "Khách ra ngoài"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(12, 132)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(132, 19)
        Me.LabelX5.TabIndex = 38
        Me.LabelX5.Text = "Đang sửa"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(12, 161)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(132, 19)
        Me.LabelX6.TabIndex = 39
        Me.LabelX6.Text = "Phòng bẩn"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(307, 16)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(164, 19)
        Me.LabelX7.TabIndex = 40
        Me.LabelX7.Text = "Nghỉ giờ"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(307, 45)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(167, 19)
        Me.LabelX8.TabIndex = 41
        Me.LabelX8.Text = "Nghỉ qua đêm"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(307, 74)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(164, 19)
        Me.LabelX9.TabIndex = 42
        Me.LabelX9.Text = "Nghỉ ngày đêm"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(307, 103)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(164, 19)
        Me.LabelX10.TabIndex = 43
        Me.LabelX10.Text = "Nghỉ tuần"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(307, 132)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(164, 19)
        Me.LabelX11.TabIndex = 44
        Me.LabelX11.Text = "Nghỉ tháng"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(307, 161)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(167, 19)
        Me.LabelX12.TabIndex = 45
        Me.LabelX12.Text = "Theo hợp đồng"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(12, 190)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(132, 19)
        Me.LabelX13.TabIndex = 46
        Me.LabelX13.Text = "Khách sắp trả"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerButton1
        '
        Me.ColorPickerButton1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton1.Image = CType(resources.GetObject("ColorPickerButton1.Image"), System.Drawing.Image)
        Me.ColorPickerButton1.Location = New System.Drawing.Point(150, 12)
        Me.ColorPickerButton1.Name = "ColorPickerButton1"
        Me.ColorPickerButton1.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton1.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton1.TabIndex = 47
        '
        'ColorPickerButton2
        '
        Me.ColorPickerButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton2.Image = CType(resources.GetObject("ColorPickerButton2.Image"), System.Drawing.Image)
        Me.ColorPickerButton2.Location = New System.Drawing.Point(204, 12)
        Me.ColorPickerButton2.Name = "ColorPickerButton2"
        Me.ColorPickerButton2.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton2.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton2.TabIndex = 48
        '
        'ColorPickerButton3
        '
        Me.ColorPickerButton3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton3.Image = CType(resources.GetObject("ColorPickerButton3.Image"), System.Drawing.Image)
        Me.ColorPickerButton3.Location = New System.Drawing.Point(150, 41)
        Me.ColorPickerButton3.Name = "ColorPickerButton3"
        Me.ColorPickerButton3.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton3.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton3.TabIndex = 50
        '
        'ColorPickerButton4
        '
        Me.ColorPickerButton4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton4.Image = CType(resources.GetObject("ColorPickerButton4.Image"), System.Drawing.Image)
        Me.ColorPickerButton4.Location = New System.Drawing.Point(204, 41)
        Me.ColorPickerButton4.Name = "ColorPickerButton4"
        Me.ColorPickerButton4.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton4.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton4.TabIndex = 49
        '
        'ColorPickerButton5
        '
        Me.ColorPickerButton5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton5.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton5.Image = CType(resources.GetObject("ColorPickerButton5.Image"), System.Drawing.Image)
        Me.ColorPickerButton5.Location = New System.Drawing.Point(150, 70)
        Me.ColorPickerButton5.Name = "ColorPickerButton5"
        Me.ColorPickerButton5.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton5.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton5.TabIndex = 52
        '
        'ColorPickerButton6
        '
        Me.ColorPickerButton6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton6.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton6.Image = CType(resources.GetObject("ColorPickerButton6.Image"), System.Drawing.Image)
        Me.ColorPickerButton6.Location = New System.Drawing.Point(204, 70)
        Me.ColorPickerButton6.Name = "ColorPickerButton6"
        Me.ColorPickerButton6.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton6.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton6.TabIndex = 51
        '
        'ColorPickerButton7
        '
        Me.ColorPickerButton7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton7.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton7.Image = CType(resources.GetObject("ColorPickerButton7.Image"), System.Drawing.Image)
        Me.ColorPickerButton7.Location = New System.Drawing.Point(150, 99)
        Me.ColorPickerButton7.Name = "ColorPickerButton7"
        Me.ColorPickerButton7.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton7.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton7.TabIndex = 54
        '
        'ColorPickerButton8
        '
        Me.ColorPickerButton8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton8.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton8.Image = CType(resources.GetObject("ColorPickerButton8.Image"), System.Drawing.Image)
        Me.ColorPickerButton8.Location = New System.Drawing.Point(204, 99)
        Me.ColorPickerButton8.Name = "ColorPickerButton8"
        Me.ColorPickerButton8.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton8.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton8.TabIndex = 53
        '
        'ColorPickerButton9
        '
        Me.ColorPickerButton9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton9.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton9.Image = CType(resources.GetObject("ColorPickerButton9.Image"), System.Drawing.Image)
        Me.ColorPickerButton9.Location = New System.Drawing.Point(150, 128)
        Me.ColorPickerButton9.Name = "ColorPickerButton9"
        Me.ColorPickerButton9.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton9.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton9.TabIndex = 56
        '
        'ColorPickerButton10
        '
        Me.ColorPickerButton10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton10.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton10.Image = CType(resources.GetObject("ColorPickerButton10.Image"), System.Drawing.Image)
        Me.ColorPickerButton10.Location = New System.Drawing.Point(204, 128)
        Me.ColorPickerButton10.Name = "ColorPickerButton10"
        Me.ColorPickerButton10.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton10.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton10.TabIndex = 55
        '
        'ColorPickerButton11
        '
        Me.ColorPickerButton11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton11.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton11.Image = CType(resources.GetObject("ColorPickerButton11.Image"), System.Drawing.Image)
        Me.ColorPickerButton11.Location = New System.Drawing.Point(150, 157)
        Me.ColorPickerButton11.Name = "ColorPickerButton11"
        Me.ColorPickerButton11.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton11.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton11.TabIndex = 58
        '
        'ColorPickerButton12
        '
        Me.ColorPickerButton12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton12.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton12.Image = CType(resources.GetObject("ColorPickerButton12.Image"), System.Drawing.Image)
        Me.ColorPickerButton12.Location = New System.Drawing.Point(204, 157)
        Me.ColorPickerButton12.Name = "ColorPickerButton12"
        Me.ColorPickerButton12.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton12.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton12.TabIndex = 57
        '
        'ColorPickerButton13
        '
        Me.ColorPickerButton13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton13.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton13.Image = CType(resources.GetObject("ColorPickerButton13.Image"), System.Drawing.Image)
        Me.ColorPickerButton13.Location = New System.Drawing.Point(150, 186)
        Me.ColorPickerButton13.Name = "ColorPickerButton13"
        Me.ColorPickerButton13.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton13.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton13.TabIndex = 60
        '
        'ColorPickerButton14
        '
        Me.ColorPickerButton14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton14.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton14.Image = CType(resources.GetObject("ColorPickerButton14.Image"), System.Drawing.Image)
        Me.ColorPickerButton14.Location = New System.Drawing.Point(204, 186)
        Me.ColorPickerButton14.Name = "ColorPickerButton14"
        Me.ColorPickerButton14.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton14.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton14.TabIndex = 59
        '
        'ColorPickerButton15
        '
        Me.ColorPickerButton15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton15.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton15.Image = CType(resources.GetObject("ColorPickerButton15.Image"), System.Drawing.Image)
        Me.ColorPickerButton15.Location = New System.Drawing.Point(477, 12)
        Me.ColorPickerButton15.Name = "ColorPickerButton15"
        Me.ColorPickerButton15.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton15.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton15.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton15.TabIndex = 62
        '
        'ColorPickerButton16
        '
        Me.ColorPickerButton16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton16.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton16.Image = CType(resources.GetObject("ColorPickerButton16.Image"), System.Drawing.Image)
        Me.ColorPickerButton16.Location = New System.Drawing.Point(534, 12)
        Me.ColorPickerButton16.Name = "ColorPickerButton16"
        Me.ColorPickerButton16.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton16.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton16.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton16.TabIndex = 61
        '
        'ColorPickerButton17
        '
        Me.ColorPickerButton17.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton17.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton17.Image = CType(resources.GetObject("ColorPickerButton17.Image"), System.Drawing.Image)
        Me.ColorPickerButton17.Location = New System.Drawing.Point(477, 41)
        Me.ColorPickerButton17.Name = "ColorPickerButton17"
        Me.ColorPickerButton17.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton17.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton17.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton17.TabIndex = 64
        '
        'ColorPickerButton18
        '
        Me.ColorPickerButton18.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton18.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton18.Image = CType(resources.GetObject("ColorPickerButton18.Image"), System.Drawing.Image)
        Me.ColorPickerButton18.Location = New System.Drawing.Point(534, 41)
        Me.ColorPickerButton18.Name = "ColorPickerButton18"
        Me.ColorPickerButton18.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton18.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton18.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton18.TabIndex = 63
        '
        'ColorPickerButton19
        '
        Me.ColorPickerButton19.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton19.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton19.Image = CType(resources.GetObject("ColorPickerButton19.Image"), System.Drawing.Image)
        Me.ColorPickerButton19.Location = New System.Drawing.Point(477, 70)
        Me.ColorPickerButton19.Name = "ColorPickerButton19"
        Me.ColorPickerButton19.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton19.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton19.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton19.TabIndex = 66
        '
        'ColorPickerButton20
        '
        Me.ColorPickerButton20.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton20.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton20.Image = CType(resources.GetObject("ColorPickerButton20.Image"), System.Drawing.Image)
        Me.ColorPickerButton20.Location = New System.Drawing.Point(534, 70)
        Me.ColorPickerButton20.Name = "ColorPickerButton20"
        Me.ColorPickerButton20.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton20.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton20.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton20.TabIndex = 65
        '
        'ColorPickerButton21
        '
        Me.ColorPickerButton21.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton21.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton21.Image = CType(resources.GetObject("ColorPickerButton21.Image"), System.Drawing.Image)
        Me.ColorPickerButton21.Location = New System.Drawing.Point(477, 99)
        Me.ColorPickerButton21.Name = "ColorPickerButton21"
        Me.ColorPickerButton21.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton21.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton21.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton21.TabIndex = 68
        '
        'ColorPickerButton22
        '
        Me.ColorPickerButton22.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton22.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton22.Image = CType(resources.GetObject("ColorPickerButton22.Image"), System.Drawing.Image)
        Me.ColorPickerButton22.Location = New System.Drawing.Point(534, 99)
        Me.ColorPickerButton22.Name = "ColorPickerButton22"
        Me.ColorPickerButton22.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton22.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton22.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton22.TabIndex = 67
        '
        'ColorPickerButton23
        '
        Me.ColorPickerButton23.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton23.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton23.Image = CType(resources.GetObject("ColorPickerButton23.Image"), System.Drawing.Image)
        Me.ColorPickerButton23.Location = New System.Drawing.Point(477, 128)
        Me.ColorPickerButton23.Name = "ColorPickerButton23"
        Me.ColorPickerButton23.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton23.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton23.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton23.TabIndex = 70
        '
        'ColorPickerButton24
        '
        Me.ColorPickerButton24.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton24.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton24.Image = CType(resources.GetObject("ColorPickerButton24.Image"), System.Drawing.Image)
        Me.ColorPickerButton24.Location = New System.Drawing.Point(534, 128)
        Me.ColorPickerButton24.Name = "ColorPickerButton24"
        Me.ColorPickerButton24.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton24.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton24.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton24.TabIndex = 69
        '
        'ColorPickerButton25
        '
        Me.ColorPickerButton25.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton25.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton25.Image = CType(resources.GetObject("ColorPickerButton25.Image"), System.Drawing.Image)
        Me.ColorPickerButton25.Location = New System.Drawing.Point(477, 157)
        Me.ColorPickerButton25.Name = "ColorPickerButton25"
        Me.ColorPickerButton25.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton25.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton25.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton25.TabIndex = 72
        '
        'ColorPickerButton26
        '
        Me.ColorPickerButton26.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton26.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ColorPickerButton26.Image = CType(resources.GetObject("ColorPickerButton26.Image"), System.Drawing.Image)
        Me.ColorPickerButton26.Location = New System.Drawing.Point(534, 157)
        Me.ColorPickerButton26.Name = "ColorPickerButton26"
        Me.ColorPickerButton26.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton26.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerButton26.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton26.TabIndex = 71
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(302, 266)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(61, 23)
        Me.LabelX14.TabIndex = 73
        Me.LabelX14.Text = "Mặc định"
        '
        'frmmausac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(646, 317)
        Me.Controls.Add(Me.LabelX14)
        Me.Controls.Add(Me.ColorPickerButton25)
        Me.Controls.Add(Me.ColorPickerButton26)
        Me.Controls.Add(Me.ColorPickerButton23)
        Me.Controls.Add(Me.ColorPickerButton24)
        Me.Controls.Add(Me.ColorPickerButton21)
        Me.Controls.Add(Me.ColorPickerButton22)
        Me.Controls.Add(Me.ColorPickerButton19)
        Me.Controls.Add(Me.ColorPickerButton20)
        Me.Controls.Add(Me.ColorPickerButton17)
        Me.Controls.Add(Me.ColorPickerButton18)
        Me.Controls.Add(Me.ColorPickerButton15)
        Me.Controls.Add(Me.ColorPickerButton16)
        Me.Controls.Add(Me.ColorPickerButton13)
        Me.Controls.Add(Me.ColorPickerButton14)
        Me.Controls.Add(Me.ColorPickerButton11)
        Me.Controls.Add(Me.ColorPickerButton12)
        Me.Controls.Add(Me.ColorPickerButton9)
        Me.Controls.Add(Me.ColorPickerButton10)
        Me.Controls.Add(Me.ColorPickerButton7)
        Me.Controls.Add(Me.ColorPickerButton8)
        Me.Controls.Add(Me.ColorPickerButton5)
        Me.Controls.Add(Me.ColorPickerButton6)
        Me.Controls.Add(Me.ColorPickerButton3)
        Me.Controls.Add(Me.ColorPickerButton4)
        Me.Controls.Add(Me.ColorPickerButton2)
        Me.Controls.Add(Me.ColorPickerButton1)
        Me.Controls.Add(Me.LabelX13)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.btnthoat)
        Me.Controls.Add(Me.btnluu)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "frmmausac"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tùy chỉnh giao diện"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ColorPickerButton1 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton2 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton3 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton4 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton5 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton6 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton7 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton8 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton9 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton10 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton11 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton12 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton13 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton14 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton15 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton16 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton17 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton18 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton19 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton20 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton21 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton22 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton23 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton24 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton25 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton26 As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
End Class
