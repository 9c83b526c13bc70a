Option Compare Text
Imports Raltavik

''' <summary>
''' Moves the stay of p (status 1, in use) to a free room (status 0). The new room takes the stay,
''' its status and check-in time, and its power is switched on; the old room is switched off and
''' freed the way a check-out frees it (6 to be cleaned, or 0).
''' </summary>
Public Class frmdoiphong
    ''' <summary>
    ''' The room being left and its room type, set by the caller before ShowDialog.
    ''' </summary>
    Public p As phong
    Public lp As loaiphong

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmdoiphong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtphongcu.Text = p.tenphong
        txtloaiphongcu.Text = lp.tenloaiphong
        cbbphongmoi.DataSource = phong.fillcombobox("where trang_thai = 0 order by ten_phong")
        cbbphongmoi.ValueMember = phong._maphong
        cbbphongmoi.DisplayMember = phong._tenphong
        ckbtheotime.Checked = setting.chuyenphongtheotime
        ckbtheotien.Checked = setting.chuyenphongtheotien
        txttienphongcu.Value = tienphongcu()
        txttienphongcu.Enabled = ckbtheotien.Checked
        If cbbphongmoi.Items.Count = 0 Then
            btnluu.Enabled = False
            thongbao("Không còn phòng trống để chuyển")
        End If
        dich(Me)
    End Sub

    ''' <summary>
    ''' The room charge of the stay so far, priced as the tiles price it: by the day and hour table
    ''' for hotel kinds (theloai Mod 10 = 0), by the time price for the others.
    ''' </summary>
    Private Function tienphongcu() As Integer
        Try
            Dim tp As New thuephong(p.mathuephong)
            Dim chuoi As String = Cac_ham_dung_chung.chuoigia(lp, tp.nhanphong, frmMAIN.ngaygio, tp.songuoi)
            If lp.theloai Mod 10 = 0 Then
                Dim tph As New Tien_phong
                tph.set(chuoi, tp.nhanphong, frmMAIN.ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                Dim hinhthuc As Integer = tp.hinhthuc
                If tph.theloai(Convert.ToInt64(hinhthuc)) = False Or hinhthuc = 0 Then hinhthuc = tph.auto
                Return Convert.ToInt64(tph.tinhtien(hinhthuc)) * setting.nhantien
            Else
                Return New Tien_ban(chuoi, tp.nhanphong, frmMAIN.ngaygio).tienbandalamtrong
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Sub ckbtheotien_CheckedChanged(sender As Object, e As EventArgs) Handles ckbtheotien.CheckedChanged
        txttienphongcu.Enabled = ckbtheotien.Checked
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If cbbphongmoi.SelectedValue Is Nothing Then Exit Sub
        Dim pm As New phong(CInt(cbbphongmoi.SelectedValue))
        ' The list may be stale: another station can have taken the room meanwhile.
        If pm.trangthai <> 0 Then
            thongbao("Phòng này không còn trống")
            Exit Sub
        End If
        If p.gettrangthai() <> 1 Then
            thongbao("Phòng này không còn được sử dụng")
            Me.Close()
            Exit Sub
        End If
        If Not hw_on(pm.bomach, pm.cong) Then
            Cac_ham_dung_chung.thongbao("Không thể kết nối phần cứng")
            Exit Sub
        End If
        hw_off(p.bomach, p.cong)

        Dim tp As New thuephong(p.mathuephong)
        Dim nhanphongcu As Date = tp.nhanphong
        Dim hinhthuc As String = ""
        ' Carrying the money adds the old room's charge to the move amount; not keeping the time
        ' restarts the stay in the new room now, so the new price runs from the move on.
        If ckbtheotien.Checked Then
            tp.chuyenphong += txttienphongcu.Value
            hinhthuc = dich("Tính tiền phòng cũ")
        End If
        If Not ckbtheotime.Checked Then
            tp.nhanphong = frmMAIN.ngaygio
            hinhthuc &= IIf(hinhthuc = "", "", ", ") & dich("Tính giờ lại từ lúc chuyển")
        Else
            hinhthuc &= IIf(hinhthuc = "", "", ", ") & dich("Giữ giờ nhận phòng")
        End If
        tp.maphong = pm.maphong
        tp.Update()

        pm.trangthai = 1
        pm.mathuephong = p.mathuephong
        pm.thoigian = p.thoigian
        pm.Update()

        Dim mathuephong As String = p.mathuephong
        ' The old room is left as a check-out leaves it.
        If (frmMAIN.ngaygio - nhanphongcu) > New TimeSpan(0, setting.thoigiantre, 0) And setting.boquadonphong = False Then p.trangthai = 6 Else p.trangthai = 0
        p.mathuephong = ""
        p.thoigian = frmMAIN.ngaygio
        p.Update()

        nhatky.Insert(asset.taikhoan.taikhoan, "Đổi phòng " & p.tenphong & " sang " & pm.tenphong & " (" & hinhthuc & ")", frmMAIN.ngaygio, pm.maphong, mathuephong, pm.trangthai)
        zalo.tbchuyenphong(p.tenphong, pm.tenphong, hinhthuc, nhanphongcu, mathuephong)
        ' The caller redraws the old tile after the dialog; the new one is redrawn here.
        frmMAIN.update_item_new(pm.maphong)
        Me.Close()
    End Sub
End Class
