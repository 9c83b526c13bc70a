' Stands in for DevComponents DotNetBar: the tab controls (SuperTabStrip, SuperTabControl,
' SuperTabItem, SuperTabControlPanel). A painted strip of tab headers; picking a tab shows the
' panel attached to it and raises SelectedTabChanged.
Imports System.ComponentModel

Namespace DotNetBar

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal oldValue As BaseItem, ByVal newValue As BaseItem)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property OldValue As BaseItem
        Public ReadOnly Property NewValue As BaseItem
    End Class

    ''' <summary>The close box of a tab strip (look only).</summary>
    Public Class SuperTabCloseBox
        Inherits BaseItem
    End Class

    ''' <summary>The menu box of a tab strip (look only).</summary>
    Public Class SuperTabMenuBox
        Inherits BaseItem
    End Class

    ''' <summary>The box of system buttons at the end of a tab strip (look only).</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem

        Public ReadOnly Property CloseBox As New SuperTabCloseBox()
        Public ReadOnly Property MenuBox As New SuperTabMenuBox()
    End Class

    ''' <summary>One tab: its caption and the control shown while it is selected.</summary>
    Public Class SuperTabItem
        Inherits BaseItem

        Private _attached As Control
        Friend Owner As SuperTabStrip

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(ByVal value As Control)
                _attached = value
                Dim p As SuperTabControlPanel = TryCast(value, SuperTabControlPanel)
                If p IsNot Nothing AndAlso p.TabItem IsNot Me Then p.TabItem = Me
                If Owner IsNot Nothing Then Owner.SyncAttached()
            End Set
        End Property

        Public Property Image As Image

        Public Sub New()
            AddHandler ItemChanged, Sub(s, e)
                                        If Owner IsNot Nothing Then Owner.OnTabChanged(Me)
                                    End Sub
        End Sub

        ''' <summary>True while the tab is the selected one of its strip.</summary>
        Public ReadOnly Property IsSelected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
        End Property

    End Class

    ''' <summary>The panel that holds the controls of one tab.</summary>
    Public Class SuperTabControlPanel
        Inherits Panel

        Private _tabItem As SuperTabItem

        Public Property TabItem As SuperTabItem
            Get
                Return _tabItem
            End Get
            Set(ByVal value As SuperTabItem)
                _tabItem = value
                If value IsNot Nothing AndAlso value.AttachedControl IsNot Me Then value.AttachedControl = Me
            End Set
        End Property

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    ''' <summary>A strip of tab headers. Clicking a header selects its tab.</summary>
    Public Class SuperTabStrip
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tabs As New SubItemsCollection(Nothing)
        Private _selected As SuperTabItem
        Private _pendingIndex As Integer = -1
        Private _initializing As Integer
        Private _tabFont As Font
        Private _selectedTabFont As Font
        Private _layoutType As eSuperTabLayoutType = eSuperTabLayoutType.SingleLine
        Private _hSpacing As Integer = 0
        Private _vSpacing As Integer = 0
        Private ReadOnly _rects As New Dictionary(Of SuperTabItem, Rectangle)
        Private _neededHeight As Integer = 26

        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            AddHandler _tabs.CollectionChanged, Sub(s, e) OnTabsChanged()
            Height = 26
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _tabs
            End Get
        End Property

        Public ReadOnly Property ControlBox As New SuperTabControlBox()
        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property AutoSelectAttachedControl As Boolean = True
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabCloseButtonHot As Image
        Public Property TabAlignment As eTabStripAlignment

        ''' <summary>Height the strip needs to show all its rows of tabs.</summary>
        Friend ReadOnly Property NeededHeight As Integer
            Get
                Return _neededHeight
            End Get
        End Property

        Friend Event NeededHeightChanged As EventHandler

        Public Property TabFont As Font
            Get
                Return If(_tabFont, Font)
            End Get
            Set(ByVal value As Font)
                _tabFont = value
                RelayoutTabs()
            End Set
        End Property

        Public Property SelectedTabFont As Font
            Get
                Return If(_selectedTabFont, TabFont)
            End Get
            Set(ByVal value As Font)
                _selectedTabFont = value
                RelayoutTabs()
            End Set
        End Property

        Public Property TabLayoutType As eSuperTabLayoutType
            Get
                Return _layoutType
            End Get
            Set(ByVal value As eSuperTabLayoutType)
                _layoutType = value
                RelayoutTabs()
            End Set
        End Property

        Public Property TabHorizontalSpacing As Integer
            Get
                Return _hSpacing
            End Get
            Set(ByVal value As Integer)
                _hSpacing = value
                RelayoutTabs()
            End Set
        End Property

        Public Property TabVerticalSpacing As Integer
            Get
                Return _vSpacing
            End Get
            Set(ByVal value As Integer)
                _vSpacing = value
                RelayoutTabs()
            End Set
        End Property

        Public Property SelectedTab As SuperTabItem
            Get
                Return _selected
            End Get
            Set(ByVal value As SuperTabItem)
                SelectTab(value, True)
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                If _selected Is Nothing Then Return _pendingIndex
                Return _tabs.IndexOf(_selected)
            End Get
            Set(ByVal value As Integer)
                If _initializing > 0 OrElse value < 0 OrElse value >= _tabs.Count Then
                    _pendingIndex = value
                    If _initializing = 0 AndAlso value >= 0 AndAlso value < _tabs.Count Then SelectTab(TryCast(_tabs(value), SuperTabItem), True)
                Else
                    SelectTab(TryCast(_tabs(value), SuperTabItem), True)
                End If
            End Set
        End Property

        ''' <summary>Selects the next visible tab; False when there is none.</summary>
        Public Function SelectNextTab() As Boolean
            Dim i As Integer = _tabs.IndexOf(_selected)
            For j As Integer = i + 1 To _tabs.Count - 1
                Dim t As SuperTabItem = TryCast(_tabs(j), SuperTabItem)
                If t IsNot Nothing AndAlso t.Visible Then
                    SelectTab(t, True)
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>Selects the previous visible tab; False when there is none.</summary>
        Public Function SelectPreviousTab() As Boolean
            Dim i As Integer = _tabs.IndexOf(_selected)
            If i < 0 Then i = _tabs.Count
            For j As Integer = i - 1 To 0 Step -1
                Dim t As SuperTabItem = TryCast(_tabs(j), SuperTabItem)
                If t IsNot Nothing AndAlso t.Visible Then
                    SelectTab(t, True)
                    Return True
                End If
            Next
            Return False
        End Function

        Friend Sub SelectTab(ByVal tab As SuperTabItem, ByVal raise As Boolean)
            If tab Is _selected Then Return
            If tab IsNot Nothing AndAlso Not _tabs.Contains(tab) Then Return
            Dim old As SuperTabItem = _selected
            _selected = tab
            If tab IsNot Nothing Then _pendingIndex = -1
            SyncAttached()
            RelayoutTabs()
            If raise AndAlso _initializing = 0 Then
                RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(old, tab))
            End If
        End Sub

        Private _changing As Boolean

        Private Sub OnTabsChanged()
            If _changing Then Return
            ' A tab added twice (CreateTab adds it, and the caller may add it again) is kept once.
            _changing = True
            Try
                For i As Integer = _tabs.Count - 1 To 1 Step -1
                    If _tabs.IndexOf(_tabs(i)) < i Then _tabs.RemoveAt(i)
                Next
            Finally
                _changing = False
            End Try
            For Each it As BaseItem In _tabs
                Dim t As SuperTabItem = TryCast(it, SuperTabItem)
                If t IsNot Nothing Then t.Owner = Me
            Next
            If _selected IsNot Nothing AndAlso Not _tabs.Contains(_selected) Then _selected = Nothing
            If _selected Is Nothing Then AutoSelect()
            SyncAttached()
            RelayoutTabs()
        End Sub

        ''' <summary>Picks the tab chosen by SelectedTabIndex, else the first visible one, silently.</summary>
        Private Sub AutoSelect()
            Dim pick As SuperTabItem = Nothing
            If _pendingIndex >= 0 AndAlso _pendingIndex < _tabs.Count Then
                pick = TryCast(_tabs(_pendingIndex), SuperTabItem)
            ElseIf _pendingIndex >= _tabs.Count Then
                Return
            End If
            If pick Is Nothing Then
                For Each it As BaseItem In _tabs
                    If it.Visible AndAlso TypeOf it Is SuperTabItem Then
                        pick = DirectCast(it, SuperTabItem)
                        Exit For
                    End If
                Next
            End If
            If pick IsNot Nothing Then
                _selected = pick
                If _pendingIndex = _tabs.IndexOf(pick) Then _pendingIndex = -1
            End If
        End Sub

        Friend Sub OnTabChanged(ByVal tab As SuperTabItem)
            If tab Is _selected AndAlso Not tab.Visible AndAlso _initializing = 0 Then
                If Not SelectNextTab() Then SelectPreviousTab()
            End If
            RelayoutTabs()
        End Sub

        ''' <summary>Shows the selected tab's control and hides the others.</summary>
        Friend Sub SyncAttached()
            If Not AutoSelectAttachedControl Then Return
            For Each it As BaseItem In _tabs
                Dim t As SuperTabItem = TryCast(it, SuperTabItem)
                If t Is Nothing OrElse t.AttachedControl Is Nothing Then Continue For
                If t IsNot _selected Then t.AttachedControl.Visible = False
            Next
            If _selected IsNot Nothing AndAlso _selected.AttachedControl IsNot Nothing Then
                _selected.AttachedControl.Visible = True
                _selected.AttachedControl.BringToFront()
            End If
        End Sub

        Friend Sub RelayoutTabs()
            _rects.Clear()
            Dim w As Integer = Math.Max(Width, 60)
            Dim x As Integer = 2
            Dim y As Integer = 2
            Dim rowH As Integer = 0
            For Each it As BaseItem In _tabs
                Dim t As SuperTabItem = TryCast(it, SuperTabItem)
                If t Is Nothing OrElse Not t.Visible Then Continue For
                Dim f As Font = If(t Is _selected, SelectedTabFont, TabFont)
                Dim sz As Size = TextRenderer.MeasureText(If(t.Text, ""), f)
                Dim tw As Integer = sz.Width + 12 + 2 * _hSpacing
                Dim th As Integer = sz.Height + 6 + 2 * _vSpacing
                If _layoutType = eSuperTabLayoutType.MultiLine AndAlso x > 2 AndAlso x + tw > w - 2 Then
                    x = 2
                    y += rowH + 2
                    rowH = 0
                End If
                _rects(t) = New Rectangle(x, y, tw, th)
                x += tw + 2
                rowH = Math.Max(rowH, th)
            Next
            If rowH = 0 Then rowH = TabFont.Height + 6 + 2 * _vSpacing
            Dim needed As Integer = y + rowH + 2
            ' Tabs of one row share its height.
            For Each k As SuperTabItem In New List(Of SuperTabItem)(_rects.Keys)
                Dim r As Rectangle = _rects(k)
                _rects(k) = New Rectangle(r.X, r.Y, r.Width, Math.Max(r.Height, RowHeight(r.Y)))
            Next
            If needed <> _neededHeight Then
                _neededHeight = needed
                If Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom OrElse Dock = DockStyle.None Then Height = needed
                RaiseEvent NeededHeightChanged(Me, EventArgs.Empty)
            End If
            Invalidate()
        End Sub

        Private Function RowHeight(ByVal y As Integer) As Integer
            Dim h As Integer = 0
            For Each r As Rectangle In _rects.Values
                If r.Y = y Then h = Math.Max(h, r.Height)
            Next
            Return h
        End Function

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            If _layoutType = eSuperTabLayoutType.MultiLine Then RelayoutTabs()
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            RelayoutTabs()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(SystemColors.Control)
            Using line As New Pen(SystemColors.ControlDark)
                g.DrawLine(line, 0, Height - 1, Width, Height - 1)
                For Each kv As KeyValuePair(Of SuperTabItem, Rectangle) In _rects
                    Dim sel As Boolean = kv.Key Is _selected
                    Dim r As Rectangle = kv.Value
                    Using br As New SolidBrush(If(sel, SystemColors.Window, SystemColors.ControlLight))
                        g.FillRectangle(br, r)
                    End Using
                    g.DrawRectangle(line, r)
                    Dim f As Font = If(sel, SelectedTabFont, TabFont)
                    TextRenderer.DrawText(g, If(kv.Key.Text, ""), f, r, If(kv.Key.Enabled, SystemColors.ControlText, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
                Next
                If MenuBoxShown() Then
                    Dim mb As Rectangle = MenuBoxRect()
                    g.FillRectangle(SystemBrushes.ControlLight, mb)
                    g.DrawRectangle(line, mb)
                    TextRenderer.DrawText(g, ChrW(&H25BC), Font, mb, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
                End If
            End Using
        End Sub

        ''' <summary>The menu box at the end of a single-line strip whose tabs run past its width: it lists
        ''' every visible tab, and picking one selects it.</summary>
        Private Function MenuBoxShown() As Boolean
            If _layoutType = eSuperTabLayoutType.MultiLine Then Return False
            For Each r As Rectangle In _rects.Values
                If r.Right > Width - 2 Then Return True
            Next
            Return False
        End Function

        Private Function MenuBoxRect() As Rectangle
            Return New Rectangle(Width - 20, 2, 18, Math.Max(10, Height - 5))
        End Function

        Private Sub ShowTabMenu()
            Dim m As New ContextMenuStrip()
            For Each it As BaseItem In _tabs
                Dim t As SuperTabItem = TryCast(it, SuperTabItem)
                If t Is Nothing OrElse Not t.Visible Then Continue For
                Dim mi As New ToolStripMenuItem(If(t.Text, ""))
                mi.Checked = t Is _selected
                mi.Enabled = t.Enabled
                AddHandler mi.Click, Sub(s, e) SelectTab(t, True)
                m.Items.Add(mi)
            Next
            m.Show(Me, New Point(Width - m.PreferredSize.Width, Height))
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            If MenuBoxShown() AndAlso MenuBoxRect().Contains(e.Location) Then
                ShowTabMenu()
                Return
            End If
            For Each kv As KeyValuePair(Of SuperTabItem, Rectangle) In _rects
                If kv.Value.Contains(e.Location) AndAlso kv.Key.Enabled Then
                    SelectTab(kv.Key, True)
                    Exit For
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initializing > 0 Then _initializing -= 1
            If _initializing = 0 Then
                If _pendingIndex >= 0 AndAlso _pendingIndex < _tabs.Count Then
                    _selected = TryCast(_tabs(_pendingIndex), SuperTabItem)
                    _pendingIndex = -1
                End If
                If _selected Is Nothing Then AutoSelect()
                SyncAttached()
                RelayoutTabs()
            End If
        End Sub
    End Class

    ''' <summary>A tab strip with the panels of its tabs below it.</summary>
    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents _strip As New SuperTabStrip()
        Private _tabsVisible As Boolean = True

        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)

        Public Sub New()
            _strip.AutoSelectAttachedControl = True
            _strip.Location = New Point(0, 0)
            Controls.Add(_strip)
        End Sub

        Public ReadOnly Property TabStrip As SuperTabStrip
            Get
                Return _strip
            End Get
        End Property

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _strip.Tabs
            End Get
        End Property

        Public ReadOnly Property ControlBox As SuperTabControlBox
            Get
                Return _strip.ControlBox
            End Get
        End Property

        Public Property SelectedTab As SuperTabItem
            Get
                Return _strip.SelectedTab
            End Get
            Set(ByVal value As SuperTabItem)
                _strip.SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return _strip.SelectedTabIndex
            End Get
            Set(ByVal value As Integer)
                _strip.SelectedTabIndex = value
            End Set
        End Property

        Public Property TabFont As Font
            Get
                Return _strip.TabFont
            End Get
            Set(ByVal value As Font)
                _strip.TabFont = value
            End Set
        End Property

        Public Property SelectedTabFont As Font
            Get
                Return _strip.SelectedTabFont
            End Get
            Set(ByVal value As Font)
                _strip.SelectedTabFont = value
            End Set
        End Property

        Public Property TabLayoutType As eSuperTabLayoutType
            Get
                Return _strip.TabLayoutType
            End Get
            Set(ByVal value As eSuperTabLayoutType)
                _strip.TabLayoutType = value
            End Set
        End Property

        Public Property TabHorizontalSpacing As Integer
            Get
                Return _strip.TabHorizontalSpacing
            End Get
            Set(ByVal value As Integer)
                _strip.TabHorizontalSpacing = value
            End Set
        End Property

        Public Property TabVerticalSpacing As Integer
            Get
                Return _strip.TabVerticalSpacing
            End Get
            Set(ByVal value As Integer)
                _strip.TabVerticalSpacing = value
            End Set
        End Property

        Public Property TabAlignment As eTabStripAlignment
            Get
                Return _strip.TabAlignment
            End Get
            Set(ByVal value As eTabStripAlignment)
                _strip.TabAlignment = value
            End Set
        End Property

        Public Property ReorderTabsEnabled As Boolean
            Get
                Return _strip.ReorderTabsEnabled
            End Get
            Set(ByVal value As Boolean)
                _strip.ReorderTabsEnabled = value
            End Set
        End Property

        Public Property ContainerControlProcessDialogKey As Boolean

        ''' <summary>Selects the next visible tab; False when there is none.</summary>
        Public Function SelectNextTab() As Boolean
            Return _strip.SelectNextTab()
        End Function

        ''' <summary>Selects the previous visible tab; False when there is none.</summary>
        Public Function SelectPreviousTab() As Boolean
            Return _strip.SelectPreviousTab()
        End Function

        ''' <summary>Shows or hides the row of tab headers.</summary>
        Public Property TabsVisible As Boolean
            Get
                Return _tabsVisible
            End Get
            Set(ByVal value As Boolean)
                _tabsVisible = value
                _strip.Visible = value
                PerformLayout()
            End Set
        End Property

        ''' <summary>Adds a new tab with its own panel and returns it.</summary>
        Public Function CreateTab(ByVal text As String) As SuperTabItem
            Dim tab As New SuperTabItem()
            tab.Text = text
            Dim panel As New SuperTabControlPanel()
            Controls.Add(panel)
            tab.AttachedControl = panel
            _strip.Tabs.Add(tab)
            Return tab
        End Function

        Private Sub _strip_SelectedTabChanged(ByVal sender As Object, ByVal e As SuperTabStripSelectedTabChangedEventArgs) Handles _strip.SelectedTabChanged
            RaiseEvent SelectedTabChanged(Me, e)
        End Sub

        Private Sub _strip_NeededHeightChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _strip.NeededHeightChanged, _strip.VisibleChanged
            PerformLayout()
        End Sub

        ''' <summary>The area below the tab headers, where the tab panels are docked.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = ClientRectangle
                Dim top As Integer = If(_strip IsNot Nothing AndAlso _strip.Visible AndAlso _tabsVisible, _strip.NeededHeight, 0)
                Return New Rectangle(r.X + Padding.Left, r.Y + top + Padding.Top, Math.Max(0, r.Width - Padding.Horizontal), Math.Max(0, r.Height - top - Padding.Vertical))
            End Get
        End Property

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            If _strip IsNot Nothing Then
                _strip.SetBounds(0, 0, ClientSize.Width, _strip.NeededHeight)
            End If
            MyBase.OnLayout(levent)
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            _strip.SyncAttached()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _strip.BeginInit()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _strip.EndInit()
            PerformLayout()
        End Sub
    End Class

End Namespace
