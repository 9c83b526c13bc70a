' Builds the room tile view. addpanel turns the sort buttons' Tag values into an ORDER BY suffix,
' passes it to ttphong.filltb, and walks the returned rows. It opens a new tab with a
' MetroTilePanel each time the theloai value changes, and adds one tile per row whose module is
' enabled by kiemtramodule. When a grouping sort is active, it inserts a separator line wherever
' the group key changes. reset_panel wraps this rebuild and then calls addfillter, so the tiles
' exist before they are rearranged. Option Compare Text makes string comparisons in the file
' case-insensitive.
Option Compare Text

Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Dim selectItem As New DevComponents.DotNetBar.Metro.MetroTileItem


    ''' <summary>
    ''' Shared, so it is set once when the type is initialized and is not refreshed by later
    ''' instances.
    ''' </summary>
    Public Shared ngaygio As Date = Date.Now
    Public run As Boolean = False
    Dim phongtrong = "Sẵn sàng : "
    Dim phongcokhach = "Có khách : "
    Dim phongdangdon = "Đang dọn : "

    Dim khachrangoai = "Khách ra ngoài : "
    Dim phongdangsua = "Đang sửa : "
    Dim phongchuadon = "Bẩn : "

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub reset_panel()
        ' The rebuild must finish before the tab switching and addfillter, which work on the newly
        ' created tabs and tiles.
        addpanel() ' reset lại panel chứa item
        ' Moving to the next tab and back leaves the same tab selected but still puts the control
        ' through a selection change.
        tabview.SelectNextTab()
        tabview.SelectPreviousTab()
        addfillter() ' sắp xếp lại vị trí các item
    End Sub
    Public Sub addpanel()
        resettrangthaiphong()
        tabview.Tabs.Clear()
        Application.DoEvents()
        ' Ordering by theloai first keeps the rows for each theloai together. The grouping loop
        ' below depends on this, because it opens a new tab whenever theloai changes.
        Dim sql As String = " order by loai_phong.theloai ASC"
        ' Each sort button's Tag selects the direction: 1 appends ascending, -1 appends
        ' descending, and any other value appends nothing. For example, if only
        ' sapxeptheokhuvuc.Tag is -1, the result is " order by loai_phong.theloai ASC ,
        ' phong.makhuvuc DESC, phong.ma_phong ASC".
        Dim tedit As Boolean = ((sapxeptheophong.Tag = 1))
        If tedit Then sql += ", phong.ma_phong ASC"
        tedit = ((sapxeptheophong.Tag = -1))
        If tedit Then sql += " , phong.ma_phong DESC"

        tedit = ((sapxeptheoloaiphong.Tag = 1))
        If tedit Then sql += ", phong.ma_loai_phong ASC, phong.ma_phong ASC"
        tedit = ((sapxeptheoloaiphong.Tag = -1))
        If tedit Then sql += ", phong.ma_loai_phong DESC, phong.ma_phong ASC"

        tedit = ((sapxeptheokhuvuc.Tag = 1))
        If tedit Then sql += " , phong.makhuvuc ASC, phong.ma_phong ASC"
        tedit = ((sapxeptheokhuvuc.Tag = -1))
        If tedit Then sql += " , phong.makhuvuc DESC, phong.ma_phong ASC"

        tedit = ((sapxeptheotinhtrang.Tag = 1))
        If tedit Then sql += " , phong.trang_thai ASC, phong.ma_phong ASC"
        tedit = ((sapxeptheotinhtrang.Tag = -1))
        If tedit Then sql += " , phong.trang_thai DESC, phong.ma_phong ASC"

        Dim tbphong = ttphong.filltb(sql)
        Dim cur_theloai As Integer = -1
        Dim cur_loai As Integer = -1

        Dim itemp As DevComponents.DotNetBar.Metro.MetroTilePanel
        Dim tabmetro As DevComponents.DotNetBar.SuperTabControlPanel
        For i As Integer = 0 To tbphong.Rows.Count - 1
            Dim ttphong As New ttphong(i, tbphong)

            ' The last digit of theloai picks a character of the license string. For example,
            ' theloai 23 checks the character at index 3.
            If kiemtramodule(ttphong.lp.theloai Mod 10) = True Then

                If ttphong.lp.theloai <> cur_theloai Then ' đang xét phòng thuộc loại phòng mới
                    cur_theloai = ttphong.lp.theloai
                    ' Resetting to -1 lets the first row in the new tab start a separator line
                    ' whenever a grouping sort is active.
                    cur_loai = -1

                    itemp = New DevComponents.DotNetBar.Metro.MetroTilePanel
                    itemp.SuspendLayout()
                    itemp.BackColor = System.Drawing.Color.Black
                    itemp.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(203, 66, 65, 66)
                    itemp.BackgroundStyle.Class = "MetroTilePanel"
                    itemp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
                    itemp.ContainerControlProcessDialogKey = True
                    itemp.EnableDragDrop = True
                    itemp.ItemSpacing = 4
                    itemp.ItemTemplate = MetroTileItem1
                    itemp.MultiLine = True ' hiển thị nhiều dòng
                    itemp.Name = "MetroPanel"
                    itemp.ShowShortcutKeysInToolTips = True

                    'tạo new tab mới
                    Dim newtab As DevComponents.DotNetBar.SuperTabItem
                    ' The tab's Tag holds theloai so that the search below can find the tab again.
                    newtab = tabview.CreateTab(ttphong.tentheloai)

                    newtab.Tag = cur_theloai
                    tabview.Tabs.Add(newtab)

                    tabmetro = New DevComponents.DotNetBar.SuperTabControlPanel


                    newtab.AttachedControl.Controls.Add(tabmetro)
                    tabmetro.Controls.Add(itemp)
                    tabmetro.Dock = DockStyle.Fill
                    itemp.Dock = DockStyle.Fill


                End If

                ' TÌM TAB CÓ LOẠI PHÒNG CẦN THÊM VÀO
                For i1 As Integer = 0 To tabview.Tabs.Count - 1
                    Dim xtab As DevComponents.DotNetBar.SuperTabItem = tabview.Tabs(i1)
                    If xtab.Tag = cur_theloai Then
                        xtab.Refresh()
                        Dim tabpanel As DevComponents.DotNetBar.SuperTabControlPanel = xtab.AttachedControl
                        tabpanel.Refresh()
                        Dim tpanel As DevComponents.DotNetBar.Metro.MetroTilePanel = tabpanel.Controls.Find("MetroPanel", True).First

                        ' cur_loai holds the previous group key. With one grouping sort active, a
                        ' separator is added each time that key changes.
                        If sapxeptheokhuvuc.Tag <> 0 Then
                            If ttphong.p.makhuvuc <> cur_loai Then
                                cur_loai = ttphong.p.makhuvuc
                                Call panel_add_line(tpanel, ttphong.tenkhuvuc)
                            End If
                        End If
                        If sapxeptheoloaiphong.Tag <> 0 Then
                            If ttphong.p.maloaiphong <> cur_loai Then
                                cur_loai = ttphong.p.maloaiphong
                                Call panel_add_line(tpanel, ttphong.lp.tenloaiphong)
                            End If
                        End If

                        If sapxeptheotinhtrang.Tag <> 0 Then
                            If ttphong.p.trangthai <> cur_loai Then
                                cur_loai = ttphong.p.trangthai
                                Call panel_add_line(tpanel, ttphong.trangthaiphong)
                            End If
                        End If

                        Dim newitem As New DevComponents.DotNetBar.Metro.MetroTileItem
                        newitem.CheckBehavior = DevComponents.DotNetBar.Metro.eMetroTileCheckBehavior.RightMouseButtonClick
                        newitem.SymbolColor = System.Drawing.Color.Empty
                        newitem.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
                        newitem.TitleTextFont = New System.Drawing.Font("MS Reference Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                        newitem.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default


                        newitem.CanCustomize = False
                        newitem.Name = ttphong.p.maphong
                        ' Packs two values into one number. For example, trangthai 2 and theloai
                        ' 13 give 213. The parts can only be told apart while theloai stays below
                        ' 100.
                        newitem.Tag = (ttphong.p.trangthai * 100) + ttphong.lp.theloai
                        ' Uses the same packing as the Tag. For example, maloaiphong 5 and
                        ' makhuvuc 3 give 503.
                        newitem.Description = (ttphong.p.maloaiphong * 100) + ttphong.p.makhuvuc
                        changetrangthaiphong_new(ttphong.p.trangthai)
                        AddHandler newitem.MouseDown, AddressOf item_Mousedown
                        AddHandler newitem.MouseUp, AddressOf item_mouseup
                        AddHandler newitem.DoubleClick, AddressOf item_doubleclick
                        tpanel.Items.Add(newitem)

                        update_item_new(newitem, ttphong)
                        tpanel.ResumeLayout()
                        Application.DoEvents()
                    End If
                Next

            End If
            ' The progress advances for every row, including rows skipped by the module check. For
            ' example, row 1 of 3 gives 33.33, which is stored as 33. An empty table never enters
            ' the loop, so no division by zero occurs.
            CircularProgress1.Value = ((i + 1) * 100) / tbphong.Rows.Count
            Application.DoEvents()
        Next

        ' The tab strip is shown only when there is more than one tab.
        If tabview.Tabs.Count > 1 Then
            tabview.TabsVisible = True
        Else
            tabview.TabsVisible = False
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the character at index theloai of loaiquanly converts to the number
    ''' 1. An index past the end of the string, a non-numeric character, or a Nothing string raises
    ''' an exception, which is caught, so the result is False.
    ''' </summary>
    Function kiemtramodule(ByVal theloai As Integer) As Boolean
        Dim rs As Boolean = False
        Try
            If CDbl(license.lic.loaiquanly.Substring(theloai, 1)) = 1 Then
                rs = True
            End If
        Catch ex As Exception
        End Try
        Return rs
    End Function

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Private WithEvents btnreadcard As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnxoathe As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Rbbota As DevComponents.DotNetBar.RibbonBar
    Private WithEvents btnota As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuThiếtBịPhụToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents Rbbthietbiphu As DevComponents.DotNetBar.RibbonBar
    Private WithEvents btnthietbiphu As DevComponents.DotNetBar.ButtonItem

End Class
