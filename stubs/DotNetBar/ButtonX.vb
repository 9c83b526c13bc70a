' Stands in for DevComponents DotNetBar (DevComponents.DotNetBar.ButtonX): a Windows Forms Button with the
' library's image placement, tooltip and sub-items (shown as a drop-down menu from the arrow part).
' Members that only change looks (ColorTable, Style) are accepted and have no effect.
Imports System.ComponentModel

Namespace DotNetBar

    ''' <summary>A push button; with SubItems its right part (SubItemsExpandWidth) opens them as a menu.</summary>
    Public Class ButtonX
        Inherits Button

        Private _image As Image
        Private _imageFixedSize As Size = Size.Empty
        Private _imagePosition As eImagePosition = eImagePosition.Left
        Private _tooltip As String = ""
        Private _tip As ToolTip
        Private _subItems As SubItemsCollection
        Private _downInArrow As Boolean
        Private _menu As ContextMenuStrip

        Public Sub New()
            ApplyImagePosition()
        End Sub

        Public Property ColorTable As eButtonColor = eButtonColor.None
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.StyleManagerControlled
        Public Property Shape As Object
        Public Property SubItemsExpandWidth As Integer = 14
        Public Property AutoExpandOnClick As Boolean
        Public Property PopupSide As ePopupSide = ePopupSide.Default
        Public Property Checked As Boolean
        Public Property Shortcuts As New List(Of eShortcut)

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                If _subItems Is Nothing Then
                    _subItems = New SubItemsCollection(Nothing)
                    AddHandler _subItems.CollectionChanged, Sub(s, e) Invalidate()
                End If
                Return _subItems
            End Get
        End Property

        Private ReadOnly Property HasSubItems As Boolean
            Get
                Return _subItems IsNot Nothing AndAlso _subItems.Count > 0
            End Get
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = If(value, "")
                If _tip Is Nothing AndAlso _tooltip <> "" Then _tip = New ToolTip()
                If _tip IsNot Nothing Then _tip.SetToolTip(Me, _tooltip)
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                ApplyImage()
            End Set
        End Property

        ''' <summary>The size the image is drawn at.</summary>
        Public Property ImageFixedSize As Size
            Get
                Return _imageFixedSize
            End Get
            Set(value As Size)
                _imageFixedSize = value
                ApplyImage()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                ApplyImagePosition()
            End Set
        End Property

        Private Sub ApplyImage()
            If _image Is Nothing Then
                MyBase.Image = Nothing
            ElseIf _imageFixedSize.Width > 0 AndAlso _imageFixedSize.Height > 0 AndAlso _image.Size <> _imageFixedSize Then
                MyBase.Image = New Bitmap(_image, _imageFixedSize)
            Else
                MyBase.Image = _image
            End If
        End Sub

        Private Sub ApplyImagePosition()
            Select Case _imagePosition
                Case eImagePosition.Top
                    MyBase.TextImageRelation = TextImageRelation.ImageAboveText
                    MyBase.ImageAlign = ContentAlignment.MiddleCenter
                Case eImagePosition.Bottom
                    MyBase.TextImageRelation = TextImageRelation.TextAboveImage
                    MyBase.ImageAlign = ContentAlignment.MiddleCenter
                Case eImagePosition.Right
                    MyBase.TextImageRelation = TextImageRelation.TextBeforeImage
                    MyBase.ImageAlign = ContentAlignment.MiddleRight
                Case Else
                    MyBase.TextImageRelation = TextImageRelation.ImageBeforeText
                    MyBase.ImageAlign = ContentAlignment.MiddleLeft
            End Select
        End Sub

        Private ReadOnly Property ArrowRect As Rectangle
            Get
                Dim w = Math.Max(SubItemsExpandWidth, 10)
                Return New Rectangle(ClientSize.Width - w, 0, w, ClientSize.Height)
            End Get
        End Property

        Protected Overrides Sub OnMouseDown(mevent As MouseEventArgs)
            _downInArrow = HasSubItems AndAlso (AutoExpandOnClick OrElse ArrowRect.Contains(mevent.Location))
            MyBase.OnMouseDown(mevent)
        End Sub

        Protected Overrides Sub OnKeyDown(kevent As KeyEventArgs)
            _downInArrow = False
            If HasSubItems AndAlso kevent.KeyCode = Keys.Down AndAlso kevent.Alt Then
                ShowSubItems()
                kevent.Handled = True
                Return
            End If
            MyBase.OnKeyDown(kevent)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If _downInArrow Then
                _downInArrow = False
                ShowSubItems()
                Return
            End If
            MyBase.OnClick(e)
        End Sub

        ''' <summary>Opens the sub-items as a drop-down menu under the button.</summary>
        Public Sub ShowSubItems()
            If Not HasSubItems Then Return
            If _menu IsNot Nothing Then _menu.Dispose()
            _menu = New ContextMenuStrip()
            FillMenu(_menu.Items, _subItems)
            _menu.Show(Me, New Point(0, Height))
        End Sub

        Private Shared Function ItemProperty(it As BaseItem, name As String) As Object
            Dim p = it.GetType().GetProperty(name)
            If p Is Nothing OrElse p.GetIndexParameters().Length > 0 Then Return Nothing
            Return p.GetValue(it, Nothing)
        End Function

        Friend Shared Sub FillMenu(target As ToolStripItemCollection, items As IEnumerable)
            For Each it As BaseItem In items
                If it Is Nothing OrElse Not it.Visible Then Continue For
                If String.IsNullOrEmpty(it.Text) AndAlso it.HasSubItems Then
                    ' a container without caption: its items stand in its place
                    FillMenu(target, it.SubItems)
                    Continue For
                End If
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                Dim mi As New ToolStripMenuItem(it.Text)
                mi.Enabled = it.Enabled
                mi.Tag = it
                Dim img = TryCast(ItemProperty(it, "Image"), Image)
                If img IsNot Nothing Then mi.Image = img
                Dim chk = ItemProperty(it, "Checked")
                If TypeOf chk Is Boolean Then mi.Checked = CBool(chk)
                If it.HasSubItems Then
                    FillMenu(mi.DropDownItems, it.SubItems)
                Else
                    Dim item = it
                    AddHandler mi.Click, Sub(s, e) item.RaiseClick()
                End If
                target.Add(mi)
            Next
        End Sub

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            If Not HasSubItems Then Return
            Dim r = ArrowRect
            Dim g = pevent.Graphics
            Using pen As New Pen(SystemColors.ControlDark)
                g.DrawLine(pen, r.Left, r.Top + 3, r.Left, r.Bottom - 4)
            End Using
            Dim cx = r.Left + r.Width \ 2
            Dim cy = r.Top + r.Height \ 2
            Dim pts = {New Point(cx - 3, cy - 1), New Point(cx + 4, cy - 1), New Point(cx, cy + 3)}
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                g.FillPolygon(b, pts)
            End Using
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If _tip IsNot Nothing Then _tip.Dispose()
                If _menu IsNot Nothing Then _menu.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
