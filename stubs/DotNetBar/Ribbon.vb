' Stands in for DevComponents DotNetBar: the ribbon (RibbonControl, RibbonTabItem, RibbonPanel,
' RibbonBar). A row of tab buttons on top; the picked tab shows its panel, whose bars show their
' button items with captions. The quick access toolbar texts are kept and not shown.

Namespace DotNetBar

    ''' <summary>The texts of the ribbon's own menus and dialogs (kept, not shown).</summary>
    Public Class RibbonSystemText
        Public Property MaximizeRibbonText As String = ""
        Public Property MinimizeRibbonText As String = ""
        Public Property QatAddItemText As String = ""
        Public Property QatCustomizeMenuLabel As String = ""
        Public Property QatCustomizeText As String = ""
        Public Property QatDialogAddButton As String = ""
        Public Property QatDialogCancelButton As String = ""
        Public Property QatDialogCaption As String = ""
        Public Property QatDialogCategoriesLabel As String = ""
        Public Property QatDialogOkButton As String = ""
        Public Property QatDialogPlacementCheckbox As String = ""
        Public Property QatDialogRemoveButton As String = ""
        Public Property QatPlaceAboveRibbonText As String = ""
        Public Property QatPlaceBelowRibbonText As String = ""
        Public Property QatRemoveItemText As String = ""
    End Class

    ''' <summary>A ribbon tab: its caption and the panel shown while it is picked.</summary>
    Public Class RibbonTabItem
        Inherits BaseItem

        Private _panel As RibbonPanel
        Private _checked As Boolean
        Friend Owner As RibbonControl

        Public Property Panel As RibbonPanel
            Get
                Return _panel
            End Get
            Set(ByVal value As RibbonPanel)
                _panel = value
                If Owner IsNot Nothing Then Owner.SyncTabs()
            End Set
        End Property

        ''' <summary>True while the tab is the picked one; setting it picks the tab.</summary>
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                If value = _checked Then Return
                _checked = value
                If Owner IsNot Nothing AndAlso value Then Owner.SelectTab(Me)
                UpdateView()
            End Set
        End Property

        Friend Sub SetChecked(ByVal value As Boolean)
            _checked = value
            UpdateView()
        End Sub

        Public Property Icon As Icon
        Public Property Image As Image
        Public Property FixedSize As Size
        Public Property ButtonStyle As eButtonStyle
        Public Property ImageListSizeSelection As eButtonImageListSelection

        Public Sub [Select]()
            Checked = True
        End Sub

        Protected Overrides Function CreateView() As Control
            Dim b As New RadioButton()
            b.Appearance = Appearance.Button
            b.AutoCheck = False
            b.FlatStyle = FlatStyle.Flat
            b.FlatAppearance.BorderSize = 0
            b.FlatAppearance.CheckedBackColor = SystemColors.Window
            b.AutoSize = True
            b.Padding = New Padding(8, 2, 8, 2)
            b.Margin = New Padding(1, 2, 1, 0)
            Return b
        End Function

        Protected Overrides Sub OnViewClick()
            Checked = True
            RaiseClick()
        End Sub

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            Dim b As RadioButton = TryCast(View, RadioButton)
            If b Is Nothing Then Return
            b.Text = Text
            b.Checked = _checked
            b.Font = New Font(b.Font, If(_checked, FontStyle.Bold, FontStyle.Regular))
            If Owner IsNot Nothing Then Owner.SyncTabs()
        End Sub
    End Class

    ''' <summary>The panel of one ribbon tab, holding its bars.</summary>
    Public Class RibbonPanel
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub

        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle()
        Public ReadOnly Property StyleMouseDown As New ElementStyle()
        Public ReadOnly Property StyleMouseOver As New ElementStyle()
    End Class

    ''' <summary>A group of items on a ribbon panel with its title under them.</summary>
    Public Class RibbonBar
        Inherits ItemPanel

        Private Const TitleHeight As Integer = 18
        Private _fitting As Boolean

        Public Sub New()
            WrapContents = False
            AutoScroll = False
            Dock = DockStyle.Left
            Padding = New Padding(2, 2, 2, TitleHeight)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property AutoOverflowEnabled As Boolean
        Public Property ResizeItemsToFit As Boolean = True
        Public Property AlwaysDisplayKeyAccelerators As Boolean
        Public Property CanCustomize As Boolean = True
        Public Property ShowToolTips As Boolean = True
        Public ReadOnly Property BackgroundMouseOverStyle As New ElementStyle()
        Public ReadOnly Property TitleStyle As New ElementStyle()
        Public ReadOnly Property TitleStyleMouseOver As New ElementStyle()

        Protected Overrides Sub SyncItems()
            MyBase.SyncItems()
            FitWidth()
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.VisibleChanged, AddressOf ChildChanged
            AddHandler e.Control.SizeChanged, AddressOf ChildChanged
        End Sub

        Protected Overrides Sub OnControlRemoved(ByVal e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            RemoveHandler e.Control.VisibleChanged, AddressOf ChildChanged
            RemoveHandler e.Control.SizeChanged, AddressOf ChildChanged
        End Sub

        Private Sub ChildChanged(ByVal sender As Object, ByVal e As EventArgs)
            FitWidth()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            FitWidth()
            Invalidate()
        End Sub

        ''' <summary>Makes the bar as wide as its visible items (or its title).</summary>
        Private Sub FitWidth()
            If _fitting OrElse Dock = DockStyle.Fill Then Return
            _fitting = True
            Try
                Dim w As Integer = Padding.Horizontal
                For Each it As BaseItem In Items
                    If Not it.Visible Then Continue For
                    Dim v As Control = it.GetView()
                    If v Is Nothing Then Continue For
                    Dim pw As Integer = If(v.AutoSize, Math.Max(v.PreferredSize.Width, v.MinimumSize.Width), v.Width)
                    w += pw + v.Margin.Horizontal
                Next
                w = Math.Max(w, TextRenderer.MeasureText(If(Text, ""), Font).Width + 10)
                If Width <> w Then Width = w
            Finally
                _fitting = False
            End Try
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, Height - TitleHeight, Width, TitleHeight)
            TextRenderer.DrawText(e.Graphics, If(Text, ""), Font, r, SystemColors.GrayText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            Using p As New Pen(SystemColors.ControlLight)
                e.Graphics.DrawLine(p, Width - 1, 4, Width - 1, Height - 4)
            End Using
        End Sub
    End Class

    ''' <summary>The ribbon: a row of tabs above the panel of the picked tab.</summary>
    Public Class RibbonControl
        Inherits Control

        Private ReadOnly _items As New SubItemsCollection(Nothing)
        Private ReadOnly _header As New FlowLayoutPanel()
        Private _selected As RibbonTabItem
        Private _syncing As Boolean

        Public Sub New()
            AddHandler _items.CollectionChanged, Sub(s, e) SyncTabs()
            _header.WrapContents = False
            _header.Height = 28
            _header.Padding = New Padding(2, 0, 2, 0)
            Controls.Add(_header)
            Dock = DockStyle.Top
            Height = 135
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property SystemText As New RibbonSystemText()
        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property CaptionVisible As Boolean
        Public Property KeyTipsFont As Font
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer
        Public Property TabGroupsVisible As Boolean
        Public Property UseExternalCustomization As Boolean

        ''' <summary>The picked tab.</summary>
        Public Property SelectedRibbonTabItem As RibbonTabItem
            Get
                Return _selected
            End Get
            Set(ByVal value As RibbonTabItem)
                SelectTab(value)
            End Set
        End Property

        Friend Sub SelectTab(ByVal tab As RibbonTabItem)
            _selected = tab
            SyncTabs()
        End Sub

        ''' <summary>Shows one button per tab and the panel of the picked tab.</summary>
        Friend Sub SyncTabs()
            If _syncing Then Return
            _syncing = True
            Try
                Dim tabs As New List(Of RibbonTabItem)
                For Each it As BaseItem In _items
                    Dim t As RibbonTabItem = TryCast(it, RibbonTabItem)
                    If t IsNot Nothing Then
                        t.Owner = Me
                        tabs.Add(t)
                    End If
                Next
                If _selected IsNot Nothing AndAlso (Not tabs.Contains(_selected) OrElse Not _selected.Visible) Then _selected = Nothing
                If _selected Is Nothing Then
                    For Each t As RibbonTabItem In tabs
                        If t.Checked AndAlso t.Visible Then _selected = t : Exit For
                    Next
                End If
                If _selected Is Nothing Then
                    For Each t As RibbonTabItem In tabs
                        If t.Visible Then _selected = t : Exit For
                    Next
                End If
                _header.SuspendLayout()
                For Each it As BaseItem In _items
                    Dim v As Control = it.GetView()
                    If v IsNot Nothing AndAlso v.Parent IsNot _header Then _header.Controls.Add(v)
                Next
                _header.ResumeLayout(True)
                For Each t As RibbonTabItem In tabs
                    t.SetChecked(t Is _selected)
                    If t.Panel IsNot Nothing Then
                        If t.Panel.Parent IsNot Me Then Controls.Add(t.Panel)
                        t.Panel.Dock = DockStyle.Fill
                        t.Panel.Visible = t Is _selected
                    End If
                Next
                If _selected IsNot Nothing AndAlso _selected.Panel IsNot Nothing Then _selected.Panel.BringToFront()
            Finally
                _syncing = False
            End Try
        End Sub

        ''' <summary>The area under the tab row, where the tab panels are docked.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = ClientRectangle
                Dim top As Integer = If(_header IsNot Nothing, _header.Height, 0)
                Return New Rectangle(r.X, r.Y + top, r.Width, Math.Max(0, r.Height - top))
            End Get
        End Property

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            If _header IsNot Nothing Then _header.SetBounds(0, 0, ClientSize.Width, _header.Height)
            MyBase.OnLayout(levent)
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is RibbonPanel Then SyncTabs()
        End Sub
    End Class

End Namespace
