' Builds and refreshes the main form's room-tile view. Each category gets a tab holding a
' MetroTilePanel with one tile per room, optionally split into groups by header tiles according to
' the active sort control. Room tiles pack status and category into Tag, and room type and zone
' into Description, as upper*100+lower; header tiles carry Tag -1, which every later loop uses to
' tell them apart. Background loops hand UI work to the form's thread through Invoke: one runs
' addpanel, and the other wakes on a timer, calls hw_off for due rows of the tatdien table, then
' refreshes the panels. update_panel_new finds each tab's panel by the name "MetroPanel" set at
' creation, so that name must be kept.
Option Compare Text
Imports DevComponents.DotNetBar.Metro
Imports DevComponents
Imports System.ComponentModel
Imports System.Threading
Imports DevComponents.DotNetBar
Imports System.Data.Odbc

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports System.IO.Ports
Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Creates one tab for category theloai, titled tentab. The Tag of each of the four sort
    ''' controls picks a mode: 1 is ascending, -1 is descending and 0 is off. The checks run in
    ''' sequence, so when several are set the later one (status over zone over room type) decides
    ''' both the ORDER BY suffix and the group query. With none set, the ungrouped branch lists
    ''' every room of the category in room order.
    ''' </summary>
    Private Sub add_metropaneltab(ByVal theloai As Integer, ByVal tentab As String)
        Dim datatab As New DataTable
        Dim sql_suffix As String = " order by ma_phong ASC"
        If sapxeptheophong.Tag = 1 Then sql_suffix = " order by ma_phong ASC"
        If sapxeptheophong.Tag = -1 Then sql_suffix = " order by ma_phong DESC"
        If sapxeptheoloaiphong.Tag = 1 Then
            sql_suffix = " order by phong.ma_loai_phong ASC, ma_phong ASC"
            ' The inner join plus GROUP BY returns only room types that have rooms in this
            ' category, with the key in column 0 and the header label in column 1; the zone and
            ' status queries below follow the same column layout.
            datatab = db.filltb("select loai_phong.ma_loai_phong, ten_loai_phong from loai_phong inner join phong on loai_phong.ma_loai_phong = phong.ma_loai_phong where theloai = " & theloai & " group by loai_phong.ma_loai_phong, ten_loai_phong order by loai_phong.ma_loai_phong ASC")
        End If
        If sapxeptheoloaiphong.Tag = -1 Then
            sql_suffix = " order by phong.ma_loai_phong DESC, ma_phong ASC"
            datatab = db.filltb("select loai_phong.ma_loai_phong, ten_loai_phong from loai_phong inner join phong on loai_phong.ma_loai_phong = phong.ma_loai_phong where theloai = " & theloai & " group by loai_phong.ma_loai_phong, ten_loai_phong order by loai_phong.ma_loai_phong DESC")
        End If
        If sapxeptheokhuvuc.Tag = 1 Then
            sql_suffix = " order by makhuvuc ASC, ma_phong ASC"
            datatab = db.filltb("select khuvuc.makhuvuc, tenkhuvuc from  ( khuvuc inner join phong on khuvuc.makhuvuc = phong.makhuvuc ) inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where theloai = " & theloai & " group by khuvuc.makhuvuc, tenkhuvuc order by khuvuc.makhuvuc ASC")
        End If
        If sapxeptheokhuvuc.Tag = -1 Then
            sql_suffix = " order by makhuvuc DESC, ma_phong ASC"
            datatab = db.filltb("select khuvuc.makhuvuc, tenkhuvuc from  ( khuvuc inner join phong on khuvuc.makhuvuc = phong.makhuvuc ) inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where theloai = " & theloai & " group by khuvuc.makhuvuc, tenkhuvuc order by khuvuc.makhuvuc DESC")
        End If
        If sapxeptheotinhtrang.Tag = 1 Then
            sql_suffix = " order by trang_thai ASC, ma_phong ASC"
            datatab = db.filltb("select trangthai, noidung from ( phong inner join trangthaiphong on phong.trang_thai = trangthaiphong.trangthai ) inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where theloai = " & theloai & " group by trangthai, noidung  order by trangthai ASC")
        End If
        If sapxeptheotinhtrang.Tag = -1 Then
            sql_suffix = " order by trang_thai DESC, ma_phong ASC"
            datatab = db.filltb("select trangthai, noidung from ( phong inner join trangthaiphong on phong.trang_thai = trangthaiphong.trangthai ) inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where theloai = " & theloai & " group by trangthai, noidung  order by trangthai DESC")
        End If
        Dim datatable As New DataTable

        ' Grouped branch: when the group query returns no rows, no tab is created at all.
        If sapxeptheokhuvuc.Tag <> 0 Or sapxeptheoloaiphong.Tag <> 0 Or sapxeptheotinhtrang.Tag <> 0 Then
            If datatab.Rows.Count > 0 Then
                Dim MetroPanel As New DevComponents.DotNetBar.Metro.MetroTilePanel
                '
                ' MetroPanel
                '
                MetroPanel.SuspendLayout()
                MetroPanel.BackColor = Color.Black
                MetroPanel.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(203, 66, 65, 66)
                MetroPanel.BackgroundStyle.Class = "MetroTilePanel"
                MetroPanel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
                MetroPanel.ContainerControlProcessDialogKey = True
                MetroPanel.EnableDragDrop = True
                MetroPanel.ItemSpacing = 4
                MetroPanel.ItemTemplate = MetroTileItem1
                MetroPanel.MultiLine = True
                MetroPanel.Name = "MetroPanel"
                MetroPanel.ShowShortcutKeysInToolTips = True
                ' The tab's Tag records the category it was built for.
                Dim tab As SuperTabItem = tabview.CreateTab(tentab)
                tab.Tag = theloai

                tabview.Tabs.Add(tab)
                Dim newpanel As New SuperTabControlPanel
                tab.AttachedControl.Controls.Add(newpanel)
                newpanel.Controls.Add(MetroPanel)
                newpanel.Dock = DockStyle.Fill
                MetroPanel.Dock = DockStyle.Fill

                ' Each group's rooms are loaded by matching column 0 against the column the active
                ' mode filters on; if several modes are set, the last assignment wins, consistent
                ' with the choice of group query above.
                For i As Integer = 0 To datatab.Rows.Count - 1
                    If sapxeptheokhuvuc.Tag <> 0 Then
                        datatable = db.filltb("select ma_phong, trang_thai, theloai, phong.ma_loai_phong, makhuvuc from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where makhuvuc = " & datatab.Rows(i)(0) & " and theloai = " & theloai & sql_suffix)
                    End If
                    If sapxeptheoloaiphong.Tag <> 0 Then
                        datatable = db.filltb("select ma_phong, trang_thai, theloai, phong.ma_loai_phong, makhuvuc from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where phong.ma_loai_phong = " & datatab.Rows(i)(0) & " and theloai = " & theloai & sql_suffix)
                    End If
                    If sapxeptheotinhtrang.Tag <> 0 Then
                        datatable = db.filltb("select ma_phong, trang_thai, theloai, phong.ma_loai_phong, makhuvuc from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where trang_thai = " & datatab.Rows(i)(0) & " and theloai = " & theloai & sql_suffix)
                    End If
                    ' A header tile labelled with the group's name goes in before that group's
                    ' rooms.
                    panel_add_line(MetroPanel, datatab.Rows(i)(1))

                    For j As Integer = 0 To datatable.Rows.Count - 1

                        ' j restarts for each group, so here the license cap counts tiles per
                        ' group, whereas the ungrouped branch counts them per tab.
                        If j < license.lic.sophong Then
                            Dim l As New DevComponents.DotNetBar.Metro.MetroTileItem
                            l.CanCustomize = False

                            l.Name = datatable.Rows(j)(0).ToString
                            ' Status 2 in category 1 gives Tag 201, and update_panel_new recovers
                            ' the status with Tag \ 100; room type 3 in zone 5 gives Description
                            ' 305. Category and zone values of 100 or more would spill into the
                            ' upper part.
                            l.Tag = (datatable.Rows(j)(1) * 100) + datatable.Rows(j)(2)
                            l.Description = (datatable.Rows(j)(3) * 100) + datatable.Rows(j)(4)
                            changetrangthaiphong_new(datatable.Rows(j)(1))
                            AddHandler l.MouseDown, AddressOf item_Mousedown
                            AddHandler l.mouseup, AddressOf item_mouseup
                            AddHandler l.doubleclick, AddressOf item_doubleclick
                            MetroPanel.Items.Add(l)

                            ' Resuming layout and pumping messages after every tile lets the panel
                            ' lay out and repaint while loading continues.
                            MetroPanel.ResumeLayout()
                            System.Windows.Forms.Application.DoEvents()

                        End If

                    Next
                Next
            End If
        Else


            ' Ungrouped branch: the whole category is loaded in one query, and no tab is created
            ' when it returns no rows.
            datatable = db.filltb("select ma_phong, trang_thai, theloai, phong.ma_loai_phong, makhuvuc from phong inner join loai_phong on phong.ma_loai_phong = loai_phong.ma_loai_phong where theloai = " & theloai & sql_suffix)
            If datatable.Rows.Count > 0 Then

                Dim MetroPanel As New DevComponents.DotNetBar.Metro.MetroTilePanel
                '
                ' MetroPanel
                '
                MetroPanel.SuspendLayout()
                MetroPanel.BackColor = Color.Black
                MetroPanel.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(203, 66, 65, 66)
                MetroPanel.BackgroundStyle.Class = "MetroTilePanel"
                MetroPanel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
                MetroPanel.ContainerControlProcessDialogKey = True
                MetroPanel.EnableDragDrop = True
                MetroPanel.ItemSpacing = 4
                MetroPanel.ItemTemplate = MetroTileItem1
                MetroPanel.MultiLine = True
                MetroPanel.Name = "MetroPanel"
                MetroPanel.ShowShortcutKeysInToolTips = True
                Dim tab As SuperTabItem = tabview.CreateTab(tentab)
                tab.Tag = theloai

                tabview.Tabs.Add(tab)
                Dim newpanel As New SuperTabControlPanel
                tab.AttachedControl.Controls.Add(newpanel)
                newpanel.Controls.Add(MetroPanel)
                newpanel.Dock = DockStyle.Fill
                MetroPanel.Dock = DockStyle.Fill

                For i As Integer = 0 To datatable.Rows.Count - 1

                    If i < license.lic.sophong Then
                        Dim l As New DevComponents.DotNetBar.Metro.MetroTileItem
                        l.CanCustomize = False

                        l.Name = datatable.Rows(i)(0).ToString
                        l.Tag = (datatable.Rows(i)(1) * 100) + datatable.Rows(i)(2)
                        l.Description = (datatable.Rows(i)(3) * 100) + datatable.Rows(i)(4)

                        AddHandler l.MouseDown, AddressOf item_Mousedown
                        AddHandler l.mouseup, AddressOf item_mouseup
                        AddHandler l.doubleclick, AddressOf item_doubleclick
                        MetroPanel.Items.Add(l)

                        MetroPanel.ResumeLayout()
                        System.Windows.Forms.Application.DoEvents()

                    End If

                Next
            End If
        End If
        ' Runs after either branch, including when no tab was added.
        demsophong()
    End Sub




    ''' <summary>
    ''' Adds a non-customizable header tile to MetroPanel that spans most of the form's width and
    ''' shows tentang centred in bold, so that it labels the group of room tiles that follows it.
    ''' </summary>
    Private Sub panel_add_line(ByVal MetroPanel As DevComponents.DotNetBar.Metro.MetroTilePanel, ByVal tentang As String)
        Dim l As New DevComponents.DotNetBar.Metro.MetroTileItem
        l.CheckBehavior() = eMetroTileCheckBehavior.LeftMouseButtonClick
        ' The width is taken from the form's size at the moment of creation, less 70 pixels; the
        ' height comes from setting.hightline.
        l.TileSize = New System.Drawing.Size(Me.Size.Width - 70, setting.hightline)
        l.TileStyle.BackColor = Color.Transparent
        l.TileStyle.BackColor2 = Color.Transparent
        l.TitleText = tentang
        l.TitleTextAlignment = ContentAlignment.MiddleCenter
        l.TitleTextFont = New System.Drawing.Font("MS Reference Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Name and Tag of -1 mark this as a header; the counting and update loops skip any tile
        ' whose Tag is -1.
        l.Name = -1
        l.Tag = -1
        l.CanCustomize = False

        MetroPanel.Items.Add(l)
        MetroPanel.RecalcLayout()

    End Sub

    ''' <summary>
    ''' Invoke runs addpanel synchronously on the thread that owns the form and blocks the caller
    ''' until it returns.
    ''' </summary>
    Private Sub Thread_update_panel_new()
        Dim e As New MethodInvoker(AddressOf addpanel)
        Invoke(e)
    End Sub

    ''' <summary>
    ''' Endless worker loop: sleep, handle due tatdien rows, then refresh the panels on the UI
    ''' thread; it stops only when setting.timeupdatepanel is 0.
    ''' </summary>
    Private Sub Thread_update_panel_1p()
        While True
            Dim sn As Double
            ' With timeupdatepanel 1 at second 20, 60-20=40 is below 55, so the wait becomes 100
            ' s; at second 3 it is 57 s. Adding 60 keeps every wait at 55 s or more, and when
            ' timeupdatepanel is 0 the wait is 60 minus the current second.
            sn = setting.timeupdatepanel * 60 - ngaygio.Second
            If sn < 55 Then sn = sn + 60
            Thread.Sleep(sn * 1000)
            If tatdien.run = True Then
                Dim tatden As DataTable
                ' Fetches rows due before ngaygio, with idslave in column 0 and idmaster in column
                ' 1; hw_off and Delete receive the master first.
                tatden = db.filltb("select idslave, idmaster from tatdien where thoigian < @datetime", ngaygio)
                If tatden.Rows.Count > 0 Then
                    Dim sophong As Integer = tatden.Rows.Count
                    For pp As Integer = 0 To tatden.Rows.Count - 1
                        ' Only rows whose hw_off call succeeds are deleted and counted off. Failed
                        ' rows stay pending, and run stays True, so they are retried on the next
                        ' wake.
                        If hw_off(tatden.Rows(pp)(1), tatden.Rows(pp)(0)) Then
                            tatdien.Delete(tatden.Rows(pp)(1), tatden.Rows(pp)(0))
                            sophong = sophong - 1
                        End If
                    Next
                    If sophong = 0 Then
                        tatdien.run = False
                    End If
                Else
                    tatdien.run = False
                End If
            End If
            ' When timeupdatepanel is 0, the loop ends after one pass of switching without
            ' refreshing the panels.
            If setting.timeupdatepanel = 0 Then
                Exit While
            End If
            Dim e As New MethodInvoker(AddressOf update_panel)
            Invoke(e)
        End While


    End Sub

    ''' <summary>
    ''' Refreshes every room tile across all tabs. It updates each tile, applies the status filter
    ''' held by the p00–p66 buttons and drives CircularProgress1 from 0 to 100 as tiles are
    ''' processed.
    ''' </summary>
    Private Sub update_panel_new()
        Dim demphong As Integer = 0
        For i As Integer = 0 To tabview.Tabs.Count - 1
            Dim supertabitem As SuperTabItem = tabview.Tabs(i)
            Dim supercontrolpanel As SuperTabControlPanel = supertabitem.AttachedControl
            ' First throws if a tab holds no control named "MetroPanel", so every tab must be
            ' built by add_metropaneltab.
            Dim metropanel As MetroTilePanel = supercontrolpanel.Controls.Find("MetroPanel", True).First
            For Each item As MetroTileItem In metropanel.Items
                If item.Tag <> -1 Then demphong = demphong + 1
            Next
            metropanel.RecalcLayout()
        Next
        ' With no room tiles the progress jumps straight to 100, which also keeps the later
        ' division by demphong from dividing by zero.
        If demphong = 0 Then
            CircularProgress1.Value = 100
        Else
            Dim sl As Integer = 0
            For i As Integer = 0 To tabview.Tabs.Count - 1
                Dim supertabitem As SuperTabItem = tabview.Tabs(i)
                Dim supercontrolpanel As SuperTabControlPanel = supertabitem.AttachedControl
                Dim metropanel As MetroTilePanel = supercontrolpanel.Controls.Find("MetroPanel", True).First
                For j As Integer = 1 To metropanel.Items.Count
                    If metropanel.Items(j - 1).Tag <> -1 Then
                        update_item_new(metropanel.Items(j - 1))
                        sl = sl + 1
                    End If
                    ' All six filter buttons at -1 means no filter is active, so every tile is
                    ' shown.
                    If p00.Tag = -1 And p11.Tag = -1 And p33.Tag = -1 And p44.Tag = -1 And p55.Tag = -1 And p66.Tag = -1 Then
                        metropanel.Items(j - 1).Visible = True
                    Else
                        ' A tile is visible when its status (Tag \ 100) equals any button's Tag. A
                        ' header's -1 \ 100 truncates to 0, so headers stay visible only when some
                        ' button holds 0.
                        If (metropanel.Items(j - 1).Tag \ 100 = p00.Tag) Or (metropanel.Items(j - 1).Tag \ 100 = p11.Tag) Or (metropanel.Items(j - 1).Tag \ 100 = p33.Tag) Or (metropanel.Items(j - 1).Tag \ 100 = p44.Tag) Or (metropanel.Items(j - 1).Tag \ 100 = p55.Tag) Or (metropanel.Items(j - 1).Tag \ 100 = p66.Tag) Then
                            metropanel.Items(j - 1).Visible = True
                        Else
                            metropanel.Items(j - 1).Visible = False
                        End If
                    End If
                    ' 3 of 12 room tiles processed gives 3/12*100 = 25.
                    CircularProgress1.Value = sl / demphong * 100
                    metropanel.RecalcLayout()
                    System.Windows.Forms.Application.DoEvents()
                Next
            Next
            ' Called once, after all tabs have been refreshed.
            Change_on_off_item()
        End If
    End Sub



End Class
