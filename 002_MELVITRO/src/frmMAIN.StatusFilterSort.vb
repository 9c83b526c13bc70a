' Filters and orders the room tiles on the main form, and Option Compare Text makes string
' comparisons here ignore case. Six status switches, plus two rows of generated switches (areas in
' ItemContainer1, room types in ItemContainer2), each hold their active code in Tag, or -1 when
' off. Every switch change reruns Change_on_off_item, which recomputes the visibility of every
' tile on every tab. That method reads the first switch of each container, so both rows need at
' least one switch, which addfillter builds from the database. Four sort buttons cycle a code from
' 0 to 7 in setting.sapxep, and reset_order turns it into button tags and icons, then calls
' reset_panel.
Option Compare Text
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports MELVITRO.khuvuc

Imports MELVITRO.ham_thao_tac_controls

Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "quan ly mau sac trang thai"




    ''' <summary>
    ''' A tile stays visible only if it passes all three filters. The area and room-type filters
    ''' apply only when their row is mixed: with every switch on, or every switch off, that row
    ''' hides nothing.
    ''' </summary>
    Private Sub Change_on_off_item()
        Dim isallswitch As Boolean = False
        Dim srcitem As SwitchButtonItem
        srcitem = CType(ItemContainer1.SubItems(0), SwitchButtonItem)
        ' isallswitch becomes True as soon as any switch's Value differs from the first switch's,
        ' which means the row is partly on.
        For Each itm As SwitchButtonItem In ItemContainer1.SubItems
            If itm.Value <> srcitem.Value Then isallswitch = True
        Next
        Dim isallswitch2 As Boolean = False
        Dim srcitem2 As SwitchButtonItem
        srcitem2 = CType(ItemContainer2.SubItems(0), SwitchButtonItem)
        For Each itm2 As SwitchButtonItem In ItemContainer2.SubItems
            If itm2.Value <> srcitem2.Value Then isallswitch2 = True
        Next


        For i As Integer = 0 To tabview.Tabs.Count - 1
            Dim stb As SuperTabItem = CType(tabview.Tabs(i), SuperTabItem)
            Dim stbp As SuperTabControlPanel = CType(stb.AttachedControl, SuperTabControlPanel)
            ' Searches each tab's panel recursively for a control named MetroPanel; First throws
            ' if a tab has none.
            Dim MetroPanel As MetroTilePanel = CType(stbp.Controls.Find("MetroPanel", True).First(), MetroTilePanel)
            For Each Item As MetroTileItem In CType(MetroPanel, ItemPanel).Items
                ' Each tile is shown first, so the filters below can only hide it.
                Item.Visible = True
                ' Tiles whose Name is -1 bypass every filter and stay visible.
                If Item.Name = -1 Then Continue For
                ' kiem tra q di
                If (Not (p00.Tag = -1 And p11.Tag = -1 And p33.Tag = -1 And p44.Tag = -1 And p55.Tag = -1 And p66.Tag = -1) And Not (Item.Tag \ 100 Mod 10 = p00.Tag Or Item.Tag \ 100 Mod 10 = p11.Tag Or Item.Tag \ 100 Mod 10 = p33.Tag Or Item.Tag \ 100 Mod 10 = p44.Tag Or Item.Tag \ 100 Mod 10 = p55.Tag Or Item.Tag \ 100 Mod 10 = p66.Tag)) Then
                    ' Status filter, active when at least one status switch is on. Because \ binds
                    ' tighter than Mod, the status is the hundreds digit of the tile Tag: Tag 1345
                    ' gives 1345 \ 100 = 13, then 13 Mod 10 = 3, so the tile shows only if p33 is
                    ' on. Off switches hold -1, which no digit equals.
                    Item.Visible = False
                End If
                'kiem tra qua khu vuc
                If isallswitch Then
                    Dim isonthisstt As Boolean = False
                    For Each itm As SwitchButtonItem In ItemContainer1.SubItems
                        ' The area code is the last two digits of Description. For Description
                        ' 1205, 1205 Mod 100 = 5, so the tile is kept only if an area switch with
                        ' Tag 5 is on, since off switches hold -1.
                        If (Item.Description Mod 100) = itm.Tag Then isonthisstt = True
                    Next
                    If Not isonthisstt Then Item.Visible = False
                End If
                'kiem tra qua loai phong
                If isallswitch2 Then
                    Dim isonthisstt As Boolean = False
                    For Each itm As SwitchButtonItem In ItemContainer2.SubItems
                        ' The room type is Description without its last two digits. For
                        ' Description 1205, 1205 \ 100 = 12, matched against the Tag of each on
                        ' switch in the room-type row.
                        If ((Item.Description \ 100) = itm.Tag) Then isonthisstt = True
                    Next
                    If Not isonthisstt Then Item.Visible = False
                End If

            Next
            ' Relayouts the panel so the remaining visible tiles are rearranged after the
            ' visibility changes.
            MetroPanel.RecalcLayout()
        Next

    End Sub

    ''' <summary>
    ''' Shared by the six status handlers. When on, the switch stores its fixed status code in Tag;
    ''' when off, it stores -1. If all six hold -1, the status filter is skipped entirely.
    ''' </summary>
    Private Sub onoff_valuechange(p As SwitchButtonItem, tag As Integer)
        If p.Value Then
            p.Tag = tag
        Else
            p.Tag = -1

        End If
        Change_on_off_item()
    End Sub
    Private Sub p00_ValueChanged(sender As Object, e As EventArgs) Handles p00.ValueChanged
        ' Each status switch passes its own code. The codes used are 0, 1, 3, 4, 5 and 6; there is
        ' no 2.
        onoff_valuechange(p00, 0)
    End Sub

    Private Sub p11_ValueChanged(sender As Object, e As EventArgs) Handles p11.ValueChanged
        onoff_valuechange(p11, 1)
    End Sub

    Private Sub p44_ValueChanged(sender As Object, e As EventArgs) Handles p44.ValueChanged

        onoff_valuechange(p44, 4)

    End Sub

    Private Sub p66_ValueChanged(sender As Object, e As EventArgs) Handles p66.ValueChanged

        onoff_valuechange(p66, 6)

    End Sub

    Private Sub p33_ValueChanged(sender As Object, e As EventArgs) Handles p33.ValueChanged

        onoff_valuechange(p33, 3)

    End Sub

    Private Sub p55_ValueChanged(sender As Object, e As EventArgs) Handles p55.ValueChanged

        onoff_valuechange(p55, 5)

    End Sub


    ''' <summary>
    ''' Rebuilds both filter rows from scratch, so calling it again replaces the switches rather
    ''' than adding duplicates.
    ''' </summary>
    Private Sub addfillter()
        Try
            Do
                ' The loop has no exit condition. It is left only when Remove throws, and the
                ' empty Catch absorbs that exception.
                ItemContainer1.SubItems.Remove(0)
            Loop While True
        Catch ex As Exception

        End Try
        Try
            Do
                ItemContainer2.SubItems.Remove(0)
            Loop While True
        Catch ex As Exception

        End Try

        Dim tb As DataTable
        ' In each row, column 0 is the area code and column 1 the display name shown in both the
        ' on and off states.
        tb = khuvuc.filltb()
        For i As Integer = 0 To tb.Rows.Count - 1
            Dim btnkhuvuc As New SwitchButtonItem
            btnkhuvuc.ButtonHeight = 32
            btnkhuvuc.ButtonWidth = 140
            btnkhuvuc.EnableMarkup = False
            btnkhuvuc.Name = "khuvuc" & tb.Rows(i).Item(0)
            btnkhuvuc.OffText = tb.Rows(i).Item(1)

            btnkhuvuc.OffTextColor = Color.MediumBlue

            btnkhuvuc.OnBackColor = Color.MediumBlue
            btnkhuvuc.OnText = tb.Rows(i).Item(1)
            btnkhuvuc.OnTextColor = Color.White
            btnkhuvuc.ReadOnlyMarkerColor = Color.White
            btnkhuvuc.SwitchBackColor = Color.MediumBlue

            btnkhuvuc.SwitchWidth = 10
            ' Tag starts as -1, meaning not selected. Text keeps the code but is hidden by
            ' TextVisible False, so filter_ValueChanged can copy it into Tag.
            btnkhuvuc.Tag = "-1"
            btnkhuvuc.Text = tb.Rows(i).Item(0)
            btnkhuvuc.TextColor = Color.White
            btnkhuvuc.TextVisible = False

            AddHandler btnkhuvuc.ValueChanged, AddressOf filter_ValueChanged
            ItemContainer1.SubItems.AddRange(New BaseItem() {btnkhuvuc})
        Next


        ' Room-type switches are built the same way from loai_phong, with ma_loai_phong as the
        ' code in Text and ten_loai_phong as the shown name.
        tb = db.filltb("select ma_loai_phong , ten_loai_phong from loai_phong")
        For i As Integer = 0 To tb.Rows.Count - 1
            Dim btnkhuvuc As New SwitchButtonItem
            btnkhuvuc.ButtonHeight = 32
            btnkhuvuc.ButtonWidth = 140
            btnkhuvuc.EnableMarkup = False
            btnkhuvuc.Name = "loaiphong" & tb.Rows(i).Item(0)
            btnkhuvuc.OffText = tb.Rows(i).Item(1)

            btnkhuvuc.OffTextColor = Color.MediumBlue

            btnkhuvuc.OnBackColor = Color.MediumBlue
            btnkhuvuc.OnText = tb.Rows(i).Item(1)
            btnkhuvuc.OnTextColor = Color.White
            btnkhuvuc.ReadOnlyMarkerColor = Color.White
            btnkhuvuc.SwitchBackColor = Color.MediumBlue

            btnkhuvuc.SwitchWidth = 10
            btnkhuvuc.Tag = "-1"
            btnkhuvuc.Text = tb.Rows(i).Item(0)
            btnkhuvuc.TextColor = Color.White
            btnkhuvuc.TextVisible = False

            AddHandler btnkhuvuc.ValueChanged, AddressOf filter_ValueChanged
            ItemContainer2.SubItems.AddRange(New BaseItem() {btnkhuvuc})
        Next

    End Sub

    ''' <summary>
    ''' Handles every generated area and room-type switch. Turning one on copies its code from Text
    ''' into Tag, and turning it off resets Tag to -1, before the filters are reapplied.
    ''' </summary>
    Private Sub filter_ValueChanged(sender As Object, e As EventArgs)
        Dim s As SwitchButtonItem = CType(sender, SwitchButtonItem)
        If s.Value Then
            s.Tag = s.Text
        Else
            s.Tag = -1
        End If
        Change_on_off_item()
    End Sub

    Private Sub sapxeptheophong_Click_1(sender As Object, e As EventArgs) Handles sapxeptheophong.Click
        ' Sort codes come in pairs per field, the even code ascending and the odd code descending.
        ' A second click on the same button flips 0 and 1; coming from another field always starts
        ' at 0.
        If setting.sapxep = 0 Then setting.sapxep = 1 Else setting.sapxep = 0
        reset_order(setting.sapxep)
    End Sub
    ''' <summary>
    ''' ham don doan doi cho tile
    ''' </summary>
    Private Sub doichoitem(ByRef item1 As MetroTileItem, ByRef item2 As MetroTileItem)


        ' Swaps only the two caller variables passed ByRef; the tile objects themselves are not
        ' modified.
        Dim ct As MetroTileItem

        ct = item1

        item1 = item2
        item2 = ct

    End Sub


    ''' <summary>
    ''' Maps the sort code to the four button Tags: 1 is ascending, -1 descending, and 0 not the
    ''' active field. Codes 0 and 1 are room, 2 and 3 room type, 4 and 5 area, and 6 and 7 status.
    ''' Any other value leaves the Tags unchanged, but it is still passed on and the panel is still
    ''' reset.
    ''' </summary>
    Private Sub reset_order(sapxep As Integer)
        Select Case sapxep
            Case 0
                sapxeptheophong.Tag = 1
                sapxeptheoloaiphong.Tag = 0
                sapxeptheokhuvuc.Tag = 0
                sapxeptheotinhtrang.Tag = 0
                Exit Select
            Case 1
                sapxeptheophong.Tag = -1
                sapxeptheoloaiphong.Tag = 0
                sapxeptheokhuvuc.Tag = 0
                sapxeptheotinhtrang.Tag = 0
                Exit Select
            Case 2
                sapxeptheophong.Tag = 0
                sapxeptheoloaiphong.Tag = 1
                sapxeptheokhuvuc.Tag = 0
                sapxeptheotinhtrang.Tag = 0
                Exit Select
            Case 3
                sapxeptheophong.Tag = 0
                sapxeptheoloaiphong.Tag = -1
                sapxeptheokhuvuc.Tag = 0
                sapxeptheotinhtrang.Tag = 0
                Exit Select
            Case 4
                sapxeptheophong.Tag = 0
                sapxeptheoloaiphong.Tag = 0
                sapxeptheokhuvuc.Tag = 1
                sapxeptheotinhtrang.Tag = 0
                Exit Select
            Case 5
                sapxeptheophong.Tag = 0
                sapxeptheoloaiphong.Tag = 0
                sapxeptheokhuvuc.Tag = -1
                sapxeptheotinhtrang.Tag = 0
                Exit Select
            Case 6
                sapxeptheophong.Tag = 0
                sapxeptheoloaiphong.Tag = 0
                sapxeptheokhuvuc.Tag = 0
                sapxeptheotinhtrang.Tag = 1
                Exit Select
            Case 7
                sapxeptheophong.Tag = 0
                sapxeptheoloaiphong.Tag = 0
                sapxeptheokhuvuc.Tag = 0
                sapxeptheotinhtrang.Tag = -1
                Exit Select

        End Select
        ' Hands the new code to setting.Update_value2 under 34 after the Tags are set.
        setting.Update_value2(34, sapxep)
        ' The icon follows each Tag: ztoa for -1, atoz for 1, and AZ for an inactive button.
        Select Case sapxeptheophong.Tag
            Case -1
                sapxeptheophong.Image = My.Resources.ztoa
                Exit Select
            Case 0
                sapxeptheophong.Image = My.Resources.AZ
                Exit Select
            Case 1
                sapxeptheophong.Image = My.Resources.atoz
                Exit Select
        End Select
        Select Case sapxeptheokhuvuc.Tag
            Case -1
                sapxeptheokhuvuc.Image = My.Resources.ztoa
                Exit Select
            Case 0
                sapxeptheokhuvuc.Image = My.Resources.AZ
                Exit Select
            Case 1
                sapxeptheokhuvuc.Image = My.Resources.atoz
                Exit Select
        End Select
        Select Case sapxeptheoloaiphong.Tag
            Case -1
                sapxeptheoloaiphong.Image = My.Resources.ztoa
                Exit Select
            Case 0
                sapxeptheoloaiphong.Image = My.Resources.AZ
                Exit Select
            Case 1
                sapxeptheoloaiphong.Image = My.Resources.atoz
                Exit Select
        End Select
        Select Case sapxeptheotinhtrang.Tag
            Case -1
                sapxeptheotinhtrang.Image = My.Resources.ztoa
                Exit Select
            Case 0
                sapxeptheotinhtrang.Image = My.Resources.AZ
                Exit Select
            Case 1
                sapxeptheotinhtrang.Image = My.Resources.atoz
                Exit Select
        End Select

        ' Runs last, after the Tags and icons reflect the new order.
        reset_panel()

    End Sub

    Private Sub sapxeptheoloaiphong_Click(sender As Object, e As EventArgs) Handles sapxeptheoloaiphong.Click
        ' Toggles between codes 2 and 3 for room type, following the same rule as the room button.
        If setting.sapxep = 2 Then setting.sapxep = 3 Else setting.sapxep = 2
        reset_order(setting.sapxep)
    End Sub

    Private Sub sapxeptheokhuvuc_Click(sender As Object, e As EventArgs) Handles sapxeptheokhuvuc.Click
        ' Toggles between codes 4 and 5 for area.
        If setting.sapxep = 4 Then setting.sapxep = 5 Else setting.sapxep = 4
        reset_order(setting.sapxep)
    End Sub

    Private Sub sapxeptheotinhtrang_Click(sender As Object, e As EventArgs) Handles sapxeptheotinhtrang.Click
        ' Toggles between codes 6 and 7 for status.
        If setting.sapxep = 6 Then setting.sapxep = 7 Else setting.sapxep = 6
        reset_order(setting.sapxep)
    End Sub

    Private Sub setmautrangthai()
        ' Colors each status switch with setcolor1 of its own status code, so the codes here match
        ' those passed by its ValueChanged handler.
        Me.p00.OffTextColor = setcolor1(0)
        p00.OnBackColor = setcolor1(0)
        p00.SwitchBackColor = setcolor1(0)

        Me.p11.OffTextColor = setcolor1(1)
        p11.OnBackColor = setcolor1(1)
        p11.SwitchBackColor = setcolor1(1)


        Me.p33.OffTextColor = setcolor1(3)
        p33.OnBackColor = setcolor1(3)
        p33.SwitchBackColor = setcolor1(3)

        Me.p44.OffTextColor = setcolor1(4)
        p44.OnBackColor = setcolor1(4)
        p44.SwitchBackColor = setcolor1(4)

        Me.p55.OffTextColor = setcolor1(5)
        p55.OnBackColor = setcolor1(5)
        p55.SwitchBackColor = setcolor1(5)

        Me.p66.OffTextColor = setcolor1(6)
        p66.OnBackColor = setcolor1(6)
        p66.SwitchBackColor = setcolor1(6)
    End Sub


#End Region

End Class
