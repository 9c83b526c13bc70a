' Refreshes the tiles on every tab of tabview after data or display settings change. Each tab's
' attached panel is searched recursively for a control named MetroPanel, and its MetroTileItem
' entries are walked. Each tile's Name holds the key passed to ttphong or phong, and its Tag packs
' two numbers, Tag Mod 100 and Tag \ 100, which feed itemimage and itemsize. Several methods skip
' tiles marked -1. After a tab's tiles change, RecalcLayout is called so the panel lays them out
' again.
Option Compare Text

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro

Partial Public Class frmMAIN
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub update_panel()
        Dim tb As DataTable
        ' When DBtype is 0, only rows whose trang_thai Mod 10 is 1, 3 or 4 are fetched; otherwise
        ' no filter text is passed. Either way the table is read once here and shared by every
        ' tile update below.
        If db.DBtype = 0 Then
            tb = ttphong.filltb(" where phong.trang_thai mod 10 = 3 or (( phong.trang_thai mod 10 = 1 or phong.trang_thai mod 10 = 4 ))  ")
        Else
            tb = ttphong.filltb("")
        End If
        For i As Integer = 0 To tabview.Tabs.Count - 1
            Dim tabnext As SuperTabItem = tabview.Tabs.Item(i)
            Dim panel As SuperTabControlPanel = tabnext.AttachedControl
            Dim metropanel As MetroTilePanel = panel.Controls.Find("MetroPanel", True).First
            If setting.giaodien <> 2 Then
                For Each citem As MetroTileItem In metropanel.Items
                    If db.DBtype = 0 Then
                        ' With DBtype 0, tiles whose hundreds part is 0, 5 or 6, or whose Tag is
                        ' -1, are left alone. For example, Tag 512 gives 512 \ 100 = 5 and is
                        ' skipped, while Tag 312 gives 3 and is refreshed.
                        If Not citem.Tag \ 100 = 0 And Not citem.Tag \ 100 = 6 And Not citem.Tag \ 100 = 5 And Not citem.Tag = -1 Then
                            Update_item(citem, tb)
                        End If
                    Else
                        Update_item(citem, tb)
                    End If
                Next
            Else
                For Each citem As MetroTileItem In metropanel.Items
                    If db.DBtype = 0 Then
                        ' Integer division binds tighter than Mod, so this reads (Tag \ 100) Mod
                        ' 10. Tag 1305 gives 13 Mod 10 = 3 and is refreshed.
                        If citem.Tag \ 100 Mod 10 = 3 Then
                            Update_item(citem, tb)
                        End If
                    Else
                        Update_item(citem, tb)
                    End If
                Next
            End If
            metropanel.RecalcLayout()
        Next
        ' The shared table is dropped and a collection is forced only after all tabs are done.
        tb = Nothing
        GC.Collect()

    End Sub

    ''' <summary>
    ''' Refreshes every tile on any tab whose Name equals the given key. Name is compared with the
    ''' integer, so a tile named "12" matches 12.
    ''' </summary>
    Sub update_item_new(ByVal maphong As Integer)

        For i As Integer = 0 To tabview.Tabs.Count - 1
            Dim tabnext As SuperTabItem = tabview.Tabs.Item(i)
            Dim panel As SuperTabControlPanel = tabnext.AttachedControl
            Dim metropanel As MetroTilePanel = panel.Controls.Find("MetroPanel", True).First
            For Each citem As MetroTileItem In metropanel.Items
                If citem.Name = maphong Then update_item_new(citem)
            Next
        Next

    End Sub

    Sub update_item_new(ByRef item As MetroTileItem)
        If item.Name = -1 Then Exit Sub
        Dim ttp As New ttphong(item.Name)
        ttp.p.getdatphong()
        ' When datphong is set, the image switches to itemimage with 7 in place of the Tag's
        ' hundreds part. Otherwise only the tooltip is cleared and the image stays as it was
        ' before Update_item runs.
        If ttp.p.datphong Then
            item.Image = itemimage(item.Tag Mod 100, 7)
            item.Tooltip = ttp.p.thongtindatphong
        Else
            item.Tooltip = ""
        End If
        Update_item(item, ttp)
    End Sub

    ''' <summary>
    ''' Same as the previous overload, but it reuses the ttphong supplied by the caller instead of
    ''' building one from the tile's Name.
    ''' </summary>
    Sub update_item_new(ByRef item As MetroTileItem, ByVal ttp As ttphong)
        If item.Name = -1 Then Exit Sub
        ttp.p.getdatphong()
        If ttp.p.datphong Then
            item.Image = itemimage(item.Tag Mod 100, 7)
            item.Tooltip = ttp.p.thongtindatphong
        Else
            item.Tooltip = ""
        End If
        Update_item(item, ttp)
    End Sub

    Sub update_item_datphong(ByVal maphong As Integer)
        Dim ttp As New ttphong(maphong)
        ttp.p.getdatphong()
        For i As Integer = 0 To tabview.Tabs.Count - 1
            Dim tabnext As SuperTabItem = tabview.Tabs.Item(i)
            ' Only tabs whose Tag equals ttp.lp.theloai are searched, so a matching tile on any
            ' other tab is not updated.
            If tabnext.Tag = ttp.lp.theloai Then

                Dim panel As SuperTabControlPanel = tabnext.AttachedControl
                Dim metropanel As MetroTilePanel = panel.Controls.Find("MetroPanel", True).First

                For Each citem As MetroTileItem In metropanel.Items
                    If citem.Name = maphong Then
                        If ttp.p.datphong Then
                            citem.Tooltip = ttp.p.thongtindatphong
                            citem.Image = itemimage(citem.Tag Mod 100, 7)
                        Else
                            ' Unlike update_item_new, the case without datphong restores the
                            ' Tag-based image. For example, Tag 305 gives itemimage(5, 3).
                            citem.Tooltip = ""
                            citem.Image = itemimage(citem.Tag Mod 100, citem.Tag \ 100)
                        End If
                    End If
                Next
                metropanel.RecalcLayout()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Re-reads datphong for every tile on all tabs whose Tag is not -1, building a fresh phong
    ''' from each tile's Name, and sets the image and tooltip the same way as the keyed overload.
    ''' </summary>
    Sub update_item_datphong()
        For i As Integer = 0 To tabview.Tabs.Count - 1
            Dim tabnext As SuperTabItem = tabview.Tabs.Item(i)
            Dim panel As SuperTabControlPanel = tabnext.AttachedControl
            Dim metropanel As MetroTilePanel = panel.Controls.Find("MetroPanel", True).First
            Dim lp As loaiphong
            Dim p As phong

            For Each citem As MetroTileItem In metropanel.Items

                If citem.Tag <> -1 Then

                    p = New phong(citem.Name)
                    lp = New loaiphong(p.maloaiphong)
                    p.getdatphong()
                    If p.datphong Then
                        citem.Image = itemimage(citem.Tag Mod 100, 7)
                        citem.Tooltip = p.thongtindatphong

                    Else
                        citem.Tooltip = ""
                        citem.Image = itemimage(citem.Tag Mod 100, citem.Tag \ 100)
                    End If
                End If

            Next
            metropanel.RecalcLayout()
        Next

    End Sub

    Private Sub update_size()
        ' Resizing is skipped while CircularProgress1 shows a nonzero value.
        If Not CircularProgress1.Value() = 0 Then Exit Sub
        For i As Integer = 0 To tabview.Tabs.Count - 1
            Dim tabnext As SuperTabItem = tabview.Tabs.Item(i)
            Dim panel As SuperTabControlPanel = tabnext.AttachedControl
            Dim metropanel As MetroTilePanel = panel.Controls.Find("MetroPanel", True).First
            For Each citem As MetroTileItem In metropanel.Items
                If Not citem.Name = -1 Then
                    ' Size comes from the Tag's two parts plus the slider value. For example, Tag
                    ' 305 with slider 2 calls itemsize(5, 3, 2).
                    citem.TileSize = itemsize(citem.Tag Mod 100, citem.Tag \ 100, SliderItem1.Value)
                End If
            Next
            metropanel.RecalcLayout()
        Next
    End Sub

    ''' <summary>
    ''' Builds a ttphong from the tile's Name, hands it to the two-argument update_item, then
    ''' releases it and forces a collection.
    ''' </summary>
    Sub update_item(ByRef item As MetroTileItem)
        If item.Name = -1 Then Exit Sub
        Dim p As New ttphong(item.Name)
        update_item(item, p)
        p = Nothing
        GC.Collect()
    End Sub

End Class
