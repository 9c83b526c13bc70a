' Sets the visibility, enabled state, text and sometimes the image of a fixed group of menu items
' on the main form so they match a selected Metro tile and the tab that holds it. The selected
' tab's Tag, taken Mod 10, picks one of six layouts. The tile's Tag, divided by 100, gives a state
' code, and layout 0 also reads a higher sub-state digit from it. Each branch first writes
' defaults and then overrides them by state, so the order of assignments inside a branch decides
' the final values. Enabled flags come from phanquyen2 and from flags on setting, while most
' labels pass through dich. Items that a branch leaves untouched keep whatever an earlier call
' set, and Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text
Imports MELVITRO.AppCode.Class_Object
Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' MetroItem.Tag is used as a number throughout. In layout 0 the state is (Tag \ 100) Mod 10
    ''' and the sub-state is Tag \ 100 \ 10, so Tag 3100 gives Tag \ 100 = 31, state 1 and sub-state
    ''' 3. The other layouts match the whole of Tag \ 100.
    ''' </summary>
    Private Sub Thiet_lap_menu(MetroItem As DevComponents.DotNetBar.Metro.MetroTileItem)
        ' A Tag of -1 takes the empty branch, so no menu item is changed and every item keeps the
        ' state left by the previous call.
        If MetroItem.Tag = -1 Then
        Else

            ' These items are reset on every call that reaches this point.
            ' MenuThiếtBịPhụToolStripMenuItem, menubaoban, MenudatphongToolStripMenuItem and
            ' menuXemPhong are shown again only by specific branches below, so without this reset
            ' they would stay visible from a previous tile. ToolStripSeparator2 is never hidden in
            ' this method.
            MenuThiếtBịPhụToolStripMenuItem.Visible = False
            ToolStripMenuItem1.Visible = True
            ToolStripMenuItem2.Visible = True
            ToolStripSeparator2.Visible = True
            menubaoban.Visible = False
            MenudatphongToolStripMenuItem.Visible = False
            menuXemPhong.Visible = False

            ' Because of Mod 10, tab tags 0, 10 and 20 all choose layout 0. A remainder of 6 to 9,
            ' or a negative remainder from a negative tag, matches no Case, so only the reset
            ' above applies.
            Select Case tabview.SelectedTab.Tag Mod 10
                Case 0
                    ' This is the only place that can show MenudatphongToolStripMenuItem, and it
                    ' is shown only when phanquyen2 allows Chuc_nang.Cho_phep_dat_phong.
                    MenudatphongToolStripMenuItem.Visible = phanquyen2(Chuc_nang.Cho_phep_dat_phong)
                    ' Visible is set again on each call because layouts 1 to 5 hide some of these
                    ' same items, for example MenuKhach_raNgoai and the booking items.
                    MenuThuePhong.Visible = True
                    menuThongtin_thuePhong.Visible = True
                    MenuDichVu.Visible = True
                    MenuKhach_raNgoai.Visible = True
                    MenuDoiPhong.Visible = True
                    menuNhanDatPhong.Visible = True
                    menuHuyDatPhong.Visible = True
                    menuDonPhong.Visible = True
                    Menusuaphong.Visible = True

                    ' These are the layout 0 defaults. The state branches below override them, so
                    ' they must stay before the Select Case on the state digit.
                    MenuThuePhong.Enabled = True
                    menuThongtin_thuePhong.Enabled = True
                    MenuDichVu.Enabled = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
                    MenuKhach_raNgoai.Enabled = True
                    MenuDoiPhong.Enabled = phanquyen2(39)
                    menuDonPhong.Enabled = True
                    Menusuaphong.Enabled = True

                    ' The image and text are restored here because the empty-room branch may
                    ' switch this item to "Báo phòng bẩn" with My.Resources.clean. In the same
                    ' way, the text assignment below restores MenuThuePhong after the occupied
                    ' branch renames it.
                    MenuKhach_raNgoai.Image = My.Resources.khachrangoai
                    MenuThuePhong.Text = dich("Khách thuê phòng")
                    menuThongtin_thuePhong.Text = dich("Thông tin khách")
                    MenuDichVu.Text = dich("Cập nhật dịch vụ")
                    MenuKhach_raNgoai.Text = dich("Khách ra ngoài")
                    MenuDoiPhong.Text = dich("Đổi phòng")

                    menuNhanDatPhong.Text = dich("Nhận đặt phòng")
                    menuHuyDatPhong.Text = dich("Hủy đặt phòng")
                    menuDonPhong.Text = dich("Dọn phòng")
                    Menusuaphong.Text = dich("Sửa phòng")

                    ' The booking items are enabled only when the tile carries a tooltip. Under VB
                    ' string equality a Nothing tooltip also equals "", so both cases disable
                    ' them.
                    If MetroItem.Tooltip = "" Then
                        menuHuyDatPhong.Enabled = False
                        menuNhanDatPhong.Enabled = False
                    Else
                        menuNhanDatPhong.Enabled = phanquyen2(43)
                        menuHuyDatPhong.Enabled = phanquyen2(44)
                    End If

                    ' For example, Tag 1300 gives 1300 \ 100 = 13 and 13 Mod 10 = 3, so the Case 3
                    ' branch runs; Tag 105 gives 1, so Case 1 runs. States 2, 7, 8 and 9 match
                    ' nothing and keep the defaults above.
                    Select Case (MetroItem.Tag \ 100) Mod 10
                        Case 0
                            ''''''''''' phong trong 
                            MenuThuePhong.Enabled = phanquyen2(35)
                            ' In the empty state only renting (phanquyen2(35)), cleaning and
                            ' repair can stay enabled. Guest info, room change, services and going
                            ' out are disabled.
                            menuThongtin_thuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuKhach_raNgoai.Enabled = False

                            ' When phanquyen2(61) is true, the going-out item is reused with the
                            ' text "Báo phòng bẩn" and the clean image. The default block at the
                            ' top of this layout puts the original text and image back on the next
                            ' call.
                            If phanquyen2(61) Then
                                MenuKhach_raNgoai.Enabled = True
                                MenuKhach_raNgoai.Text = dich("Báo phòng bẩn")
                                MenuKhach_raNgoai.Image = My.Resources.clean
                            End If

                            ' Or does not short-circuit, so phanquyen2(33) runs even when
                            ' setting.donphongsach is False. Cleaning stays enabled only when both
                            ' are true.
                            If setting.donphongsach = False Or phanquyen2(33) = False Then menuDonPhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            ' Repair of an empty room depends only on phanquyen2(19), which
                            ' replaces the default True.
                            Menusuaphong.Enabled = phanquyen2(19)
                            ''''''''''''''''' hien menu xem phong
                            If setting.timexemphong > 0 Then
                                ' menuXemPhong appears for an empty room only when
                                ' setting.timexemphong is positive; otherwise the reset at the top
                                ' keeps it hidden.
                                menuXemPhong.Visible = True
                                menuXemPhong.Text = "Xem phòng"
                            End If
                        Case 1
                            '''''''''''' phong co khach 
                            If setting.chucnang(7) And license.lic.phancung > 0 Then MenuThiếtBịPhụToolStripMenuItem.Visible = True

                            ' In the occupied state MenuThiếtBịPhụToolStripMenuItem is shown only
                            ' when setting.chucnang(7) is set and license.lic.phancung is
                            ' positive. MenuThuePhong is relabelled "Trả phòng" under
                            ' phanquyen2(36). Cleaning and repair are disabled unless the
                            ' stay-over settings below turn them back on.
                            MenuThuePhong.Enabled = phanquyen2(36)
                            MenuThuePhong.Text = dich("Trả phòng")
                            menuDonPhong.Enabled = False
                            Menusuaphong.Enabled = False

                            menuThongtin_thuePhong.Enabled = phanquyen2(35)
                            MenuKhach_raNgoai.Enabled = phanquyen2(37)
                            ' setting.donphongluu enables cleaning for an occupied room,
                            ' overriding the False above. These literal labels are assigned
                            ' without going through dich.
                            If setting.donphongluu Then
                                menuDonPhong.Enabled = True
                                menuDonPhong.Text = "Dọn phòng lưu"
                                If setting.baobanphongluu Then
                                    ' Because \ is applied left to right, this is the thousands
                                    ' part of Tag. Tag 100 gives 1 \ 10 = 0, so menubaoban is
                                    ' shown and the text becomes "Báo bẩn". Tag 3100 gives 31 \ 10
                                    ' = 3 and the text "Kết thúc dọn phòng". Any other sub-state
                                    ' keeps "Dọn phòng lưu".
                                    Select Case MetroItem.Tag \ 100 \ 10
                                        Case 0
                                            '' chwa bao ban
                                            menubaoban.Visible = True
                                            menuDonPhong.Text = "Báo bẩn"
                                        Case 3
                                            menuDonPhong.Text = "Kết thúc dọn phòng"
                                    End Select
                                Else
                                    menubaoban.Visible = False
                                End If
                            End If

                            ' setting.suaphongluu enables repair on an occupied room. Sub-state 5,
                            ' for example Tag 5100, means a stay-over repair is running, so
                            ' check-out, going out and room change stay locked until it ends.
                            If setting.suaphongluu Then
                                Menusuaphong.Enabled = True
                                Select Case MetroItem.Tag \ 100 \ 10
                                    Case 0
                                        Menusuaphong.Text = "Sửa phòng lưu"
                                    Case 5
                                        MenuThuePhong.Enabled = False
                                        MenuKhach_raNgoai.Enabled = False
                                        MenuDoiPhong.Enabled = False
                                        Menusuaphong.Text = "Kết thúc sửa phòng lưu"
                                End Select
                            End If
                        ' State 3 covers two situations that are told apart by the full Tag \ 100
                        ' value below. All guest actions and repair are disabled in both.
                        Case 3
                            MenuThuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuKhach_raNgoai.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = False
                            ''''''' kiem tra xem la phong dang ket thuc don phong hay phong dang xem 
                            Select Case MetroItem.Tag \ 100
                                ' Only Tag \ 100 = 13, such as Tag 1300, is treated as viewing.
                                ' Values 3, 23, 33 and so on fall to Case Else and offer ending
                                ' the cleaning under phanquyen2(34). The viewing label also needs
                                ' setting.timexemphong > 0.
                                Case 13
                                    If setting.timexemphong > 0 Then
                                        menuXemPhong.Visible = True
                                        menuXemPhong.Text = "Kết thúc xem phòng"
                                    End If
                                    menuDonPhong.Enabled = False
                                Case Else
                                    menuDonPhong.Text = dich("Kết thúc dọn phòng")
                                    menuDonPhong.Enabled = phanquyen2(34)
                            End Select
                        ' In the guest-out state the going-out item is relabelled "Khách quay lại"
                        ' under phanquyen2(38). Check-out, room change, cleaning and services are
                        ' disabled, while guest info keeps its default enabled value.
                        Case 4
                            MenuKhach_raNgoai.Enabled = phanquyen2(38)
                            MenuKhach_raNgoai.Text = dich("Khách quay lại")
                            MenuThuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            menuDonPhong.Enabled = False
                            MenuDichVu.Enabled = False
                            ' This uses the same stay-over cleaning logic as the occupied state,
                            ' except that sub-state 0 only changes the text and does not show
                            ' menubaoban.
                            If setting.donphongluu Then
                                menuDonPhong.Enabled = True
                                menuDonPhong.Text = "Dọn phòng lưu"
                                If setting.baobanphongluu Then
                                    Select Case MetroItem.Tag \ 100 \ 10
                                        Case 0
                                            '' chwa bao ban
                                            menuDonPhong.Text = "Báo bẩn"
                                        Case 3
                                            menuDonPhong.Text = "Kết thúc dọn phòng"
                                    End Select
                                Else
                                    menubaoban.Visible = False
                                End If
                            End If
                            ' Repair is disabled first, so it stays off unless setting.suaphongluu
                            ' is set. Sub-state 5 then locks the same three items as in the
                            ' occupied state.
                            Menusuaphong.Enabled = False
                            If setting.suaphongluu Then
                                Menusuaphong.Enabled = True
                                Select Case MetroItem.Tag \ 100 \ 10
                                    Case 0
                                        Menusuaphong.Text = "Sửa phòng lưu"
                                    Case 5
                                        MenuThuePhong.Enabled = False
                                        MenuKhach_raNgoai.Enabled = False
                                        MenuDoiPhong.Enabled = False
                                        Menusuaphong.Text = "Kết thúc sửa phòng lưu"
                                End Select
                            End If
                        ' In the repair-in-progress state every action except ending the repair is
                        ' disabled, and ending it needs phanquyen2(20).
                        Case 5
                            ' Đang sửa phòng
                            menuThongtin_thuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuKhach_raNgoai.Enabled = False
                            MenuThuePhong.Enabled = False

                            menuDonPhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Text = dich("Kết thúc sửa phòng")
                            Menusuaphong.Enabled = phanquyen2(20)
                        Case 6
                            'phong co khach rời đi
                            MenuThuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuKhach_raNgoai.Enabled = False
                            menuDonPhong.Enabled = phanquyen2(33)
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = False
                            ' With setting.phanloaidonphong, the cleaning label depends on the
                            ' rental record. A phong is constructed from selectItem.Name, which is
                            ' the form's selectItem and not the MetroItem parameter. If its
                            ' mathuephong is not blank, a thuephong is loaded: hinhthuc 1 gives
                            ' "Dọn phòng nhanh" and any other value gives "Dọn phòng đêm". A blank
                            ' mathuephong keeps the "Dọn phòng" text set above.
                            If setting.phanloaidonphong Then
                                Dim pg As New phong(selectItem.Name)
                                If pg.mathuephong.ToString.Trim <> "" Then
                                    Dim itp As New thuephong(pg.mathuephong)
                                    If itp.hinhthuc = 1 Then
                                        menuDonPhong.Text = "Dọn phòng nhanh"
                                    Else
                                        menuDonPhong.Text = "Dọn phòng đêm"
                                    End If
                                End If
                            End If
                    End Select

                    ' This runs after the state branches, so it overrides them: accepting a
                    ' booking stays possible only when Tag \ 100 is 0. For example, Tag 5 keeps
                    ' the tooltip result and Tag 105 disables the item.
                    If (MetroItem.Tag \ 100) <> 0 Then menuNhanDatPhong.Enabled = False
                ' Layout 1 uses table labels and hides going out, both booking items and
                ' ToolStripMenuItem2. MenuKhach_raNgoai.Enabled is still set to True, although the
                ' item stays hidden.
                Case 1
                    MenuThuePhong.Visible = True
                    menuThongtin_thuePhong.Visible = True
                    MenuDichVu.Visible = True
                    MenuKhach_raNgoai.Visible = False
                    MenuDoiPhong.Visible = True
                    menuNhanDatPhong.Visible = False
                    menuHuyDatPhong.Visible = False
                    menuDonPhong.Visible = True
                    Menusuaphong.Visible = True
                    ToolStripMenuItem2.Visible = False

                    MenuThuePhong.Enabled = True
                    menuThongtin_thuePhong.Enabled = True
                    MenuDichVu.Enabled = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
                    MenuKhach_raNgoai.Enabled = True
                    MenuDoiPhong.Enabled = phanquyen2(39)
                    menuDonPhong.Enabled = True
                    Menusuaphong.Enabled = True

                    MenuThuePhong.Text = dich("Khách vào chơi")
                    menuThongtin_thuePhong.Text = dich("Thông tin khách")
                    MenuDichVu.Text = dich("Cập nhật dịch vụ")
                    MenuKhach_raNgoai.Text = dich("Khách ra ngoài")
                    MenuDoiPhong.Text = dich("Đổi bàn")
                    menuDonPhong.Text = dich("Dọn bàn")
                    Menusuaphong.Text = dich("Sửa bàn")

                    ' The state here is the whole of Tag \ 100 with no Mod 10, so a Tag of 1000 or
                    ' more (1100 gives 11) matches no Case and keeps the defaults. State 4 has no
                    ' branch in this layout, and no booking check follows the Select.
                    Select Case MetroItem.Tag \ 100
                        Case 0
                            ''''''''''' phong trong 
                            MenuThuePhong.Enabled = phanquyen2(35)
                            menuThongtin_thuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuKhach_raNgoai.Enabled = False
                            If setting.donphongsach = False Or phanquyen2(33) = False Then menuDonPhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = phanquyen2(19)

                        Case 1
                            menuThongtin_thuePhong.Enabled = phanquyen2(35)
                            MenuThuePhong.Enabled = phanquyen2(36)
                            ' "Thanh toán" replaces the entry label, and the default text block
                            ' restores it on the next call.
                            MenuThuePhong.Text = dich("Thanh toán")
                            menuDonPhong.Enabled = False
                            Menusuaphong.Enabled = False

                        Case 3
                            MenuThuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuKhach_raNgoai.Enabled = False
                            ' The end-of-cleaning label here is table wording, and ending the
                            ' cleaning needs phanquyen2(34), the same as in layout 0.
                            menuDonPhong.Enabled = phanquyen2(34)
                            menuDonPhong.Text = dich("Kết thúc dọn bàn")
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = False

                        Case 5
                            menuThongtin_thuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuKhach_raNgoai.Enabled = False
                            MenuThuePhong.Enabled = False

                            menuDonPhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Text = dich("Kết thúc sửa bàn")
                            ' Ending a table repair is gated by phanquyen2(20), matching the room
                            ' layouts.
                            Menusuaphong.Enabled = phanquyen2(20)

                        Case 6
                            MenuThuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuKhach_raNgoai.Enabled = False
                            menuDonPhong.Enabled = phanquyen2(33)
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = False
                    End Select
                ' Layout 2 handles states 0, 1, 3, 5 and 6 like layout 0 but has no going-out
                ' item, no stay-over settings and no viewing item. Its state is the whole of Tag \
                ' 100.
                Case 2
                    MenuThuePhong.Visible = True
                    menuThongtin_thuePhong.Visible = True
                    MenuDichVu.Visible = True
                    MenuKhach_raNgoai.Visible = False
                    MenuDoiPhong.Visible = True
                    menuNhanDatPhong.Visible = True
                    menuHuyDatPhong.Visible = True
                    menuDonPhong.Visible = True
                    Menusuaphong.Visible = True

                    MenuThuePhong.Enabled = True
                    menuThongtin_thuePhong.Enabled = True
                    MenuDichVu.Enabled = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
                    MenuDoiPhong.Enabled = phanquyen2(39)
                    menuNhanDatPhong.Enabled = True
                    menuHuyDatPhong.Enabled = True
                    menuDonPhong.Enabled = True
                    Menusuaphong.Enabled = True

                    MenuThuePhong.Text = dich("Khách vào hát")
                    menuThongtin_thuePhong.Text = dich("Thông tin khách")
                    MenuDichVu.Text = dich("Cập nhật dịch vụ")
                    MenuDoiPhong.Text = dich("Đổi phòng")
                    menuNhanDatPhong.Text = dich("Nhận đặt phòng")
                    menuHuyDatPhong.Text = dich("Hủy đặt phòng")
                    menuDonPhong.Text = dich("Dọn phòng")
                    Menusuaphong.Text = dich("Sửa phòng")

                    ' The tooltip check comes after the Enabled = True defaults above, so it
                    ' decides the booking items' state before the state branch runs.
                    If MetroItem.Tooltip = "" Then
                        menuHuyDatPhong.Enabled = False
                        menuNhanDatPhong.Enabled = False
                    Else
                        menuNhanDatPhong.Enabled = phanquyen2(43)
                        menuHuyDatPhong.Enabled = phanquyen2(44)
                    End If
                    Select Case MetroItem.Tag \ 100
                        Case 0
                            ''''''''''' phong trong 
                            MenuThuePhong.Enabled = phanquyen2(35)
                            menuThongtin_thuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            ' Not short-circuited either: both setting.donphongsach and
                            ' phanquyen2(33) are evaluated.
                            If setting.donphongsach = False Or phanquyen2(33) = False Then menuDonPhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = phanquyen2(19)
                        ' Check-out needs phanquyen2(36) and guest info needs phanquyen2(35).
                        ' Cleaning and repair are off while the room is in use.
                        Case 1
                            MenuThuePhong.Enabled = phanquyen2(36)
                            menuThongtin_thuePhong.Enabled = phanquyen2(35)
                            MenuThuePhong.Text = dich("Thanh toán")
                            menuDonPhong.Enabled = False
                            Menusuaphong.Enabled = False
                        Case 3
                            MenuThuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            menuDonPhong.Enabled = phanquyen2(34)
                            menuDonPhong.Text = dich("Kết thúc dọn phòng")
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = False

                        Case 5
                            ' Đang sửa phòng
                            menuThongtin_thuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuThuePhong.Enabled = False

                            menuDonPhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Text = dich("Kết thúc sửa phòng")
                            Menusuaphong.Enabled = phanquyen2(20)
                        Case 6
                            MenuThuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            menuDonPhong.Enabled = phanquyen2(33)
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = False
                    End Select
                    ' As in layout 0, any nonzero Tag \ 100 disables accepting a booking after the
                    ' state branches have run.
                    If (MetroItem.Tag \ 100) <> 0 Then menuNhanDatPhong.Enabled = False
                ' Layout 3 hides Menusuaphong and never sets its Enabled flag. Only states 0, 1, 3
                ' and 6 have branches, so a tile in another state keeps the defaults and the
                ' tooltip result.
                Case 3
                    MenuThuePhong.Visible = True
                    menuThongtin_thuePhong.Visible = True
                    MenuDichVu.Visible = True
                    MenuKhach_raNgoai.Visible = False
                    MenuDoiPhong.Visible = True
                    menuNhanDatPhong.Visible = True
                    menuHuyDatPhong.Visible = True
                    menuDonPhong.Visible = True
                    Menusuaphong.Visible = False

                    MenuThuePhong.Enabled = True
                    menuThongtin_thuePhong.Enabled = True
                    MenuDichVu.Enabled = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
                    menuDonPhong.Enabled = True
                    MenuDoiPhong.Enabled = phanquyen2(39)

                    MenuThuePhong.Text = dich("Khách vào bàn")
                    menuThongtin_thuePhong.Text = dich("Thông tin khách")
                    MenuDichVu.Text = dich("Cập nhật dịch vụ")
                    menuNhanDatPhong.Text = dich("Nhận đặt bàn")
                    menuHuyDatPhong.Text = dich("Hủy đặt bàn")
                    MenuDoiPhong.Text = dich("Đổi bàn")
                    menuDonPhong.Text = dich("Dọn bàn")


                    ' Booking items use table labels here, but the tooltip rule is the same as in
                    ' the room layouts.
                    If MetroItem.Tooltip = "" Then
                        menuHuyDatPhong.Enabled = False
                        menuNhanDatPhong.Enabled = False
                    Else
                        menuNhanDatPhong.Enabled = phanquyen2(43)
                        menuHuyDatPhong.Enabled = phanquyen2(44)
                    End If
                    Select Case MetroItem.Tag \ 100
                        Case 0
                            MenuThuePhong.Enabled = phanquyen2(35)
                            menuThongtin_thuePhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            If setting.donphongsach = False Or phanquyen2(33) = False Then menuDonPhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                        Case 1
                            MenuThuePhong.Enabled = phanquyen2(36)
                            menuThongtin_thuePhong.Enabled = phanquyen2(35)
                            MenuThuePhong.Text = dich("Thanh toán")
                            menuDonPhong.Enabled = False
                            ' Room change is set to phanquyen2(39) again, which is the same value
                            ' as the layout default.
                            MenuDoiPhong.Enabled = phanquyen2(39)
                        Case 3
                            MenuThuePhong.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuDonPhong.Enabled = phanquyen2(34)
                            menuDonPhong.Text = dich("Kết thúc dọn bàn")
                            MenuDoiPhong.Enabled = False
                        Case 6
                            MenuThuePhong.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuDonPhong.Enabled = phanquyen2(33)
                            MenuDoiPhong.Enabled = False
                    End Select


                    ' A booked item can be accepted only when Tag \ 100 is 0, checked after the
                    ' state branch.
                    If (MetroItem.Tag \ 100) <> 0 Then menuNhanDatPhong.Enabled = False
                ' Layout 4 shows only the entry, guest info, services and move items. Cleaning,
                ' repair, both booking items and ToolStripMenuItem1 and ToolStripMenuItem2 are
                ' hidden. Only states 0 and 1 change anything, and no tooltip or booking check is
                ' applied.
                Case 4
                    MenuThuePhong.Visible = True
                    menuThongtin_thuePhong.Visible = True
                    MenuDichVu.Visible = True
                    MenuKhach_raNgoai.Visible = False
                    MenuDoiPhong.Visible = True
                    menuNhanDatPhong.Visible = False
                    menuHuyDatPhong.Visible = False
                    menuDonPhong.Visible = False
                    Menusuaphong.Visible = False
                    ToolStripMenuItem1.Visible = False
                    ToolStripMenuItem2.Visible = False

                    MenuThuePhong.Enabled = True
                    menuThongtin_thuePhong.Enabled = True
                    MenuDichVu.Enabled = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
                    menuNhanDatPhong.Enabled = True
                    menuHuyDatPhong.Enabled = True
                    MenuDoiPhong.Enabled = phanquyen2(39)

                    MenuThuePhong.Text = dich("Khách vào bàn")
                    menuThongtin_thuePhong.Text = dich("Thông tin khách")
                    MenuDichVu.Text = dich("Cập nhật dịch vụ")
                    menuNhanDatPhong.Text = dich("Nhận đặt bàn")
                    menuHuyDatPhong.Text = dich("Hủy đặt bàn")
                    MenuDoiPhong.Text = dich("Đổi bàn")
                    ' Only the empty and in-use states are handled; every other state keeps the
                    ' defaults set just above.
                    Select Case MetroItem.Tag \ 100
                        Case 0
                            MenuThuePhong.Enabled = phanquyen2(35)
                            menuThongtin_thuePhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                        Case 1
                            menuThongtin_thuePhong.Enabled = phanquyen2(35)
                            MenuThuePhong.Enabled = phanquyen2(36)
                            MenuThuePhong.Text = dich("Thanh toán")
                    End Select

                ' Layout 5 repeats the state logic of layout 2 with the room rental label "Khách
                ' thuê phòng" and the going-out item hidden.
                Case 5
                    MenuThuePhong.Visible = True
                    menuThongtin_thuePhong.Visible = True
                    MenuDichVu.Visible = True
                    MenuKhach_raNgoai.Visible = False
                    MenuDoiPhong.Visible = True
                    menuNhanDatPhong.Visible = True
                    menuHuyDatPhong.Visible = True
                    menuDonPhong.Visible = True
                    Menusuaphong.Visible = True

                    MenuThuePhong.Enabled = True
                    menuThongtin_thuePhong.Enabled = True
                    MenuDichVu.Enabled = phanquyen2(Chuc_nang.Cho_phep_ban_hang_dich_vu)
                    MenuDoiPhong.Enabled = phanquyen2(39)
                    menuDonPhong.Enabled = True
                    Menusuaphong.Enabled = True

                    MenuThuePhong.Text = dich("Khách thuê phòng")
                    menuThongtin_thuePhong.Text = dich("Thông tin khách")
                    MenuDichVu.Text = dich("Cập nhật dịch vụ")
                    MenuDoiPhong.Text = dich("Đổi phòng")
                    menuNhanDatPhong.Text = dich("Nhận đặt phòng")
                    menuHuyDatPhong.Text = dich("Hủy đặt phòng")
                    menuDonPhong.Text = dich("Dọn phòng")
                    Menusuaphong.Text = dich("Sửa phòng")

                    If MetroItem.Tooltip = "" Then
                        menuHuyDatPhong.Enabled = False
                        menuNhanDatPhong.Enabled = False
                    Else
                        menuNhanDatPhong.Enabled = phanquyen2(43)
                        menuHuyDatPhong.Enabled = phanquyen2(44)
                    End If

                    ' The whole of Tag \ 100 is matched here, with no sub-state digit, so
                    ' stay-over and viewing states are not recognised.
                    Select Case MetroItem.Tag \ 100
                        Case 0
                            ''''''''''' phong trong 
                            MenuThuePhong.Enabled = phanquyen2(35)
                            menuThongtin_thuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            If setting.donphongsach = False Or phanquyen2(33) = False Then menuDonPhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = phanquyen2(19)

                        Case 1
                            menuThongtin_thuePhong.Enabled = phanquyen2(35)
                            MenuThuePhong.Enabled = phanquyen2(36)
                            MenuThuePhong.Text = dich("Thanh toán")
                            menuDonPhong.Enabled = False
                            Menusuaphong.Enabled = False

                        Case 3
                            MenuThuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            menuDonPhong.Enabled = phanquyen2(34)
                            menuDonPhong.Text = dich("Kết thúc dọn phòng")
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = False

                        Case 5
                            menuThongtin_thuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            MenuThuePhong.Enabled = False

                            menuDonPhong.Enabled = False
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Text = dich("Kết thúc sửa phòng")
                            Menusuaphong.Enabled = phanquyen2(20)
                        ' A departed-guest tile only offers cleaning, gated by phanquyen2(33).
                        Case 6
                            MenuThuePhong.Enabled = False
                            MenuDoiPhong.Enabled = False
                            menuDonPhong.Enabled = phanquyen2(33)
                            MenuDichVu.Enabled = False
                            menuThongtin_thuePhong.Enabled = False
                            Menusuaphong.Enabled = False
                    End Select

                    ' This final override disables accepting a booking on any tile that is not in
                    ' state 0.
                    If (MetroItem.Tag \ 100) <> 0 Then menuNhanDatPhong.Enabled = False
            End Select

        End If
    End Sub

End Class
