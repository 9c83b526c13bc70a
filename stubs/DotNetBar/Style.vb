' Stands in for DevComponents DotNetBar (no registry serves it): the shared look-only types
' (ElementStyle, the e* style enums) and BaseItem, the base of the items placed in bars and containers.
' Members that only change looks are accepted and have no effect.
Imports System.ComponentModel

Namespace DotNetBar

    Public Enum eCornerType
        Inherit
        Square
        Rounded
        Diagonal
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
        [Double]
        Etched
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        VS2005
        Office2007
        Office2010
        Windows7
        StyleManagerControlled
        Metro
        Office2013
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        DockSiteBackground
        ItemBackground
        ItemBackground2
        ItemPressedBackground
        ItemPressedBackground2
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eButtonColor
        None
        Blue
        BlueOrb
        BlueWithBackground
        Flat
        Magenta
        MagentaWithBackground
        Office2007WithBackground
        Office2013
        Orange
        OrangeWithBackground
    End Enum

    Public Enum eImagePosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum eTitleImagePosition
        Left
        Center
        Right
        Top
        Far
    End Enum

    Public Enum eButtonImageListSelection
        [Default]
        Medium
        Large
    End Enum

    Public Enum eButtonStyle
        [Default]
        TextOnlyAlways
        ImageAndText
    End Enum

    Public Enum eTooltipColor
        [Default]
        Gray
        Lemon
        Office2003
        Office2007
        Yellow
    End Enum

    Public Enum eSuperTabLayoutType
        SingleLine
        MultiLine
    End Enum

    Public Enum ePopupSide
        [Default]
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum ePopupAnimation
        ManagerControlled
        None
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eTabStripAlignment
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum eBorderType
        None
        [Single]
        RaisedInner
        SunkenOuter
    End Enum

    Public Enum eMenuVisibility
        VisibleIfRecentlyUsed
        VisibleAlways
    End Enum

    Public Enum eGradientType
        Linear
        Radial
    End Enum

    Public Enum eItemAlignment
        Near
        Center
        Far
    End Enum

    ''' <summary>Keyboard shortcuts of buttons; the value is the Keys combination it stands for.</summary>
    Public Enum eShortcut
        None = 0
        F2 = Keys.F2
        AltDown = Keys.Alt Or Keys.Down
        AltDownArrow = Keys.Alt Or Keys.Down
    End Enum

    ''' <summary>The look of an element: every member only changes looks.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType = eCornerType.Inherit
        Public Property CornerTypeTopLeft As eCornerType = eCornerType.Inherit
        Public Property CornerTypeTopRight As eCornerType = eCornerType.Inherit
        Public Property CornerTypeBottomLeft As eCornerType = eCornerType.Inherit
        Public Property CornerTypeBottomRight As eCornerType = eCornerType.Inherit
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorGradientType As eGradientType
        Public Property TextColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property Border As eStyleBorderType
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderColor2SchemePart As eColorSchemePart
        Public Property BorderGradientAngle As Integer
        Public Property BorderLightGradientAngle As Integer
        Public Property BorderWidth As Integer
        Public Property BorderTop As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderLeftWidth As Integer
        Public Property BorderRight As eStyleBorderType
        Public Property BorderRightWidth As Integer
    End Class

    ''' <summary>Items of a BaseItem (SubItems); keeps the Parent of each item. Enumerates as Object, so the
    ''' callers' For Each reaches the item's own type.</summary>
    Public Class SubItemsCollection
        Inherits System.Collections.CollectionBase

        Private ReadOnly _owner As BaseItem

        Public Sub New(owner As BaseItem)
            _owner = owner
        End Sub

        ''' <summary>Raised after the collection changed.</summary>
        Public Event CollectionChanged As EventHandler

        Default Public ReadOnly Property Item(index As Integer) As BaseItem
            Get
                Return DirectCast(List(index), BaseItem)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As BaseItem
            Get
                For Each it As BaseItem In List
                    If it IsNot Nothing AndAlso it.Name = name Then Return it
                Next
                Return Nothing
            End Get
        End Property

        Public Function Add(value As BaseItem) As Integer
            Return List.Add(value)
        End Function

        Public Sub AddRange(items As BaseItem())
            For Each it In items
                List.Add(it)
            Next
        End Sub

        Public Sub Insert(index As Integer, value As BaseItem)
            List.Insert(index, value)
        End Sub

        Public Sub Remove(value As BaseItem)
            List.Remove(value)
        End Sub

        ''' <summary>Removes the item at index (fails when there is none).</summary>
        Public Sub Remove(index As Integer)
            List.RemoveAt(index)
        End Sub

        Public Function Contains(value As BaseItem) As Boolean
            Return List.Contains(value)
        End Function

        Public Function Contains(name As String) As Boolean
            Return Item(name) IsNot Nothing
        End Function

        Public Function IndexOf(value As BaseItem) As Integer
            Return List.IndexOf(value)
        End Function

        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            Dim it = TryCast(value, BaseItem)
            If it IsNot Nothing Then it.Parent = _owner
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnRemoveComplete(index As Integer, value As Object)
            Dim it = TryCast(value, BaseItem)
            If it IsNot Nothing AndAlso it.Parent Is _owner Then it.Parent = Nothing
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSetComplete(index As Integer, oldValue As Object, newValue As Object)
            Dim it = TryCast(newValue, BaseItem)
            If it IsNot Nothing Then it.Parent = _owner
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnClear()
            For Each it As BaseItem In List
                If it IsNot Nothing AndAlso it.Parent Is _owner Then it.Parent = Nothing
            Next
        End Sub

        Protected Overrides Sub OnClearComplete()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Base of the items (buttons, labels, containers) placed in bars and containers.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Partial Public Class BaseItem
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private _subItems As SubItemsCollection

        Public Sub New()
        End Sub

        Public Sub New(sName As String)
            Me.Name = sName
        End Sub

        Public Sub New(sName As String, itemText As String)
            Me.Name = sName
            _text = itemText
        End Sub

        ''' <summary>Raised when a member that the host shows (Text, Visible, Enabled, SubItems...) changed.</summary>
        Public Event ItemChanged As EventHandler
        Public Event Click As EventHandler
        Public Event VisibleChanged As EventHandler
        Public Event EnabledChanged As EventHandler
        Public Event TextChanged As EventHandler

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Tooltip As String = ""
        Public Property GlobalItem As Boolean
        Public Property ItemAlignment As eItemAlignment
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
        Public Property BeginGroup As Boolean

        ''' <summary>The item that holds this one in its SubItems.</summary>
        <Browsable(False)>
        Public Property Parent As BaseItem

        ''' <summary>The control that shows this item (set by the host control).</summary>
        <Browsable(False)>
        Public Property ContainerControl As Object

        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                If value Is Nothing Then value = ""
                If _text = value Then Return
                _text = value
                RaiseEvent TextChanged(Me, EventArgs.Empty)
                OnItemChanged()
            End Set
        End Property

        Public Overridable Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                RaiseEvent VisibleChanged(Me, EventArgs.Empty)
                OnItemChanged()
            End Set
        End Property

        Public Overridable Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                If _enabled = value Then Return
                _enabled = value
                RaiseEvent EnabledChanged(Me, EventArgs.Empty)
                OnItemChanged()
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                If _subItems Is Nothing Then
                    _subItems = New SubItemsCollection(Me)
                    AddHandler _subItems.CollectionChanged, Sub(s, e) OnItemChanged()
                End If
                Return _subItems
            End Get
        End Property

        Public ReadOnly Property HasSubItems As Boolean
            Get
                Return _subItems IsNot Nothing AndAlso _subItems.Count > 0
            End Get
        End Property

        ''' <summary>Tells the host that the item changed (host re-lays out or repaints).</summary>
        Protected Overridable Sub OnItemChanged()
            RaiseEvent ItemChanged(Me, EventArgs.Empty)
            If Parent IsNot Nothing Then Parent.OnItemChanged()
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>Raises Click as the user's press does.</summary>
        Public Overridable Sub RaiseClick()
            If Not _enabled Then Return
            OnClick(EventArgs.Empty)
        End Sub

        Public Sub Refresh()
            OnItemChanged()
        End Sub

        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(_text), Name, _text)
        End Function
    End Class

End Namespace

Namespace Editors

    Public Enum eTextAlignment
        Left
        Center
        Right
        Far = Right
    End Enum

    Public Enum eHorizontalAlignment
        Left
        Center
        Right
    End Enum

    Public Enum eDateTimePickerFormat
        [Long]
        [Short]
        Time
        Custom
    End Enum

End Namespace

Namespace Editors.DateTimeAdv

    Public Enum eTimeSelectorFormat
        [Default]
        Time12H
        Time24H
    End Enum

End Namespace

Namespace DotNetBar.Metro

    Public Enum eMetroTileColor
        [Default]
        Azure
        Blue
        Blueish
        DarkBlue
        DarkGreen
        DarkOlive
        Gray
        Green
        Magenta
        Maroon
        Orange
        Plum
        RedOrange
        Teal
        Yellow
    End Enum

    Public Enum eMetroTileCheckBehavior
        None
        LeftMouseButtonClick
        RightMouseButtonClick
        RadioButton
    End Enum

End Namespace
