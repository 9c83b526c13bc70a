Option Compare Text

''' <summary>
''' The OTA channel: per day and rate plan what is offered on the channel (table ota_booking: free
''' rooms, prices, stay limits, cta/ctd, stop sell, release period), pushed through hotellink and
''' kept in ota_booking; and the bookings the channel sent (hotellink.getbooking writes them as
''' dat_phong rows with their prices in ota_banggia).
''' </summary>
Public Class frmota_booking
    ''' <summary>
    ''' The entries of cbbnoidung, in the order btnluu_Click dispatches them.
    ''' </summary>
    Dim noidung As String() = {"Phòng trống", "Giá 1 đêm", "Giá thêm người lớn", "Giá thêm trẻ em", "Số đêm tối thiểu", "Số đêm tối đa", "CTA", "CTD", "Stop sell", "Release period"}

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmota_booking_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtp1.Value = frmMAIN.ngaygio.Date
        dtp2.Value = frmMAIN.ngaygio.Date.AddDays(30)
        cbbrateplan.DataSource = db.filltb("select rateplanid, ota_rateplan.maloaiphongota, ten_loai_phong from ( ota_rateplan left join ota_loaiphong on ota_rateplan.maloaiphongota = ota_loaiphong.maloaiphongota ) left join loai_phong on ota_loaiphong.maloaiphong = loai_phong.ma_loai_phong order by rateplanid")
        cbbrateplan.ValueMember = "maloaiphongota"
        cbbrateplan.DisplayMember = "rateplanid"
        For i = 0 To noidung.Length - 1
            cbbnoidung.Items.Add(dich(noidung(i)))
        Next
        cbbnoidung.SelectedIndex = 0
        dich(Me)
        btnxem_Click(sender, e)
    End Sub

    Private Sub btnxem_Click(sender As Object, e As EventArgs) Handles btnxem.Click
        dgvota.DataSource = db.filltb("select ngay as [Ngày], rateplanid as [Rate plan], phongtrong as [Phòng trống], gia1dem as [Giá 1 đêm], giathemnguoilon as [Thêm người lớn], giathemtreem as [Thêm trẻ em], sodemtoithieu as [Đêm tối thiểu], sodemtoida as [Đêm tối đa], cta as [CTA], ctd as [CTD], stopsell as [Stop sell], releaseperiod as [Release] from ota_booking where ngay >= @datetime1 and ngay <= @datetime2 order by ngay, rateplanid", dtp1.Value.Date, dtp2.Value.Date)
        dgvbooking.DataSource = db.filltb("select dat_phong.ma_dat_phong as [Mã đặt phòng], mabooking as [Mã booking], khach.hoten as [Tên khách], dat_phong.nguon as [Nguồn], dat_phong.batdau as [Nhận phòng], dat_phong.ketthuc as [Trả phòng], dat_phong.time as [Thời gian đặt] from dat_phong left join khach on dat_phong.makh = khach.makhach where dat_phong.ma_dat_phong in ( select madatphong from ota_banggia ) and dat_phong.batdau >= @datetime1 and dat_phong.batdau <= @datetime2 order by dat_phong.batdau", dtp1.Value.Date, dtp2.Value.Date.AddDays(1))
    End Sub

    Private Sub btnlaybooking_Click(sender As Object, e As EventArgs) Handles btnlaybooking.Click
        Try
            Dim g As New hotellink
            g.getbooking()
        Catch ex As Exception
            ghilog(ex.ToString)
            thongbao("Không thể kết nối kênh OTA")
        End Try
        btnxem_Click(sender, e)
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        If cbbrateplan.SelectedValue Is Nothing Then Exit Sub
        Dim tu As Date = dtp1.Value.Date
        Dim den As Date = dtp2.Value.Date
        Dim maota As String = cbbrateplan.SelectedValue.ToString
        Dim rateplan As String = cbbrateplan.Text
        Dim v As Integer = txtgiatri.Value
        Dim g As New hotellink
        Dim ok As Boolean = False
        Try
            ' The channel is changed first; the local copy follows only when it accepted.
            Select Case cbbnoidung.SelectedIndex
                Case 0
                    ok = g.save_phongtrong(tu, den, v, maota)
                    If ok Then ota_booking.Merge_phongtrong(tu, den, rateplan, v)
                Case 1
                    ok = g.save_gia1dem(tu, den, v, maota, rateplan)
                    If ok Then ota_booking.Merge_gia1dem(tu, den, rateplan, v)
                Case 2
                    ok = g.save_giathemnguoilon(tu, den, v, maota, rateplan)
                    If ok Then ota_booking.Merge_giathemnguoilon(tu, den, rateplan, v)
                Case 3
                    ok = g.save_giathemtreem(tu, den, v, maota, rateplan)
                    If ok Then ota_booking.Merge_giathemtreem(tu, den, rateplan, v)
                Case 4
                    ok = g.save_sodemtoithieu(tu, den, v, maota, rateplan)
                    If ok Then ota_booking.Merge_sodemtoithieu(tu, den, rateplan, v)
                Case 5
                    ok = g.save_sodemtoida(tu, den, v, maota, rateplan)
                    If ok Then ota_booking.Merge_sodemtoida(tu, den, rateplan, v)
                Case 6
                    ok = g.save_cta(tu, den, v, maota, rateplan)
                    If ok Then ota_booking.Merge_cta(tu, den, rateplan, v)
                Case 7
                    ok = g.save_ctd(tu, den, v, maota, rateplan)
                    If ok Then ota_booking.Merge_ctd(tu, den, rateplan, v)
                Case 8
                    ok = g.save_stopsell(tu, den, v, maota, rateplan)
                    If ok Then ota_booking.Merge_stopsell(tu, den, rateplan, v)
                Case 9
                    ok = g.save_ReleasePeriod(tu, den, v, maota)
                    If ok Then ota_booking.Merge_releaseperiod(tu, den, rateplan, v)
            End Select
        Catch ex As Exception
            ghilog(ex.ToString)
            ok = False
        End Try
        If ok Then
            nhatky.Insert(asset.taikhoan.taikhoan, "Cập nhật OTA " & noidung(cbbnoidung.SelectedIndex) & " = " & v & " rate plan " & rateplan & " từ " & tu.ToString("dd/MM/yyyy") & " đến " & den.ToString("dd/MM/yyyy"), frmMAIN.ngaygio, 0, "", -1)
            thongbao("Cập nhật thành công")
        Else
            thongbao("Không thể cập nhật lên kênh OTA")
        End If
        btnxem_Click(sender, e)
    End Sub
End Class
