' Stands in for DevComponents DotNetBar: the bar items (ButtonItem, LabelItem, ItemContainer,
' ControlContainerItem, GalleryContainer, SliderItem, SwitchButtonItem) and the item hosts
' (ItemPanel, the item collection). Each item shows itself through a plain Windows Forms control.
Imports System.ComponentModel

Namespace DotNetBar

    Partial Public Class BaseItem

        Private _view As Control
        Private _viewHooked As Boolean

        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Event MouseMove As MouseEventHandler

        Public Property Description As String = ""
        Public Property CanCustomize As Boolean = True
        Public Property Stretch As Boolean
        Public Property AccessibleRole As AccessibleRole
        Public Property Cursor As Cursor

        Protected Sub RaiseDoubleClick(ByVal e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Protected Sub RaiseMouseDown(ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Protected Sub RaiseMouseUp(ByVal e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub

        Protected Sub RaiseMouseMove(ByVal e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub

        ''' <summary>The control that shows the item inside its host (made on first use).</summary>
        Friend Function GetView() As Control
            If _view Is Nothing OrElse _view.IsDisposed Then
                _view = CreateView()
                If _view Is Nothing Then Return Nothing
                AddHandler _view.MouseDown, Sub(s, e) OnViewMouseDown(e)
                AddHandler _view.MouseUp, Sub(s, e) OnViewMouseUp(e)
                AddHandler _view.MouseMove, Sub(s, e) RaiseEvent MouseMove(Me, e)
                AddHandler _view.DoubleClick, Sub(s, e) OnViewDoubleClick(e)
                AddHandler _view.Click, Sub(s, e) OnViewClick()
                If Not _viewHooked Then
                    _viewHooked = True
                    AddHandler Me.ItemChanged, Sub(s, e) UpdateView()
                End If
                UpdateView()
            End If
            Return _view
        End Function

        Protected ReadOnly Property View As Control
            Get
                If _view Is Nothing OrElse _view.IsDisposed Then Return Nothing
                Return _view
            End Get
        End Property

        Protected Overridable Function CreateView() As Control
            Return Nothing
        End Function

        Protected Overridable Sub OnViewClick()
            RaiseClick()
        End Sub

        Protected Overridable Sub OnViewDoubleClick(ByVal e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Protected Overridable Sub OnViewMouseDown(ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Protected Overridable Sub OnViewMouseUp(ByVal e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub

        ''' <summary>Copies the item's state onto its control.</summary>
        Protected Overridable Sub UpdateView()
            Dim v As Control = View
            If v Is Nothing Then Return
            v.Visible = Visible
            v.Enabled = Enabled
            v.Invalidate()
        End Sub

        ''' <summary>The menu entry that shows the item in a drop-down (used for sub-items).</summary>
        Friend Overridable Function CreateMenuItems() As ToolStripItem()
            Dim v As Control = Nothing
            If CreatesViewInMenu Then v = GetView()
            If v Is Nothing Then Return New ToolStripItem() {}
            If v.Parent IsNot Nothing Then v.Parent.Controls.Remove(v)
            Dim host As New ToolStripControlHost(v)
            host.Visible = Visible
            Return New ToolStripItem() {host}
        End Function

        Protected Overridable ReadOnly Property CreatesViewInMenu As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>Builds a drop-down menu of the given items.</summary>
        Friend Shared Function BuildMenu(ByVal items As System.Collections.IEnumerable) As ContextMenuStrip
            Dim menu As New ContextMenuStrip()
            FillMenu(menu.Items, items)
            Return menu
        End Function

        Friend Shared Sub FillMenu(ByVal target As ToolStripItemCollection, ByVal items As System.Collections.IEnumerable)
            For Each it As BaseItem In items
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                target.AddRange(it.CreateMenuItems())
            Next
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _view IsNot Nothing Then
                If _view.Parent IsNot Nothing Then _view.Parent.Controls.Remove(_view)
                _view.Dispose()
                _view = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Arguments of a value change that the handler may cancel.</summary>
    Public Class CancelIntValueEventArgs
        Inherits EventArgs
        Public Property NewValue As Integer
        Public Property Cancel As Boolean
        Public Sub New(ByVal newValue As Integer)
            Me.NewValue = newValue
        End Sub
    End Class

    ''' <summary>A control that lays out a list of items (a bar, a status bar, a tile panel).</summary>
    Public Class ItemPanel
        Inherits FlowLayoutPanel

        Private ReadOnly _items As New SubItemsCollection(Nothing)
        Private _backgroundStyle As New ElementStyle()
        Private _itemSpacing As Integer = 1

        Public Sub New()
            AddHandler _items.CollectionChanged, Sub(s, e) SyncItems()
            WrapContents = True
            AutoScroll = True
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return _backgroundStyle
            End Get
        End Property

        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property EnableDragDrop As Boolean
        Public Property ShowShortcutKeysInToolTips As Boolean
        Public Property Style As eDotNetBarStyle

        Public Property ItemSpacing As Integer
            Get
                Return _itemSpacing
            End Get
            Set(ByVal value As Integer)
                _itemSpacing = value
                SyncItems()
            End Set
        End Property

        Public Property MultiLine As Boolean
            Get
                Return WrapContents
            End Get
            Set(ByVal value As Boolean)
                WrapContents = value
            End Set
        End Property

        ''' <summary>Puts one control per item in the panel, in item order.</summary>
        Protected Overridable Sub SyncItems()
            SuspendLayout()
            Dim wanted As New List(Of Control)
            For Each it As BaseItem In _items
                Dim v As Control = it.GetView()
                If v IsNot Nothing Then
                    v.Margin = New Padding(_itemSpacing \ 2, _itemSpacing \ 2, _itemSpacing - _itemSpacing \ 2, _itemSpacing - _itemSpacing \ 2)
                    wanted.Add(v)
                End If
            Next
            ' Items added at the end (the usual case) only add their controls.
            Dim appended As Boolean = Controls.Count <= wanted.Count
            If appended Then
                For i As Integer = 0 To Controls.Count - 1
                    If Controls(i) IsNot wanted(i) Then
                        appended = False
                        Exit For
                    End If
                Next
            End If
            If appended Then
                For i As Integer = Controls.Count To wanted.Count - 1
                    Controls.Add(wanted(i))
                Next
            Else
                For i As Integer = Controls.Count - 1 To 0 Step -1
                    If Not wanted.Contains(Controls(i)) Then Controls.RemoveAt(i)
                Next
                For i As Integer = 0 To wanted.Count - 1
                    If wanted(i).Parent IsNot Me Then Controls.Add(wanted(i))
                    Controls.SetChildIndex(wanted(i), i)
                Next
            End If
            ResumeLayout(True)
        End Sub

        ''' <summary>Lays the items out again and redraws them.</summary>
        Public Sub RecalcLayout()
            For Each it As BaseItem In _items
                it.Refresh()
            Next
            PerformLayout()
            Invalidate(True)
        End Sub
    End Class

    ''' <summary>A push button item with an image, a caption and an optional drop-down of sub-items.</summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private _image As Image
        Private _icon As Icon
        Private _fixedSize As Size = Size.Empty
        Private _imageFixedSize As Size = Size.Empty
        Private _imagePosition As eImagePosition = eImagePosition.Left
        Private _checked As Boolean
        Private _menu As ContextMenuStrip

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal text As String)
            Me.Name = name
            Me.Text = text
        End Sub

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                UpdateView()
            End Set
        End Property

        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(ByVal value As Icon)
                _icon = value
                UpdateView()
            End Set
        End Property

        Public Property ImageFixedSize As Size
            Get
                Return _imageFixedSize
            End Get
            Set(ByVal value As Size)
                _imageFixedSize = value
                UpdateView()
            End Set
        End Property

        Public Property FixedSize As Size
            Get
                Return _fixedSize
            End Get
            Set(ByVal value As Size)
                _fixedSize = value
                UpdateView()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(ByVal value As eImagePosition)
                _imagePosition = value
                UpdateView()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                _checked = value
                UpdateView()
            End Set
        End Property

        Public Property AutoExpandOnClick As Boolean
        Public Property SplitButton As Boolean
        Public Property ShowSubItems As Boolean = True
        Public Property SubItemsExpandWidth As Integer = 12
        Public Property PopupSide As ePopupSide
        Public Property PopupAnimation As ePopupAnimation
        Public Property PopupWidth As Integer
        Public Property ImageListSizeSelection As eButtonImageListSelection
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property StopPulseOnMouseOver As Boolean
        Public Property EnableMarkup As Boolean = True

        ''' <summary>The image shown: Image, else the icon.</summary>
        Friend Function ShownImage() As Image
            Dim img As Image = _image
            If img Is Nothing AndAlso _icon IsNot Nothing Then img = _icon.ToBitmap()
            If img IsNot Nothing AndAlso Not _imageFixedSize.IsEmpty AndAlso img.Size <> _imageFixedSize Then
                img = New Bitmap(img, _imageFixedSize)
            End If
            Return img
        End Function

        Protected Overrides Function CreateView() As Control
            Dim b As New Button()
            b.FlatStyle = FlatStyle.Flat
            b.FlatAppearance.BorderSize = 0
            b.BackColor = Color.Transparent
            b.UseVisualStyleBackColor = False
            b.AutoSize = True
            b.AutoSizeMode = AutoSizeMode.GrowAndShrink
            Return b
        End Function

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            Dim b As Button = TryCast(View, Button)
            If b Is Nothing Then Return
            Dim caption As String = Text
            If SubItems.Count > 0 AndAlso ShowSubItems Then caption &= " " & ChrW(&H25BE)
            b.Text = caption
            b.Image = ShownImage()
            Select Case _imagePosition
                Case eImagePosition.Top
                    b.TextImageRelation = TextImageRelation.ImageAboveText
                    b.ImageAlign = ContentAlignment.TopCenter
                    b.TextAlign = ContentAlignment.BottomCenter
                Case eImagePosition.Bottom
                    b.TextImageRelation = TextImageRelation.TextAboveImage
                Case eImagePosition.Right
                    b.TextImageRelation = TextImageRelation.TextBeforeImage
                Case Else
                    b.TextImageRelation = TextImageRelation.ImageBeforeText
            End Select
            If _fixedSize.IsEmpty Then
                b.AutoSize = True
            Else
                b.AutoSize = True
                b.MinimumSize = _fixedSize
            End If
            b.FlatAppearance.BorderSize = If(_checked, 1, 0)
        End Sub

        Protected Overrides Sub OnViewClick()
            Dim b As Control = View
            If SubItems.Count > 0 AndAlso ShowSubItems Then
                Dim p As Point = If(b Is Nothing, Cursor.Position, b.PointToClient(Cursor.Position))
                ' A split button raises Click from its face and opens its menu from the bottom strip.
                Dim onArrow As Boolean = b IsNot Nothing AndAlso p.Y >= b.Height - 16
                If AutoExpandOnClick OrElse Not SplitButton OrElse onArrow Then
                    ShowSubItemsMenu()
                    Return
                End If
            End If
            RaiseClick()
        End Sub

        ''' <summary>Opens the drop-down with the sub-items under the item.</summary>
        Public Sub Expand()
            ShowSubItemsMenu()
        End Sub

        Private Sub ShowSubItemsMenu()
            If _menu IsNot Nothing Then _menu.Dispose()
            _menu = BuildMenu(SubItems)
            Dim b As Control = View
            If b IsNot Nothing AndAlso b.IsHandleCreated Then
                _menu.Show(b, New Point(0, b.Height))
            Else
                _menu.Show(Cursor.Position)
            End If
        End Sub

        Protected Overrides ReadOnly Property CreatesViewInMenu As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overrides Function CreateMenuItems() As ToolStripItem()
            Dim mi As New ToolStripMenuItem(Text, ShownImage())
            mi.Enabled = Enabled
            mi.Visible = Visible
            mi.Checked = _checked
            mi.ToolTipText = Tooltip
            If SubItems.Count > 0 Then
                FillMenu(mi.DropDownItems, SubItems)
                If SplitButton AndAlso Not AutoExpandOnClick Then
                    AddHandler mi.Click, Sub(s, e) RaiseClick()
                End If
            Else
                AddHandler mi.Click, Sub(s, e) RaiseClick()
            End If
            Return New ToolStripItem() {mi}
        End Function
    End Class

    ''' <summary>A text label item.</summary>
    Public Class LabelItem
        Inherits BaseItem

        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _image As Image

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                UpdateView()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value
                UpdateView()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                UpdateView()
            End Set
        End Property

        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property BorderType As eBorderType
        Public Property ImageTextSpacing As Integer
        Public Property TextAlignment As StringAlignment
        Public Property ContainerNewLineAfter As Boolean
        Public Property Height As Integer
        Public Property Width As Integer

        Protected Overrides Function CreateView() As Control
            Dim l As New Label()
            l.AutoSize = True
            l.TextAlign = ContentAlignment.MiddleLeft
            l.ImageAlign = ContentAlignment.MiddleLeft
            Return l
        End Function

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            Dim l As Label = TryCast(View, Label)
            If l Is Nothing Then Return
            l.Text = If(_image IsNot Nothing, "     ", "") & Text
            l.Image = _image
            l.Padding = New Padding(PaddingLeft, PaddingTop, PaddingRight, PaddingBottom)
            l.BackColor = If(_backColor.IsEmpty, Color.Transparent, _backColor)
            If Not _foreColor.IsEmpty Then l.ForeColor = _foreColor
            If Height > 0 Then l.MinimumSize = New Size(Width, Height)
        End Sub
    End Class

    ''' <summary>An item that lays out its sub-items in a row or a column.</summary>
    Public Class ItemContainer
        Inherits BaseItem

        Private _panel As FlowLayoutPanel
        Private _orientation As eOrientation = eOrientation.Horizontal
        Private ReadOnly _backgroundStyle As New ElementStyle()
        Private ReadOnly _titleStyle As New ElementStyle()

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return _backgroundStyle
            End Get
        End Property

        Public ReadOnly Property TitleStyle As ElementStyle
            Get
                Return _titleStyle
            End Get
        End Property

        Public Property LayoutOrientation As eOrientation
            Get
                Return _orientation
            End Get
            Set(ByVal value As eOrientation)
                _orientation = value
                UpdateView()
            End Set
        End Property

        Public Property MinimumSize As Size
        Public Property MultiLine As Boolean

        Protected Overrides Function CreateView() As Control
            _panel = New FlowLayoutPanel()
            _panel.AutoSize = True
            _panel.AutoSizeMode = AutoSizeMode.GrowAndShrink
            _panel.WrapContents = False
            Return _panel
        End Function

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            If View Is Nothing Then Return
            _panel.FlowDirection = If(_orientation = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
            _panel.MinimumSize = MinimumSize
            _panel.SuspendLayout()
            _panel.Controls.Clear()
            For Each it As BaseItem In SubItems
                Dim v As Control = it.GetView()
                If v IsNot Nothing Then _panel.Controls.Add(v)
            Next
            _panel.ResumeLayout(True)
        End Sub

        ''' <summary>In a drop-down the sub-items are listed one under the other.</summary>
        Friend Overrides Function CreateMenuItems() As ToolStripItem()
            Dim list As New List(Of ToolStripItem)
            For Each it As BaseItem In SubItems
                If it.BeginGroup AndAlso list.Count > 0 Then list.Add(New ToolStripSeparator())
                list.AddRange(it.CreateMenuItems())
            Next
            Return list.ToArray()
        End Function
    End Class

    ''' <summary>An item container used as a gallery; lays out like ItemContainer.</summary>
    Public Class GalleryContainer
        Inherits ItemContainer
        Public Property EnableGalleryPopup As Boolean = True
        Public Property PopupUsesStandardScrollbars As Boolean = True
    End Class

    ''' <summary>An item that hosts any Windows Forms control.</summary>
    Public Class ControlContainerItem
        Inherits BaseItem

        Private _control As Control

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(ByVal value As Control)
                _control = value
            End Set
        End Property

        Public Property AllowItemResize As Boolean = True
        Public Property MenuVisibility As eMenuVisibility

        Protected Overrides Function CreateView() As Control
            Return _control
        End Function
    End Class

    ''' <summary>A slider (track bar) with a caption.</summary>
    Public Class SliderItem
        Inherits BaseItem

        Private _value As Integer
        Private _minimum As Integer
        Private _maximum As Integer = 100
        Private _labelWidth As Integer = 38
        Private _panel As Panel
        Private _track As TrackBar
        Private _label As Label
        Private _syncing As Boolean

        Public Event ValueChanging As EventHandler(Of CancelIntValueEventArgs)
        Public Event ValueChanged As EventHandler

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(ByVal v As Integer)
                v = Math.Max(_minimum, Math.Min(_maximum, v))
                If v = _value Then Return
                Dim e As New CancelIntValueEventArgs(v)
                RaiseEvent ValueChanging(Me, e)
                If e.Cancel Then
                    UpdateView()
                    Return
                End If
                _value = v
                UpdateView()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return _minimum
            End Get
            Set(ByVal v As Integer)
                _minimum = v
                If _value < v Then _value = v
                UpdateView()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(ByVal v As Integer)
                _maximum = v
                If _value > v Then _value = v
                UpdateView()
            End Set
        End Property

        Public Property LabelWidth As Integer
            Get
                Return _labelWidth
            End Get
            Set(ByVal v As Integer)
                _labelWidth = v
                UpdateView()
            End Set
        End Property

        Public Property Width As Integer = 136

        Protected Overrides Function CreateView() As Control
            _panel = New Panel()
            _panel.Height = 26
            _track = New TrackBar()
            _track.TickStyle = TickStyle.None
            _track.AutoSize = False
            _track.Height = 24
            _track.Dock = DockStyle.Fill
            _label = New Label()
            _label.Dock = DockStyle.Left
            _label.TextAlign = ContentAlignment.MiddleRight
            _panel.Controls.Add(_track)
            _panel.Controls.Add(_label)
            AddHandler _track.ValueChanged, Sub(s, e)
                                                If Not _syncing Then Value = _track.Value
                                            End Sub
            AddHandler _track.MouseMove, Sub(s, e) RaiseMouseMove(e)
            Return _panel
        End Function

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            If View Is Nothing Then Return
            _syncing = True
            Try
                _track.Minimum = _minimum
                _track.Maximum = Math.Max(_minimum, _maximum)
                _track.Value = _value
            Finally
                _syncing = False
            End Try
            _label.Text = Text
            _label.Width = _labelWidth
            _panel.Width = Width + _labelWidth
        End Sub
    End Class

    ''' <summary>An on/off switch with an on caption and an off caption.</summary>
    Public Class SwitchButtonItem
        Inherits BaseItem

        Private _value As Boolean
        Private _onText As String = "ON"
        Private _offText As String = "OFF"
        Private _buttonWidth As Integer = 66
        Private _buttonHeight As Integer = 22
        Private _textVisible As Boolean = True
        Private _syncing As Boolean

        Public Event ValueChanged As EventHandler

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(ByVal v As Boolean)
                If v = _value Then Return
                _value = v
                UpdateView()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property OnText As String
            Get
                Return _onText
            End Get
            Set(ByVal v As String)
                _onText = v
                UpdateView()
            End Set
        End Property

        Public Property OffText As String
            Get
                Return _offText
            End Get
            Set(ByVal v As String)
                _offText = v
                UpdateView()
            End Set
        End Property

        Public Property ButtonWidth As Integer
            Get
                Return _buttonWidth
            End Get
            Set(ByVal v As Integer)
                _buttonWidth = v
                UpdateView()
            End Set
        End Property

        Public Property ButtonHeight As Integer
            Get
                Return _buttonHeight
            End Get
            Set(ByVal v As Integer)
                _buttonHeight = v
                UpdateView()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return _textVisible
            End Get
            Set(ByVal v As Boolean)
                _textVisible = v
                UpdateView()
            End Set
        End Property

        Public Property OnBackColor As Color = Color.Empty
        Public Property OffBackColor As Color = Color.Empty
        Public Property OnTextColor As Color = Color.Empty
        Public Property OffTextColor As Color = Color.Empty
        Public Property TextColor As Color = Color.Empty
        Public Property SwitchBackColor As Color = Color.Empty
        Public Property ReadOnlyMarkerColor As Color = Color.Empty
        Public Property SwitchWidth As Integer = 28
        Public Property EnableMarkup As Boolean = True
        Public Property IsReadOnly As Boolean

        Protected Overrides Function CreateView() As Control
            Dim c As New CheckBox()
            c.Appearance = Appearance.Button
            c.FlatStyle = FlatStyle.Flat
            c.TextAlign = ContentAlignment.MiddleCenter
            AddHandler c.CheckedChanged, Sub(s, e)
                                             If Not _syncing AndAlso Not IsReadOnly Then Value = c.Checked
                                         End Sub
            Return c
        End Function

        ' The check box raises Click itself after toggling; the item raises Click once.
        Protected Overrides Sub OnViewClick()
            RaiseClick()
        End Sub

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            Dim c As CheckBox = TryCast(View, CheckBox)
            If c Is Nothing Then Return
            _syncing = True
            c.Checked = _value
            _syncing = False
            Dim state As String = If(_value, _onText, _offText)
            c.Text = If(_textVisible AndAlso Text <> "", Text & ": ", "") & state
            c.Size = New Size(Math.Max(_buttonWidth, 20), Math.Max(_buttonHeight, 16))
            If _value Then
                c.BackColor = If(OnBackColor.IsEmpty, Color.FromArgb(92, 184, 92), OnBackColor)
                c.ForeColor = If(OnTextColor.IsEmpty, Color.White, OnTextColor)
            Else
                c.BackColor = If(OffBackColor.IsEmpty, SystemColors.Control, OffBackColor)
                c.ForeColor = If(OffTextColor.IsEmpty, SystemColors.ControlText, OffTextColor)
            End If
            c.FlatAppearance.CheckedBackColor = c.BackColor
        End Sub

        Protected Overrides ReadOnly Property CreatesViewInMenu As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>In a drop-down the switch is a check item that toggles Value.</summary>
        Friend Overrides Function CreateMenuItems() As ToolStripItem()
            Dim mi As New ToolStripMenuItem(If(_textVisible AndAlso Text <> "", Text, If(_value, _onText, _offText)))
            mi.Checked = _value
            mi.Visible = Visible
            mi.Enabled = Enabled
            AddHandler mi.Click, Sub(s, e)
                                     Value = Not _value
                                     mi.Checked = _value
                                     mi.Text = If(_textVisible AndAlso Text <> "", Text, If(_value, _onText, _offText))
                                     RaiseClick()
                                 End Sub
            Return New ToolStripItem() {mi}
        End Function
    End Class

End Namespace
