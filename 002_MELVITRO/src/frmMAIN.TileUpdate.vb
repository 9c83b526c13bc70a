' Refreshes one room tile on the main form from a room record. First it advances timed states
' (cleaning, viewing, end of a massage session) and may check the room out automatically. Then it
' fills the tile's text and title templates and picks its colours. The DataTable overload finds
' the record's row by the tile's Name and hands off to the ttphong overload, which does all the
' work. The tile's Tag is the state shared between calls: it holds state*100 + category, so each
' call can read the state the tile showed last time. Option Compare Text makes the = and <> string
' tests case-insensitive, but not Replace or IndexOf.
Option Compare Text

Imports Raltavik

Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Only members of the tile are changed, never the reference itself; the record ttp is also
    ''' written back through p.Update() when a timed state expires.
    ''' </summary>
    Public Sub update_item(ByRef item As DevComponents.DotNetBar.Metro.MetroTileItem, ByVal ttp As ttphong)
        Dim donphongcon As Integer
        ' Tiles whose Name is -1 are skipped before anything, including the Tag bookkeeping, is
        ' touched.
        If item.Name = -1 Then Exit Sub

        ' The state counter is only adjusted when the room belongs to the tab being viewed. The
        ' old state is the ones digit of the hundreds part of Tag, e.g. Tag 1305 gives 13 then 3.
        If ttp.lp.theloai = tabview.SelectedTab.Tag Then
            changetrangthaiphong((item.Tag \ 100) Mod 10, ttp.p.trangthai Mod 10)
        End If

        Try
            ' Re-encode the tile's Tag so the next call sees this state; category 5 with state 3
            ' gives 305.
            item.Tag = ttp.p.trangthai * 100 + ttp.lp.theloai
            If ttp.p.trangthai = 3 Then
                ' Minutes of cleaning left: the configured cleaning time minus minutes since the
                ' state began. With a limit of 30 and 25 minutes elapsed this is 5; once it drops
                ' below 1 the hardware is switched off. The value is truncated to Integer and is
                ' also shown through @donphongcon.
                donphongcon = setting.timerdonphong - (ngaygio - ttp.p.thoigian).TotalMinutes
                If donphongcon < 1 Then
                    ' The state only moves on when the hardware call reports success; on failure
                    ' the room stays in cleaning and is retried on the next refresh.
                    Dim kq = hw_off(ttp.p.bomach, ttp.p.cong)
                    If kq = True Then
                        ' Ending cleaning is further gated by a setting, unlike the viewing state
                        ' below, which always ends when its time runs out.
                        If setting.tudongketthuctrangthaidonphongpm = True Then
                            Call nhatky.Insert(asset.taikhoan.taikhoan, "Kết thúc dọn " & ttp.p.tenphong, ngaygio, ttp.p.maphong, "", 0)
                            changetrangthaiphong(ttp.p.trangthai, EnumTrangThaiPhong.Trong)
                            ttp.p.trangthai = EnumTrangThaiPhong.Trong
                            ttp.p.thoigian = ngaygio
                            ttp.p.Update()
                            ' Tag is re-encoded after the state change so the next call's counter
                            ' adjustment starts from Trong, not from cleaning.
                            item.Tag = ttp.p.trangthai * 100 + ttp.lp.theloai
                            ttp.p.thoigian = ngaygio
                        End If
                    End If
                End If
            ElseIf ttp.p.trangthai = 13 Then
                ' State 13 reuses the cleaning countdown logic with the viewing time limit; its
                ' text template is the cleaning one with "dọn" swapped for "xem" further down.
                donphongcon = setting.timexemphong - (ngaygio - ttp.p.thoigian).TotalMinutes
                If donphongcon < 1 Then
                    Dim kq = hw_off(ttp.p.bomach, ttp.p.cong)
                    If kq = True Then
                        nhatky.Insert(asset.taikhoan.taikhoan, "Kết thúc xem " & ttp.p.tenphong, ngaygio, ttp.p.maphong, "", 0)
                        changetrangthaiphong(ttp.p.trangthai, EnumTrangThaiPhong.Trong)
                        ttp.p.trangthai = EnumTrangThaiPhong.Trong
                        ttp.p.thoigian = ngaygio
                        ttp.p.Update()
                        item.Tag = ttp.p.trangthai * 100 + ttp.lp.theloai
                        ttp.p.thoigian = ngaygio
                    End If
                End If
            End If
            ' Automatic check-out after a fixed number of minutes, only for occupied rooms whose
            ' category ends in 5, counting from the check-in time.
            If setting.tudongtraphong > 0 Then
                If ttp.p.trangthai = EnumTrangThaiPhong.dang_o Then
                    If ttp.lp.theloai Mod 10 = 5 Then
                        If (ngaygio - ttp.tp.nhanphong).TotalMinutes >= setting.tudongtraphong Then
                            traphong(ttp)
                        End If
                    End If
                End If
            End If
            ' Massage end handling triggers from two minutes before the scheduled check-out
            ' onwards, including any time after it.
            If setting.tudongtraphongmassage = True Then
                If ttp.p.trangthai = EnumTrangThaiPhong.dang_o Then
                    If ttp.lp.theloai Mod 10 = 5 Then
                        If (ttp.tp.traphong - ngaygio).TotalMinutes <= 2 Then

                            ' Blink mode: the power is cut, the state is set to Het_gio, and after
                            ' a three-second pause the power is restored. Only if that succeeds
                            ' does the room go back to occupied. Otherwise it stays Het_gio when
                            ' saved.
                            If setting.nhaydenhetgiomassa = True Then
                                ' Setting thoigian to the check-out time makes this test false
                                ' afterwards, so the blink happens once per booking rather than on
                                ' every refresh.
                                If ttp.p.thoigian < ttp.tp.traphong Then
                                    Dim kq = Cac_ham_dung_chung.hw_off(ttp.p.bomach, ttp.p.cong)
                                    If kq = True Then
                                        ttp.p.thoigian = ttp.tp.traphong
                                        ttp.p.trangthai = EnumTrangThaiPhong.Het_gio
                                        ' Blocks the UI thread for three seconds while the power
                                        ' is off.
                                        Threading.Thread.Sleep(3000)
                                        kq = Cac_ham_dung_chung.hw_on(ttp.p.bomach, ttp.p.cong)
                                        If kq = True Then ttp.p.trangthai = EnumTrangThaiPhong.dang_o
                                        ttp.p.Update()
                                    End If
                                End If
                            Else
                                traphong(ttp)
                            End If
                        End If
                    End If
                End If
            End If
            ' The text and title templates are chosen by category and state. Placeholders starting
            ' with @ are then replaced one by one.
            Dim s As String = itemtext(ttp.lp.theloai, ttp.p.trangthai)
            If ttp.p.trangthai = 13 Then
                s = s.Replace("dọn", "xem")
            End If
            Dim S1 As String = itemtitle(ttp.lp.theloai, ttp.p.trangthai)

            Dim textcolor1 As String = settextcolor1(ttp.p.trangthai)
            Dim textcolor2 As String = settextcolor2(ttp.p.trangthai)


            ' The image is only set on tiles without a tooltip, so a tile with a tooltip keeps its
            ' current image.
            If item.Tooltip = "" Then
                item.Image = itemimage(ttp.lp.theloai, ttp.p.trangthai)
            End If
            item.TitleTextAlignment = itemtitlealign(ttp.lp.theloai, ttp.p.trangthai)
            S1 = S1.Replace("@tenphong", ttp.p.tenphong)
            S1 = S1.Replace("@tenloaiphong", ttp.lp.tenloaiphong)

            item.ImageTextAlignment = itemimagealign(ttp.lp.theloai, ttp.p.trangthai)
            item.TileSize = itemsize(ttp.lp.theloai, ttp.p.trangthai, SliderItem1.Value)
            s = s.Replace("@thoigianhhmm", ttp.p.thoigian.ToString("HH:mm"))
            s = s.Replace("@thoigianddmmyy", ttp.p.thoigian.ToString("dd/MM/yyyy"))
            ' @donphongcon is replaced with the countdown from above. It stays 0 when the room is
            ' not in a timed state.
            s = s.Replace("@donphongcon", donphongcon)
            ' @tenloaiphong must be replaced before @ten later on, or the shorter placeholder
            ' would eat its prefix.
            s = s.Replace("@tenloaiphong", ttp.lp.tenloaiphong)
            s = s.Replace("@nguon", ttp.nguon)
            s = s.Replace("VNĐ", setting.loaitien)

            ' Occupancy details are only filled for states whose ones digit is 1 or 4. The colour
            ' overrides nested in this block apply only to those states.
            If ttp.p.trangthai Mod 10 = 1 Or ttp.p.trangthai Mod 10 = 4 Then


                If s.IndexOf("@ghichu") <> -1 Then
                    s = s.Replace("@ghichu", ttp.ghichudatphong & " " & ttp.tp.ghichu)
                End If
                If s.IndexOf("@thoiluong") <> -1 Then
                    Dim thoiluong As String = ""
                    ' Elapsed time plus the seconds part of the check-in time measures from the
                    ' start of the check-in minute. For check-in 10:00:45 and now 10:05:10 it
                    ' gives 5m10s, shown as "5 Phút".
                    Dim sothoigianhat As System.TimeSpan = (ngaygio - ttp.tp.nhanphong) + New System.TimeSpan(0, 0, ttp.tp.nhanphong.Second)
                    ' Format by size: over a day gives "d Ngày h:m", over an hour gives "XhYp",
                    ' otherwise whole minutes. Minutes are not zero-padded.
                    If sothoigianhat.Days > 0 Then
                        thoiluong += sothoigianhat.Days.ToString & " " & dich("Ngày") & " " & sothoigianhat.Hours.ToString & ":" & sothoigianhat.Minutes.ToString
                    ElseIf sothoigianhat.Hours > 0 Then
                        thoiluong += sothoigianhat.Hours.ToString & "h" & sothoigianhat.Minutes.ToString & "p"

                    Else
                        thoiluong += sothoigianhat.Minutes.ToString & " " & dich("Phút")
                    End If

                    s = s.Replace("@thoiluong", thoiluong)
                End If
                ' The dates and money below are only computed when the template actually uses one
                ' of these placeholders.
                If s.IndexOf("@conthu") <> -1 Or s.IndexOf("@tienphong") <> -1 Or s.IndexOf("@tongtien") <> -1 Or s.IndexOf("@nhanphonghhmm") <> -1 Or s.IndexOf("@nhanphongddmmyy") <> -1 Or s.IndexOf("@traphonghhmm") <> -1 Or s.IndexOf("@traphongddmmyy") <> -1 Then
                    s = s.Replace("@nhanphonghhmm", ttp.tp.nhanphong.ToString("HH:mm"))
                    s = s.Replace("@nhanphongddmmyy", ttp.tp.nhanphong.ToString("dd/MM/yyyy"))
                    s = s.Replace("@traphonghhmm", ttp.tp.traphong.ToString("HH:mm"))
                    s = s.Replace("@traphongddmmyy", ttp.tp.traphong.ToString("dd/MM/yyyy"))

                    If s.IndexOf("@tienphong") <> -1 Or s.IndexOf("@tongtien") <> -1 Or s.IndexOf("@conthu") <> -1 Then
                        Dim tienthuedo2 As Integer = 0
                        ' The rental add-on is only added to the totals when that feature is
                        ' switched on; otherwise it stays 0.
                        If setting.chucnang(setting.type_chucnang.thuedo) Then
                            tienthuedo2 = thuedo.tongthuedo(ttp.tp.mathuephong)
                        End If
                        s = s.Replace("@dichvu", themdau(ttp.tiendichvu))
                        s = s.Replace("@dattruoc", themdau(ttp.tiendattruoc))
                        ' A named guest fills the name placeholders. A walk-in gets the "Khách lẻ"
                        ' label, and @ten/@noidung turn into a duration label and value instead.
                        If ttp.tenkhach <> "" Then
                            S1 = S1.Replace("@tenkhach", ttp.tenkhach)
                            s = s.Replace("@hoten", ttp.tenkhach)
                            s = s.Replace("@ten", dich("Khách hàng"))
                            s = s.Replace("@noidung", ttp.tenkhach)
                        Else
                            S1 = S1.Replace("@tenkhach", dich("Khách lẻ"))
                            s = s.Replace("@hoten", dich("Khách lẻ"))
                            s = s.Replace("@ten", dich("Thời lượng"))
                            Dim thoiluong As String = ""
                            Dim sothoigianhat As System.TimeSpan = (ngaygio - ttp.tp.nhanphong) + New System.TimeSpan(0, 0, ttp.tp.nhanphong.Second)
                            If sothoigianhat.Days > 0 Then
                                thoiluong += sothoigianhat.Days.ToString & " " & dich("Ngày") & " " & sothoigianhat.Hours.ToString & ":" & sothoigianhat.Minutes.ToString
                            ElseIf sothoigianhat.Hours > 0 Then
                                thoiluong += sothoigianhat.Hours.ToString & "h" & sothoigianhat.Minutes.ToString & "p"

                            Else
                                thoiluong += sothoigianhat.Minutes.ToString & " " & dich("Phút")
                            End If
                            s = s.Replace("@thoiluong", thoiluong)
                            s = s.Replace("@noidung", thoiluong)
                        End If
                        ' Category ending in 0: charges are priced by day/stay (Tien_phong);
                        ' categories 1 and 2 are priced by the Tien_ban sessions below.
                        If ttp.lp.theloai Mod 10 = 0 Then
                            Dim tientrakhuyenmai As Integer = 0
                            ' When chotkiemtoan is non-zero, the charge starts from the already
                            ' recorded detail total and only the time from timekiemtoan to now is
                            ' priced on top.
                            If ttp.tp.chotkiemtoan <> 0 Then
                                tientrakhuyenmai = chitietthuephong.tongtien(ttp.tp.mathuephong)
                                If ttp.tp.timekiemtoan < ngaygio Then
                                    ' Method 7 prices from the booking's own stored price string.
                                    ' If that string is empty, the fixed contract value is used
                                    ' instead.
                                    If ttp.tp.hinhthuc = 7 Then
                                        If ttp.tp.chuoigia <> "" Then
                                            Dim tp As New Tien_phong
                                            tp.set(ttp.tp.chuoigia, ttp.tp.timekiemtoan, ngaygio, setting.thoigiantrongio, setting.thoigiantre)

                                            Try
                                                ' An overflow is caught per calculation and reported
                                                ' by a message box. tientrakhuyenmai then keeps its
                                                ' value from before this step.
                                                tientrakhuyenmai += tp.nghingayramuon * setting.nhantien
                                            Catch ex As Exception
                                                MsgBox("loi so tien qua lon " & ttp.p.tenphong)
                                            End Try

                                        Else
                                            tientrakhuyenmai = ttp.tp.giatrihopdong
                                        End If
                                    Else
                                        Dim chuoigia As String

                                        ' Other methods build the price string from the room type
                                        ' for the period and number of guests.
                                        chuoigia = Cac_ham_dung_chung.chuoigia(ttp.lp, ttp.tp.timekiemtoan, ngaygio, ttp.tp.songuoi)
                                        Dim tp As New Tien_phong
                                        tp.set(chuoigia, ttp.tp.timekiemtoan, ngaygio, setting.thoigiantrongio, setting.thoigiantre)

                                        Try
                                            tientrakhuyenmai += Convert.ToInt64(tp.nghingayramuon) * setting.nhantien
                                        Catch ex As Exception
                                            MsgBox("loi so tien qua lon " & ttp.p.tenphong)
                                        End Try
                                    End If
                                End If
                            Else
                                ' Without a previous cutoff the whole stay from check-in is
                                ' priced, and the result replaces rather than adds to the total.
                                If ttp.tp.hinhthuc = 7 Then
                                    If ttp.tp.chuoigia <> "" Then
                                        Dim tp As New Tien_phong
                                        tp.set(ttp.tp.chuoigia, ttp.tp.nhanphong, ngaygio, setting.thoigiantrongio, setting.thoigiantre)

                                        Try
                                            tientrakhuyenmai = tp.nghingay * setting.nhantien
                                        Catch ex As Exception
                                            MsgBox("loi so tien qua lon " & ttp.p.tenphong)
                                        End Try

                                    Else
                                        tientrakhuyenmai = ttp.tp.giatrihopdong
                                    End If
                                Else
                                    Dim chuoigia As String

                                    chuoigia = Cac_ham_dung_chung.chuoigia(ttp.lp, ttp.tp.nhanphong, ngaygio, ttp.tp.songuoi)
                                    Dim tp As New Tien_phong
                                    tp.set(chuoigia, ttp.tp.nhanphong, ngaygio, setting.thoigiantrongio, setting.thoigiantre)
                                    ' If the stored method is not valid for this price string, or
                                    ' is "0", the method Tien_phong picks automatically is used.
                                    ' Its name is appended to the displayed method name.
                                    If tp.theloai(Convert.ToInt64(ttp.tp.hinhthuc)) = False Or ttp.tp.hinhthuc = "0" Then
                                        ttp.tp.hinhthuc = tp.auto
                                        ttp.tenhinhthuc &= " - " & Cac_ham_dung_chung.dich(hinhthucnghi.returnnoidung(ttp.tp.hinhthuc))
                                    End If

                                    Try
                                        tientrakhuyenmai = Convert.ToInt64(tp.tinhtien(ttp.tp.hinhthuc)) * setting.nhantien
                                    Catch ex As Exception
                                        MsgBox("loi so tien qua lon " & ttp.p.tenphong)
                                    End Try

                                End If

                            End If
                            Dim tongtien As Long
                            ' A giamtru between 1 and 99 is a percentage of the room charge only;
                            ' any other value is subtracted as an amount. Example: room 500000,
                            ' services 100000, giamtru 10 gives 600000 - 50000 = 550000.
                            If ttp.tp.giamtru > 0 And ttp.tp.giamtru < 100 Then
                                tongtien = (tientrakhuyenmai + Convert.ToInt64(ttp.tiendichvu) + ttp.tp.chuyenphong + ttp.tp.phuthu) - (tientrakhuyenmai * ttp.tp.giamtru / 100)
                            Else
                                tongtien = tientrakhuyenmai + Convert.ToInt64(ttp.tiendichvu) + ttp.tp.chuyenphong + ttp.tp.phuthu - ttp.tp.giamtru
                            End If

                            s = s.Replace("@hinhthuc", ttp.tenhinhthuc)
                            ' The displayed total adds the debt and rental add-on. @conthu is that
                            ' total minus the deposit, which goes negative when the deposit is
                            ' larger.
                            s = s.Replace("@tongtien", themdau(tongtien + ttp.congno + tienthuedo2))
                            s = s.Replace("@conthu", themdau(Convert.ToInt64(tongtien + ttp.congno + tienthuedo2) - Convert.ToInt64(ttp.tiendattruoc)))
                        ElseIf ttp.lp.theloai Mod 10 = 2 And setting.suagiakaraokethucong = False Or ttp.lp.theloai Mod 10 = 1 Then
                            Dim phantachgio() As Date
                            ' phantachgio returns the boundaries that split check-in..now at the
                            ' configured karaoke time points; n boundaries give n-1 segments.
                            phantachgio = Cac_ham_dung_chung.phantachgio(ttp.tp.nhanphong, ngaygio, setting.chuoiphantachgiokaraoke, ttp.tp.hinhthuc)
                            Dim tongtien As Integer = 0
                            Dim arr1() As String = ttp.lp.chuoigia.Split(";")
                            Dim loaitinhtien As Integer = 0
                            ' Field 6 of the room type's price string is the billing type, if
                            ' present; field 3 is a minute threshold compared with the elapsed
                            ' time below.
                            If arr1.Length >= 7 Then loaitinhtien = strtoint(arr1(6))
                            ' Per-segment pricing needs all three: the stay is longer than the
                            ' threshold, billing type is not 2, and there are at least two
                            ' segments. Otherwise the whole stay is priced as one session.
                            If strtoint(arr1(3)) < (ngaygio - ttp.tp.nhanphong).TotalMinutes And loaitinhtien <> 2 And phantachgio.Length > 2 Then
                                For i = 0 To phantachgio.Length - 2
                                    Dim chuoigia As String
                                    chuoigia = Cac_ham_dung_chung.chuoigia(ttp.lp, phantachgio(i), phantachgio(i + 1), ttp.tp.songuoi)
                                    ' Each segment's price string has its late-time part removed
                                    ' before the segment is priced, and the segment prices are
                                    ' summed.
                                    Dim tb As New Tien_ban(xoatimetre_karaoke(chuoigia), phantachgio(i), phantachgio(i + 1))
                                    tongtien = tongtien + tb.tienbandalamtrong
                                Next
                            Else
                                Dim chuoigia1 As String
                                chuoigia1 = chuoigia(ttp.lp, ttp.tp.nhanphong, ngaygio, ttp.tp.songuoi)
                                Dim tb As New Tien_ban(chuoigia1, ttp.tp.nhanphong, ngaygio)
                                tongtien = tongtien + tb.tienbandalamtrong
                            End If
                            Dim tongtien1 As Long
                            If ttp.tp.giamtru > 0 And ttp.tp.giamtru < 100 Then
                                tongtien1 = (tongtien + Convert.ToInt64(ttp.tiendichvu) + ttp.tp.chuyenphong + ttp.tp.phuthu) - (tongtien * ttp.tp.giamtru / 100)
                            Else
                                tongtien1 = tongtien + Convert.ToInt64(ttp.tiendichvu) + ttp.tp.chuyenphong + ttp.tp.phuthu - ttp.tp.giamtru
                            End If
                            s = s.Replace("@tongtien", themdau(tongtien1 + ttp.congno + tienthuedo2))
                            s = s.Replace("@conthu", themdau(Convert.ToInt64(tongtien1 + ttp.congno + tienthuedo2) - Convert.ToInt64(ttp.tiendattruoc)))
                        Else
                            Dim chuoigia1 As String
                            chuoigia1 = chuoigia(ttp.lp, ttp.tp.nhanphong, ngaygio, ttp.tp.songuoi)
                            ' With manual karaoke pricing on, a price string saved on the booking
                            ' wins over the one built from the room type.
                            If ttp.lp.theloai Mod 10 = 2 And setting.suagiakaraokethucong = True And ttp.tp.chuoigia <> "" Then
                                chuoigia1 = ttp.tp.chuoigia
                            End If
                            Dim tb As New Tien_ban(chuoigia1, ttp.tp.nhanphong, ngaygio)
                            Dim tongtien1 As Long
                            If ttp.tp.giamtru > 0 And ttp.tp.giamtru < 100 Then
                                tongtien1 = (tb.tienbandalamtrong + Convert.ToInt64(ttp.tiendichvu) + ttp.tp.chuyenphong + ttp.tp.phuthu) - (tb.tienbandalamtrong * ttp.tp.giamtru / 100)
                            Else
                                tongtien1 = tb.tienbandalamtrong + Convert.ToInt64(ttp.tiendichvu) + ttp.tp.chuyenphong + ttp.tp.phuthu - ttp.tp.giamtru
                            End If
                            s = s.Replace("@tongtien", themdau(tongtien1 + ttp.congno + tienthuedo2))
                            s = s.Replace("@conthu", themdau(Convert.ToInt64(tongtien1 + ttp.congno + tienthuedo2) - Convert.ToInt64(ttp.tiendattruoc)))
                        End If
                    End If
                    ' Occupied rooms take colours by billing method, replacing the state colours
                    ' chosen earlier.
                    If ttp.p.trangthai Mod 10 = 1 Then
                        textcolor1 = settextcolor1(ttp.p.trangthai Mod 10, ttp.tp.hinhthuc)
                        textcolor2 = settextcolor2(ttp.p.trangthai Mod 10, ttp.tp.hinhthuc)
                    End If
                Else
                    If ttp.p.trangthai Mod 10 = 1 Then
                        textcolor1 = settextcolor1(ttp.p.trangthai Mod 10, ttp.tp.hinhthuc)
                        textcolor2 = settextcolor2(ttp.p.trangthai Mod 10, ttp.tp.hinhthuc)
                    End If
                End If
                If ttp.p.trangthai Mod 10 = 1 Then
                    ' The "checking out soon" colours apply when the check-out is within the
                    ' configured minutes and the stay is longer than 10 minutes. The setting is
                    ' split into hours and minutes, e.g. 90 becomes 1:30.
                    If setting.phongsaptra > 0 And (ttp.tp.traphong - ngaygio) < New System.TimeSpan(setting.phongsaptra \ 60, setting.phongsaptra Mod 60, 0) And (ttp.tp.traphong - ttp.tp.nhanphong) > New System.TimeSpan(0, 10, 0) Then
                        textcolor1 = setting.kst1
                        textcolor2 = setting.kst2
                    End If
                End If
                ' A colour stored on the booking overrides both the method and the
                ' checking-out-soon colours.
                If ttp.mausac <> "" And ttp.p.trangthai Mod 10 = 1 Then
                    textcolor1 = ttp.mausac
                    textcolor2 = ttp.mausac
                End If
            End If
            ' The tens digit of the state marks an inquiry or check-in overlay. It is applied
            ' last, so its colours win over everything above.
            If ttp.p.trangthai \ 10 = EnumTrangThaiPhong.hoi_phong Or ttp.p.trangthai \ 10 = EnumTrangThaiPhong.nhan_phong Then
                textcolor1 = settextcolor1(ttp.p.trangthai \ 10)
                textcolor2 = settextcolor2(ttp.p.trangthai \ 10)
            End If
            item.Text = s
            item.TitleText = S1
            ' The back colours are only reassigned when a hex comparison of the current colour and
            ' the colour string differs, so an unchanged tile is not restyled.
            If Mid(item.TileStyle.BackColor.ToArgb().ToString("X"), 2, 6) <> Mid(textcolor1, 1, 6) Then item.TileStyle.BackColor = setcolor(textcolor1)
            If Mid(item.TileStyle.BackColor2.ToArgb().ToString("X"), 2, 6) <> Mid(textcolor2, 1, 6) Then item.TileStyle.BackColor2 = setcolor(textcolor2)
        Catch
        End Try

        ' An exception anywhere in the block above is swallowed; the tile keeps whatever was set
        ' before the failure, and this refresh still runs.
        tabview.Refresh()

        ' Only the tabs for this room's category are repainted. Their tile panel, found by the
        ' control name "MetroPanel", is re-laid-out because the tile size may have changed.
        For i As Integer = 0 To tabview.Tabs.Count - 1
            Dim item1 As DevComponents.DotNetBar.SuperTabItem = tabview.Tabs.Item(i)

            If item1.Tag = ttp.lp.theloai Then
                item1.Refresh()
                Dim tabctrpick1 As DevComponents.DotNetBar.SuperTabControlPanel = item1.AttachedControl
                tabctrpick1.Refresh()
                Dim thispanel As DevComponents.DotNetBar.Metro.MetroTilePanel = tabctrpick1.Controls.Find("MetroPanel", True).First
                thispanel.RecalcLayout()
            End If

        Next
        ' Lets pending paint messages run so the tile shows its new state before control returns.
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Looks up the room record by tile Name in the first column of the table and builds a ttphong
    ''' for it. A tile whose Name matches no row is left unchanged.
    ''' </summary>
    Public Sub update_item(ByRef item As DevComponents.DotNetBar.Metro.MetroTileItem, dtplp As DataTable)
        If item.Name = -1 Then Exit Sub

        Dim index As Integer = -1
        For i As Integer = 0 To dtplp.Rows.Count - 1
            If dtplp.Rows(i)(0) = item.Name Then
                index = i
                Exit For
            End If
        Next
        If index = -1 Then Exit Sub
        ' The record is built from the row index, so index must point at the matching row of this
        ' same table.
        Dim p As New ttphong(index, dtplp)

        update_item(item, p)
        p = Nothing
        index = 0
        ' Forces a garbage collection after every single tile update.
        System.GC.Collect()
    End Sub

End Class
