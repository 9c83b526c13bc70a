' Stands in for DevComponents DotNetBar: the Metro controls (MetroStatusBar, MetroTilePanel,
' MetroTileItem). A tile is a painted Windows Forms control showing its title, text (with the
' simple text markup the tiles use), image and colours, and raising the mouse events.
Imports System.Drawing.Drawing2D

Namespace DotNetBar.Metro

    ''' <summary>A status bar along the form's edge that shows its items in one row.</summary>
    Public Class MetroStatusBar
        Inherits ItemPanel

        Public Sub New()
            WrapContents = False
            AutoScroll = False
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            MinimumSize = New Size(0, 22)
            Dock = DockStyle.Bottom
        End Sub
    End Class

    ''' <summary>A scrolling panel of tiles, laid out left to right and wrapped into rows.</summary>
    Public Class MetroTilePanel
        Inherits ItemPanel

        Public Property ItemTemplate As MetroTileItem
    End Class

    ''' <summary>One tile: a title, a body text, an image and its colours.</summary>
    Public Class MetroTileItem
        Inherits BaseItem

        Private _tileSize As New Size(150, 150)
        Private _tileStyle As New ElementStyle()
        Private _titleText As String = ""
        Private _titleTextFont As Font
        Private _titleTextAlignment As ContentAlignment = ContentAlignment.BottomLeft
        Private _image As Image
        Private _imageTextAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Private _tileColor As eMetroTileColor = eMetroTileColor.Default

        Public Property TileSize As Size
            Get
                Return _tileSize
            End Get
            Set(ByVal value As Size)
                _tileSize = value
                UpdateView()
            End Set
        End Property

        Public ReadOnly Property TileStyle As ElementStyle
            Get
                Return _tileStyle
            End Get
        End Property

        Public Property TitleText As String
            Get
                Return _titleText
            End Get
            Set(ByVal value As String)
                _titleText = value
                UpdateView()
            End Set
        End Property

        Public Property TitleTextFont As Font
            Get
                Return _titleTextFont
            End Get
            Set(ByVal value As Font)
                _titleTextFont = value
                UpdateView()
            End Set
        End Property

        Public Property TitleTextAlignment As ContentAlignment
            Get
                Return _titleTextAlignment
            End Get
            Set(ByVal value As ContentAlignment)
                _titleTextAlignment = value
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

        Public Property ImageTextAlignment As ContentAlignment
            Get
                Return _imageTextAlignment
            End Get
            Set(ByVal value As ContentAlignment)
                _imageTextAlignment = value
                UpdateView()
            End Set
        End Property

        Public Property TileColor As eMetroTileColor
            Get
                Return _tileColor
            End Get
            Set(ByVal value As eMetroTileColor)
                _tileColor = value
                UpdateView()
            End Set
        End Property

        Public Property CheckBehavior As eMetroTileCheckBehavior
        Public Property Checked As Boolean
        Public Property SymbolColor As Color

        Protected Overrides Function CreateView() As Control
            Return New TileView(Me)
        End Function

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            Dim v As Control = View
            If v Is Nothing Then Return
            If v.Size <> _tileSize Then v.Size = _tileSize
            v.Invalidate()
        End Sub

        ' The handlers change TileStyle (the border of the picked tile), so the tile is redrawn after.
        Protected Overrides Sub OnViewMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnViewMouseDown(e)
            If View IsNot Nothing Then View.Invalidate()
        End Sub

        Protected Overrides Sub OnViewMouseUp(ByVal e As MouseEventArgs)
            If (CheckBehavior = eMetroTileCheckBehavior.LeftMouseButtonClick AndAlso e.Button = MouseButtons.Left) OrElse
               (CheckBehavior = eMetroTileCheckBehavior.RightMouseButtonClick AndAlso e.Button = MouseButtons.Right) Then
                Checked = Not Checked
            End If
            MyBase.OnViewMouseUp(e)
            If View IsNot Nothing Then View.Invalidate()
        End Sub

        Protected Overrides Sub OnViewDoubleClick(ByVal e As EventArgs)
            MyBase.OnViewDoubleClick(e)
            If View IsNot Nothing Then View.Invalidate()
        End Sub

        Friend Function TileBackColors() As Color()
            Dim c1 As Color = _tileStyle.BackColor
            Dim c2 As Color = _tileStyle.BackColor2
            If c1.IsEmpty Then c1 = PaletteColor(_tileColor)
            If c2.IsEmpty Then c2 = c1
            Return New Color() {c1, c2}
        End Function

        Private Shared Function PaletteColor(ByVal c As eMetroTileColor) As Color
            Select Case c
                Case eMetroTileColor.Azure : Return Color.FromArgb(0, 138, 208)
                Case eMetroTileColor.Blue : Return Color.FromArgb(41, 113, 199)
                Case eMetroTileColor.Blueish : Return Color.FromArgb(77, 119, 196)
                Case eMetroTileColor.DarkBlue : Return Color.FromArgb(30, 60, 140)
                Case eMetroTileColor.DarkGreen : Return Color.FromArgb(0, 110, 60)
                Case eMetroTileColor.DarkOlive : Return Color.FromArgb(90, 100, 40)
                Case eMetroTileColor.Gray : Return Color.FromArgb(110, 110, 110)
                Case eMetroTileColor.Green : Return Color.FromArgb(0, 160, 80)
                Case eMetroTileColor.Magenta : Return Color.FromArgb(200, 0, 120)
                Case eMetroTileColor.Maroon : Return Color.FromArgb(130, 20, 40)
                Case eMetroTileColor.Orange : Return Color.FromArgb(230, 120, 20)
                Case eMetroTileColor.Plum : Return Color.FromArgb(130, 60, 130)
                Case eMetroTileColor.RedOrange : Return Color.FromArgb(230, 70, 40)
                Case eMetroTileColor.Teal : Return Color.FromArgb(0, 150, 140)
                Case eMetroTileColor.Yellow : Return Color.FromArgb(220, 180, 0)
                Case Else : Return Color.FromArgb(41, 113, 199)
            End Select
        End Function
    End Class

    ''' <summary>The painted control of one tile.</summary>
    Friend Class TileView
        Inherits Control

        Private ReadOnly _item As MetroTileItem

        Public Sub New(ByVal item As MetroTileItem)
            _item = item
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            SetStyle(ControlStyles.StandardClick Or ControlStyles.StandardDoubleClick, True)
            BackColor = Color.Transparent
            ForeColor = Color.White
            Font = New Font("Segoe UI", 9.0!)
            Size = item.TileSize
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim r As New Rectangle(0, 0, Width, Height)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim cols As Color() = _item.TileBackColors()
            If cols(0).A > 0 OrElse cols(1).A > 0 Then
                Using br As New LinearGradientBrush(r, cols(0), cols(1), LinearGradientMode.Vertical)
                    g.FillRectangle(br, r)
                End Using
            End If
            Dim inner As Rectangle = Rectangle.Inflate(r, -6, -4)
            Dim textColor As Color = ForeColor
            ' Image
            If _item.Image IsNot Nothing Then
                Dim isz As Size = _item.Image.Size
                If isz.Width > inner.Width OrElse isz.Height > inner.Height Then
                    Dim k As Double = Math.Min(inner.Width / isz.Width, inner.Height / isz.Height)
                    isz = New Size(CInt(isz.Width * k), CInt(isz.Height * k))
                End If
                Dim p As Point = AlignIn(inner, isz, _item.ImageTextAlignment)
                g.DrawImage(_item.Image, New Rectangle(p, isz))
            End If
            ' Body text, placed like the image by ImageTextAlignment
            If Not String.IsNullOrEmpty(_item.Text) Then
                MarkupText.Draw(g, _item.Text, Font, textColor, inner, _item.ImageTextAlignment)
            End If
            ' Title
            If Not String.IsNullOrEmpty(_item.TitleText) Then
                Dim tf As Font = If(_item.TitleTextFont, Font)
                MarkupText.Draw(g, _item.TitleText, tf, textColor, inner, _item.TitleTextAlignment)
            End If
            ' Border of the picked tile
            If _item.TileStyle.Border <> eStyleBorderType.None Then
                Using pen As New Pen(Color.White, 3)
                    g.DrawRectangle(pen, 1, 1, Width - 3, Height - 3)
                End Using
                Using pen As New Pen(Color.Black, 1)
                    g.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub

        Friend Shared Function AlignIn(ByVal r As Rectangle, ByVal sz As Size, ByVal a As ContentAlignment) As Point
            Dim x As Integer = r.X
            Dim y As Integer = r.Y
            Select Case a
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    x = r.X + (r.Width - sz.Width) \ 2
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    x = r.Right - sz.Width
            End Select
            Select Case a
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    y = r.Y + (r.Height - sz.Height) \ 2
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    y = r.Bottom - sz.Height
            End Select
            Return New Point(x, y)
        End Function
    End Class

    ''' <summary>
    ''' Draws text written in the small markup the tiles use: br, b, i, u, font (size, color)
    ''' and div (align); other tags are skipped.
    ''' </summary>
    Friend Module MarkupText

        ' Fonts made for the markup, kept for reuse between paints.
        Private ReadOnly fonts As New Dictionary(Of String, Font)

        Private Class Piece
            Public Text As String
            Public Font As Font
            Public Color As Color
            Public Width As Single
            Public Height As Single
        End Class

        Private Class Line
            Public Pieces As New List(Of Piece)
            Public Align As StringAlignment = StringAlignment.Near
            Public Width As Single
            Public Height As Single
        End Class

        Private Function Attr(ByVal tag As String, ByVal name As String) As String
            Dim m = System.Text.RegularExpressions.Regex.Match(tag, name & "\s*=\s*[""']?\s*([^""'\s>]+)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If m.Success Then Return m.Groups(1).Value
            Return Nothing
        End Function

        Private Function Decode(ByVal s As String) As String
            Return s.Replace(vbCr, "").Replace(vbLf, " ").Replace("&nbsp;", " ").Replace("&lt;", "<").Replace("&gt;", ">").Replace("&amp;", "&")
        End Function

        Private Function ParseColor(ByVal s As String, ByVal fallback As Color) As Color
            If String.IsNullOrEmpty(s) Then Return fallback
            Try
                If s.StartsWith("#") Then Return ColorTranslator.FromHtml(s)
                Dim c As Color = Color.FromName(s)
                If c.IsKnownColor Then Return c
            Catch
            End Try
            Return fallback
        End Function

        Private Function Layout(ByVal g As Graphics, ByVal text As String, ByVal baseFont As Font, ByVal baseColor As Color, ByVal maxWidth As Single, ByVal align As StringAlignment) As List(Of Line)
            Dim lines As New List(Of Line)
            Dim cur As New Line With {.Align = align}
            lines.Add(cur)
            Dim fontStack As New Stack(Of Tuple(Of Single, Color))
            Dim size As Single = baseFont.Size
            Dim color As Color = baseColor
            Dim bold As Integer = If(baseFont.Bold, 1, 0)
            Dim italic As Integer = If(baseFont.Italic, 1, 0)
            Dim underline As Integer = 0
            Dim alignStack As New Stack(Of StringAlignment)
            Dim curAlign As StringAlignment = align
            Dim fmt As StringFormat = StringFormat.GenericTypographic
            fmt.FormatFlags = fmt.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces

            Dim getFont = Function() As Font
                              Dim st As FontStyle = FontStyle.Regular
                              If bold > 0 Then st = st Or FontStyle.Bold
                              If italic > 0 Then st = st Or FontStyle.Italic
                              If underline > 0 Then st = st Or FontStyle.Underline
                              Dim sz As Single = Math.Max(4.0F, size)
                              Dim key As String = baseFont.FontFamily.Name & "|" & sz.ToString() & "|" & CInt(st).ToString() & "|" & CInt(baseFont.Unit).ToString()
                              Dim f As Font = Nothing
                              If Not fonts.TryGetValue(key, f) Then
                                  f = New Font(baseFont.FontFamily, sz, st, baseFont.Unit)
                                  fonts(key) = f
                              End If
                              Return f
                          End Function

            Dim newLine = Sub()
                              If cur.Height = 0 Then cur.Height = getFont().GetHeight(g)
                              cur = New Line With {.Align = curAlign}
                              lines.Add(cur)
                          End Sub

            Dim addWord = Sub(w As String)
                              If w = "" Then Return
                              Dim f As Font = getFont()
                              Dim sz As SizeF = g.MeasureString(w, f, PointF.Empty, fmt)
                              If cur.Pieces.Count > 0 AndAlso cur.Width + sz.Width > maxWidth AndAlso w.Trim() <> "" Then
                                  newLine()
                                  w = w.TrimStart()
                                  If w = "" Then Return
                                  sz = g.MeasureString(w, f, PointF.Empty, fmt)
                              End If
                              cur.Pieces.Add(New Piece With {.Text = w, .Font = f, .Color = color, .Width = sz.Width, .Height = f.GetHeight(g)})
                              cur.Width += sz.Width
                              cur.Height = Math.Max(cur.Height, f.GetHeight(g))
                          End Sub

            Dim pos As Integer = 0
            While pos < text.Length
                Dim lt As Integer = text.IndexOf("<"c, pos)
                Dim gt As Integer = If(lt >= 0, text.IndexOf(">"c, lt), -1)
                Dim chunk As String = If(lt < 0 OrElse gt < 0, text.Substring(pos), text.Substring(pos, lt - pos))
                If chunk <> "" Then
                    For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(Decode(chunk), "\S+\s*|\s+")
                        addWord(m.Value)
                    Next
                End If
                If lt < 0 OrElse gt < 0 Then Exit While
                Dim tag As String = text.Substring(lt + 1, gt - lt - 1).Trim()
                pos = gt + 1
                Dim closing As Boolean = tag.StartsWith("/")
                Dim name As String = tag.TrimStart("/"c).Split(" "c, "/"c, "="c)(0).ToLowerInvariant()
                Select Case name
                    Case "br"
                        newLine()
                    Case "b", "strong"
                        bold += If(closing, -1, 1)
                    Case "i", "em"
                        italic += If(closing, -1, 1)
                    Case "u"
                        underline += If(closing, -1, 1)
                    Case "font"
                        If closing Then
                            If fontStack.Count > 0 Then
                                Dim t = fontStack.Pop()
                                size = t.Item1
                                color = t.Item2
                            End If
                        Else
                            fontStack.Push(Tuple.Create(size, color))
                            Dim sz As String = Attr(tag, "size")
                            If sz IsNot Nothing Then
                                Dim n As Single
                                If Single.TryParse(sz.TrimStart("+"c), Globalization.NumberStyles.Float Or Globalization.NumberStyles.AllowLeadingSign, Globalization.CultureInfo.InvariantCulture, n) Then
                                    If sz.StartsWith("+") OrElse sz.StartsWith("-") Then size += n Else size = n
                                End If
                            End If
                            color = ParseColor(Attr(tag, "color"), color)
                        End If
                    Case "div", "p"
                        If closing Then
                            If alignStack.Count > 0 Then curAlign = alignStack.Pop()
                            If cur.Pieces.Count > 0 Then newLine()
                        Else
                            alignStack.Push(curAlign)
                            Dim a As String = Attr(tag, "align")
                            If a IsNot Nothing Then
                                Select Case a.ToLowerInvariant()
                                    Case "center" : curAlign = StringAlignment.Center
                                    Case "right", "far" : curAlign = StringAlignment.Far
                                    Case Else : curAlign = StringAlignment.Near
                                End Select
                            End If
                            If cur.Pieces.Count > 0 Then newLine() Else cur.Align = curAlign
                        End If
                End Select
            End While
            If cur.Height = 0 AndAlso cur.Pieces.Count = 0 AndAlso lines.Count > 1 Then lines.Remove(cur)
            Return lines
        End Function

        ''' <summary>Draws the text in the rectangle, placed by the alignment.</summary>
        Public Sub Draw(ByVal g As Graphics, ByVal text As String, ByVal baseFont As Font, ByVal baseColor As Color, ByVal r As Rectangle, ByVal alignment As ContentAlignment)
            Dim h As StringAlignment = StringAlignment.Near
            Select Case alignment
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    h = StringAlignment.Center
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    h = StringAlignment.Far
            End Select
            Dim lines As List(Of Line) = Layout(g, text, baseFont, baseColor, r.Width, h)
            Dim total As Single = 0
            For Each ln As Line In lines
                total += ln.Height
            Next
            Dim y As Single = r.Y
            Select Case alignment
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    y = r.Y + (r.Height - total) / 2
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    y = r.Bottom - total
            End Select
            Dim fmt As StringFormat = StringFormat.GenericTypographic
            Dim oldClip As Region = g.Clip
            g.SetClip(r)
            For Each ln As Line In lines
                Dim x As Single = r.X
                If ln.Align = StringAlignment.Center Then x = r.X + (r.Width - ln.Width) / 2
                If ln.Align = StringAlignment.Far Then x = r.Right - ln.Width
                For Each p As Piece In ln.Pieces
                    Using br As New SolidBrush(p.Color)
                        g.DrawString(p.Text, p.Font, br, x, y + (ln.Height - p.Height), fmt)
                    End Using
                    x += p.Width
                Next
                y += ln.Height
            Next
            g.Clip = oldClip
        End Sub
    End Module

End Namespace
