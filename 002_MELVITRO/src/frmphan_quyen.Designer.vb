<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmphan_quyen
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
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cbbchon = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cktheonhom = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cktatca = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnluu = New DevComponents.DotNetBar.ButtonX()
        Me.btnthoat = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.clbquyen = New System.Windows.Forms.CheckedListBox()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.cbbchon)
        Me.GroupPanel1.Controls.Add(Me.cktheonhom)
        Me.GroupPanel1.Controls.Add(Me.cktatca)
        Me.GroupPanel1.Controls.Add(Me.btnluu)
        Me.GroupPanel1.Controls.Add(Me.btnthoat)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Size = New System.Drawing.Size(1100, 60)
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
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
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.TabIndex = 1
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(11, 14)
        Me.LabelX1.Size = New System.Drawing.Size(150, 23)
        Me.LabelX1.Text = "Tài khoản"
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.TabIndex = 2
        '
        'cbbchon
        '
        Me.cbbchon.DisplayMember = "Text"
        Me.cbbchon.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbbchon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbchon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cbbchon.FormattingEnabled = True
        Me.cbbchon.ItemHeight = 17
        Me.cbbchon.Location = New System.Drawing.Point(165, 14)
        Me.cbbchon.Size = New System.Drawing.Size(230, 23)
        Me.cbbchon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbbchon.Name = "cbbchon"
        Me.cbbchon.TabIndex = 3
        '
        'cktheonhom
        '
        Me.cktheonhom.BackColor = System.Drawing.Color.Transparent
        Me.cktheonhom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cktheonhom.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cktheonhom.Location = New System.Drawing.Point(410, 14)
        Me.cktheonhom.Size = New System.Drawing.Size(200, 23)
        Me.cktheonhom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cktheonhom.Text = "Dùng quyền của nhóm"
        Me.cktheonhom.Name = "cktheonhom"
        Me.cktheonhom.TabIndex = 4
        '
        'cktatca
        '
        Me.cktatca.BackColor = System.Drawing.Color.Transparent
        Me.cktatca.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cktatca.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cktatca.Location = New System.Drawing.Point(620, 14)
        Me.cktatca.Size = New System.Drawing.Size(140, 23)
        Me.cktatca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cktatca.Text = "Chọn tất cả"
        Me.cktatca.Name = "cktatca"
        Me.cktatca.TabIndex = 5
        '
        'btnluu
        '
        Me.btnluu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnluu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnluu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnluu.Image = My.Resources.Resources.save
        Me.btnluu.Location = New System.Drawing.Point(800, 8)
        Me.btnluu.Size = New System.Drawing.Size(100, 36)
        Me.btnluu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnluu.Text = "Lưu"
        Me.btnluu.Name = "btnluu"
        Me.btnluu.TabIndex = 6
        '
        'btnthoat
        '
        Me.btnthoat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnthoat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnthoat.Image = My.Resources.Resources.cancel
        Me.btnthoat.Location = New System.Drawing.Point(910, 8)
        Me.btnthoat.Size = New System.Drawing.Size(100, 36)
        Me.btnthoat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnthoat.Text = "Thoát"
        Me.btnthoat.Name = "btnthoat"
        Me.btnthoat.TabIndex = 7
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.clbquyen)
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Size = New System.Drawing.Size(1100, 590)
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.TabIndex = 8
        '
        'clbquyen
        '
        Me.clbquyen.CheckOnClick = True
        Me.clbquyen.ColumnWidth = 330
        Me.clbquyen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.clbquyen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.clbquyen.FormattingEnabled = True
        Me.clbquyen.Items.AddRange(New Object() {"0. Quản lý tài khoản người dùng", _
            "1. Thiết lập mail báo cáo", _
            "2. Thiết lập hệ thống", _
            "3. Xem nhật ký hệ thống", _
            "4. Thông tin nhà nghỉ", _
            "5. Quản lý phòng", _
            "6. Nhập hàng", _
            "7. Thu chi", _
            "8. Xem nhật ký giao ca", _
            "9. Báo cáo doanh thu", _
            "10. Báo cáo công nợ", _
            "11. Báo cáo chuyển phòng", _
            "12. In hóa đơn", _
            "13. Báo cáo nhập kho", _
            "14. Báo cáo xuất kho", _
            "15. Danh sách kho, thêm hàng mới", _
            "16. Giao dịch nội bộ", _
            "17. Xem nhật ký thu tiền", _
            "18. Sửa giờ nhận phòng", _
            "19. Báo sửa phòng", _
            "20. Kết thúc sửa phòng", _
            "21. Thanh khoản của nhân viên khác", _
            "22. Thanh toán nội bộ", _
            "23. Định lượng hàng hóa", _
            "24. Xóa thuê phòng, bán lẻ", _
            "25. Thu chi của mọi nhân viên", _
            "26. Phụ thu", _
            "27. Giảm trừ", _
            "28. Giảm số lượng hàng đã gọi", _
            "29. Sửa hình thức nghỉ, giá trị hợp đồng", _
            "30. Sửa phiếu thu chi", _
            "31. (Chưa dùng)", _
            "32. Bán hàng, dịch vụ", _
            "33. Dọn phòng", _
            "34. Kết thúc dọn phòng", _
            "35. Nhận phòng, thông tin thuê phòng", _
            "36. Trả phòng", _
            "37. Khách ra ngoài", _
            "38. Khách quay lại", _
            "39. Đổi phòng", _
            "40. Đặt phòng", _
            "41. Sửa đặt phòng", _
            "42. Xếp phòng", _
            "43. Nhận đặt phòng", _
            "44. Hủy đặt phòng", _
            "45. Trả phòng đoàn", _
            "46. Xóa phòng khỏi đoàn, đổi nhóm phòng", _
            "47. Đặt phòng đoàn, khách đoàn", _
            "48. Sửa hình thức thanh toán", _
            "49. SOS", _
            "50. Bảo mật thẻ từ", _
            "51. Phòng ảo", _
            "52. Bỏ in hóa đơn khi trả phòng", _
            "53. Sửa tên, giá hàng được đổi giá", _
            "54. Các kiểu bán hàng khác", _
            "55. Xem tồn kho", _
            "56. Kiểm toán đêm", _
            "57. Sửa, xóa kiểm toán", _
            "58. Khôi phục trả phòng", _
            "59. (Chưa dùng)", _
            "60. Sửa phiếu nhập hàng", _
            "61. Báo phòng bẩn", _
            "62. Chuyển hàng nội bộ", _
            "63. Hình thức nghỉ hợp đồng"})
        Me.clbquyen.Location = New System.Drawing.Point(0, 0)
        Me.clbquyen.MultiColumn = True
        Me.clbquyen.Name = "clbquyen"
        Me.clbquyen.TabIndex = 9
        '
        'frmphan_quyen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1100, 650)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "frmphan_quyen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Phân quyền tài khoản"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbbchon As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cktheonhom As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cktatca As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnluu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnthoat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents clbquyen As System.Windows.Forms.CheckedListBox
End Class
