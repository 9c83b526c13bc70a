Option Compare Text

''' <summary>
''' Settings of the OTA channel: the account (setting row 96, value1 and value2), the hotel id and
''' its key (row 97, value1 and value2), and for each room type its code on the channel
''' (ota_loaiphong) and the rate plan of that code (ota_rateplan).
''' </summary>
Public Class frmota_setting

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmota_setting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtuser.Text = setting.ota_user
        txtpass.Text = setting.ota_pass
        txthotelid.Text = setting.ota_hotelid
        txtauthkey.Text = setting.ota_hotelauthkey
        Dim tb As DataTable = db.filltb("select ma_loai_phong, ten_loai_phong, ota_loaiphong.maloaiphongota, ota_rateplan.rateplanid from ( loai_phong left join ota_loaiphong on loai_phong.ma_loai_phong = ota_loaiphong.maloaiphong ) left join ota_rateplan on ota_loaiphong.maloaiphongota = ota_rateplan.maloaiphongota order by ma_loai_phong")
        dgvloaiphong.Rows.Clear()
        For i = 0 To tb.Rows.Count - 1
            dgvloaiphong.Rows.Add(tb.Rows(i)(0), tb.Rows(i)(1), tb.Rows(i)(2).ToString, tb.Rows(i)(3).ToString)
        Next
        dich(Me)
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        luu()
        thongbao("Lưu thành công")
    End Sub

    ''' <summary>
    ''' Writes rows 96 and 97 and the room type codes and rate plans typed in the grid.
    ''' </summary>
    Friend Sub luu()
        dgvloaiphong.EndEdit()
        setting.ota_user = txtuser.Text.Trim
        setting.ota_pass = txtpass.Text.Trim
        setting.ota_hotelid = txthotelid.Text.Trim
        setting.ota_hotelauthkey = txtauthkey.Text.Trim
        setting.Update_value1(96, setting.ota_user)
        setting.Update_value2(96, setting.ota_pass)
        setting.Update_value1(97, setting.ota_hotelid)
        setting.Update_value2(97, setting.ota_hotelauthkey)
        For i = 0 To dgvloaiphong.Rows.Count - 1
            Dim maloaiphong As String = dgvloaiphong.Rows(i).Cells(0).Value.ToString
            Dim maota As String = ("" & dgvloaiphong.Rows(i).Cells(2).Value).ToString.Trim
            Dim rateplan As String = ("" & dgvloaiphong.Rows(i).Cells(3).Value).ToString.Trim
            ' The old mapping of the room type goes, with the rate plan of its old code.
            Dim cu As String = ota_loaiphong.return_maloaiphongota(maloaiphong)
            db.runquery("delete from ota_rateplan where maloaiphongota = @str1", {cu.ToString})
            db.runquery("delete from ota_loaiphong where maloaiphong = @str1", {maloaiphong})
            If maota <> "" Then
                db.runquery("delete from ota_rateplan where maloaiphongota = @str1", {maota})
                db.runquery("insert into ota_loaiphong (maloaiphong, maloaiphongota) values (@str1, @str2)", {maloaiphong, maota})
                If rateplan <> "" Then db.runquery("insert into ota_rateplan (maloaiphongota, rateplanid) values (@str1, @str2)", {maota, rateplan})
            End If
        Next
        nhatky.Insert(asset.taikhoan.taikhoan, "Sửa cài đặt OTA", frmMAIN.ngaygio, 0, "", -1)
    End Sub
End Class
