Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Class frmtraphong
    Inherits DevComponents.DotNetBar.Office2007Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtraphong))
        '
        'trado
        '
        Me.trado.HeaderText = "Thao tác"
        Me.trado.Name = "trado"
        Me.trado.ReadOnly = True
        Me.trado.Text = Nothing
        '
        'tinhtrang2
        '
        Me.tinhtrang2.FillWeight = 95.36802!
        Me.tinhtrang2.HeaderText = "Tình trạng"
        Me.tinhtrang2.Name = "tinhtrang2"
        Me.tinhtrang2.ReadOnly = True
        Me.tinhtrang2.Visible = False
        '
        'tinhtrangthat
        '
        Me.tinhtrangthat.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.tinhtrangthat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tinhtrangthat.HeaderText = "tình trạng thật"
        Me.tinhtrangthat.Name = "tinhtrangthat"
        Me.tinhtrangthat.ReadOnly = True
        Me.tinhtrangthat.Visible = False
        '
        'mathue
        '
        Me.mathue.HeaderText = "mã thuê"
        Me.mathue.Name = "mathue"
        Me.mathue.Visible = False
        '
        'change
        '
        Me.change.HeaderText = "change"
        Me.change.Name = "change"
        Me.change.ReadOnly = True
        Me.change.Visible = False
        '
        'makho
        '
        Me.makho.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.makho.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.makho.HeaderText = "mã kho"
        Me.makho.Name = "makho"
        Me.makho.Visible = False
        '
        'colgiavon
        '
        Me.colgiavon.BackgroundStyle.Class = "DataGridViewNumericBorder"
        Me.colgiavon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.colgiavon.HeaderText = "Giá vốn"
        Me.colgiavon.Name = "colgiavon"
        Me.colgiavon.Visible = False
        '
        'cl2
        '
        Me.cl2.HeaderText = "chủng loại"
        Me.cl2.Name = "cl2"
        Me.cl2.Visible = False
        '
        'tabchothue
        '
        Me.tabchothue.AttachedControl = Me.SuperTabControlPanel2
        Me.tabchothue.GlobalItem = False
        Me.tabchothue.Name = "tabchothue"
        Me.tabchothue.Text = "Cho thuê"
        Me.tabchothue.Visible = False
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.ckbinchitiet)
        Me.SuperTabControlPanel1.Controls.Add(Me.dgv_ban_hang)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 20)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(743, 119)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tabdichvu
        '
        'tabdichvu
        '
        Me.tabdichvu.AttachedControl = Me.SuperTabControlPanel1
        Me.tabdichvu.GlobalItem = False
        Me.tabdichvu.Name = "tabdichvu"
        Me.tabdichvu.Text = "Dịch vụ "
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menuxemchitiet, Me.XuấtExcelToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(138, 48)
        '
        'Menuxemchitiet
        '
        Me.Menuxemchitiet.Image = My.Resources.baocaotonkho
        Me.Menuxemchitiet.Name = "Menuxemchitiet"
        Me.Menuxemchitiet.Size = New System.Drawing.Size(137, 22)
        Me.Menuxemchitiet.Text = "Xem chi tiết"
        '
        'XuấtExcelToolStripMenuItem
        '
        Me.XuấtExcelToolStripMenuItem.Image = My.Resources.Excel
        Me.XuấtExcelToolStripMenuItem.Name = "XuấtExcelToolStripMenuItem"
        Me.XuấtExcelToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.XuấtExcelToolStripMenuItem.Text = "Xuất Excel"
        '
        'DataGridViewButtonXColumn2
        '
        Me.DataGridViewButtonXColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewButtonXColumn2.FillWeight = 30.0!
        Me.DataGridViewButtonXColumn2.HeaderText = "Xóa"
        Me.DataGridViewButtonXColumn2.Image = CType(resources.GetObject("DataGridViewButtonXColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn2.Name = "DataGridViewButtonXColumn2"
        Me.DataGridViewButtonXColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonXColumn2.Text = Nothing
        Me.DataGridViewButtonXColumn2.Width = 30
        '
        'DataGridViewButtonXColumn3
        '
        Me.DataGridViewButtonXColumn3.HeaderText = "Up"
        Me.DataGridViewButtonXColumn3.Image = CType(resources.GetObject("DataGridViewButtonXColumn3.Image"), System.Drawing.Image)
        Me.DataGridViewButtonXColumn3.Name = "DataGridViewButtonXColumn3"
        Me.DataGridViewButtonXColumn3.ReadOnly = True
        Me.DataGridViewButtonXColumn3.Text = Nothing
        Me.DataGridViewButtonXColumn3.Visible = False
        Me.DataGridViewButtonXColumn3.Width = 36
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.FillWeight = 50.0!
        Me.DataGridViewImageColumn1.HeaderText = "Xóa"
        Me.DataGridViewImageColumn1.Image = My.Resources.Delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 35
        '
        'time10pclose
        '
        Me.time10pclose.Interval = 60000
        '
        'tabkh
        '
        Me.tabkh.AttachedControl = Me.SuperTabControlPanel3
        Me.tabkh.GlobalItem = False
        Me.tabkh.Name = "tabkh"
        Me.tabkh.Text = "Khách hàng"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.btnaddkhach)
        Me.SuperTabControlPanel3.Controls.Add(Me.dgvkhach)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 20)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(743, 119)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.tabkh
        '
        'frmtraphong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.ClientSize = New System.Drawing.Size(995, 645)
        Me.Controls.Add(Me.GroupPanel10)
        Me.Controls.Add(Me.GroupPanel9)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(717, 435)
        Me.Name = "frmtraphong"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trả phòng"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dtp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvkhach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiamtruphantram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiamtrudichvu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiamtrutienphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel20.ResumeLayout(False)
        Me.GroupPanel12.ResumeLayout(False)
        CType(Me.txtkhachno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel19.ResumeLayout(False)
        CType(Me.txtthanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpcongno.ResumeLayout(False)
        CType(Me.txtcongno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grptichdiem.ResumeLayout(False)
        CType(Me.txtsudungdiem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpdattruoc.ResumeLayout(False)
        CType(Me.txtdattruoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp1.ResumeLayout(False)
        CType(Me.txttongtien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel15.ResumeLayout(False)
        CType(Me.txtgiamtru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel13.ResumeLayout(False)
        CType(Me.txtphuthu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpchuyenphong.ResumeLayout(False)
        CType(Me.txtchuyenphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpvat.ResumeLayout(False)
        CType(Me.txtvat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel11.ResumeLayout(False)
        CType(Me.txttienphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel8.ResumeLayout(False)
        CType(Me.txtdichvu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel7.PerformLayout()
        CType(Me.txtsoban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel5.ResumeLayout(False)
        CType(Me.dgvtienphong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel14.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        CType(Me.dgv_ban_hang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel9.ResumeLayout(False)
        CType(Me.dgvkho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel10.ResumeLayout(False)
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.dgvchothue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
