' Stand-in for ComponentOne's C1Tile, written for ObtaVio: the elements a Template is built of
' (TextElement, ImageElement, PanelElement) and the docking/flow layout that paints them on a tile.
Namespace C1.Win.C1Tile

    ''' <summary>Base of all template elements: box properties, docking, background.</summary>
    Public MustInherit Class Element
        ''' <summary>Where the element sits across the flow of its container (when not docked).</summary>
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        ''' <summary>Where the element places its own contents (text, image, children) inside its box.</summary>
        Public Property AlignmentOfContents As ContentAlignment = ContentAlignment.MiddleLeft
        Public Property BackColor As Color = Color.Empty
        ''' <summary>
        ''' In this stub BackColorSelector is only stored: Paint fills the box with BackColor alone
        ''' and never reads the selector. In C1Tile, a selector other than Unbound takes the
        ''' element's background colour from the tile.
        ''' </summary>
        Public Property BackColorSelector As BackColorSelector = BackColorSelector.Unbound
        Public Property Dock As DockStyle = DockStyle.None
        ''' <summary>Fixed width in pixels; 0 = as wide as the contents.</summary>
        Public Property FixedWidth As Integer
        ''' <summary>Fixed height in pixels; 0 = as high as the contents.</summary>
        Public Property FixedHeight As Integer
        Public Property Margin As Padding = Padding.Empty
        Public Property Padding As Padding = Padding.Empty

        ''' <summary>Size of the contents (without Padding) when at most maxWidth pixels are free.</summary>
        Friend MustOverride Function MeasureContent(g As Graphics, t As Tile, maxWidth As Integer) As Size

        ''' <summary>Paints the contents into the box less Padding.</summary>
        Friend MustOverride Sub PaintContent(g As Graphics, t As Tile, inner As Rectangle)

        ''' <summary>Size of the box (Padding included, Margin not).</summary>
        Friend Function GetSize(g As Graphics, t As Tile, maxWidth As Integer) As Size
            Dim w As Integer = If(FixedWidth > 0, FixedWidth, maxWidth)
            Dim c As Size = MeasureContent(g, t, Math.Max(1, w - Padding.Horizontal))
            Return New Size(If(FixedWidth > 0, FixedWidth, c.Width + Padding.Horizontal),
                            If(FixedHeight > 0, FixedHeight, c.Height + Padding.Vertical))
        End Function

        ''' <summary>Fills the background (if any colour) and paints the contents.</summary>
        Friend Sub Paint(g As Graphics, t As Tile, box As Rectangle)
            If box.Width <= 0 OrElse box.Height <= 0 Then Return
            If BackColor.A > 0 Then
                Using b As New SolidBrush(BackColor)
                    g.FillRectangle(b, box)
                End Using
            End If
            PaintContent(g, t, New Rectangle(box.X + Padding.Left, box.Y + Padding.Top,
                                             box.Width - Padding.Horizontal, box.Height - Padding.Vertical))
        End Sub
    End Class

    Public Class ElementCollection
        Inherits Collection(Of Element)
    End Class

    ''' <summary>Shows a text: its own Text (Unbound) or one of the tile's Text1..Text9.</summary>
    Public Class TextElement
        Inherits Element

        Public Property Text As String = ""
        Public Property TextSelector As TextSelector = TextSelector.Unbound
        ''' <summary>Nothing = the tile's Font.</summary>
        Public Property Font As Font
        Public Property FontBold As ThreeStateBoolean
        Public Property FontItalic As ThreeStateBoolean
        Public Property FontUnderline As ThreeStateBoolean
        ''' <summary>Stored only.</summary>
        Public Property FontPadding As Boolean
        ''' <summary>Empty = the tile's ForeColor.</summary>
        Public Property ForeColor As Color = Color.Empty
        ''' <summary>
        ''' In this stub ForeColorSelector is only stored: PaintContent draws with ForeColor, or
        ''' with the tile's ForeColor when ForeColor is Empty, and never reads the selector. In
        ''' C1Tile, a selector other than Unbound takes the text colour from the tile.
        ''' </summary>
        Public Property ForeColorSelector As ForeColorSelector = ForeColorSelector.Unbound
        ''' <summary>True = no word wrap (cut with an ellipsis).</summary>
        Public Property SingleLine As Boolean

        Friend Function GetText(t As Tile) As String
            Dim s As String = If(TextSelector = TextSelector.Unbound, Text, t.GetText(CInt(TextSelector)))
            Return If(s, "")
        End Function

        ' Returns the font to draw with; owned = True when the caller must dispose it.
        Private Function MakeFont(t As Tile, ByRef owned As Boolean) As Font
            Dim f As Font = If(Font, t.Font)
            Dim st As FontStyle = Apply(Apply(Apply(f.Style, FontBold, FontStyle.Bold), FontItalic, FontStyle.Italic), FontUnderline, FontStyle.Underline)
            owned = st <> f.Style
            Return If(owned, New Font(f, st), f)
        End Function

        Private Shared Function Apply(st As FontStyle, v As ThreeStateBoolean, bit As FontStyle) As FontStyle
            If v = ThreeStateBoolean.True Then Return st Or bit
            If v = ThreeStateBoolean.False Then Return st And Not bit
            Return st
        End Function

        Private Function MakeFormat() As StringFormat
            Dim sf As New StringFormat()
            sf.Alignment = CType(ElementLayout.HPart(AlignmentOfContents), StringAlignment)
            sf.LineAlignment = CType(ElementLayout.VPart(AlignmentOfContents), StringAlignment)
            sf.Trimming = StringTrimming.EllipsisCharacter
            If SingleLine Then sf.FormatFlags = StringFormatFlags.NoWrap
            Return sf
        End Function

        Friend Overrides Function MeasureContent(g As Graphics, t As Tile, maxWidth As Integer) As Size
            Dim s As String = GetText(t)
            If s.Length = 0 Then Return Size.Empty
            Dim owned As Boolean
            Dim f As Font = MakeFont(t, owned)
            Try
                Using sf As StringFormat = MakeFormat()
                    Dim sz As SizeF = g.MeasureString(s, f, If(SingleLine, 100000, maxWidth), sf)
                    Return New Size(Math.Min(CInt(Math.Ceiling(sz.Width)) + 1, maxWidth), CInt(Math.Ceiling(sz.Height)))
                End Using
            Finally
                If owned Then f.Dispose()
            End Try
        End Function

        Friend Overrides Sub PaintContent(g As Graphics, t As Tile, inner As Rectangle)
            Dim s As String = GetText(t)
            If s.Length = 0 OrElse inner.Width <= 0 OrElse inner.Height <= 0 Then Return
            Dim owned As Boolean
            Dim f As Font = MakeFont(t, owned)
            Try
                Using sf As StringFormat = MakeFormat(), b As New SolidBrush(If(ForeColor.IsEmpty, t.ForeColor, ForeColor))
                    g.DrawString(s, f, b, New RectangleF(inner.X, inner.Y, inner.Width, inner.Height), sf)
                End Using
            Finally
                If owned Then f.Dispose()
            End Try
        End Sub
    End Class

    ''' <summary>Shows an image: its own Image (Unbound) or one of the tile's Image1..Image9.
    ''' With ImageColumns &gt; 1 the image is a strip of that many frames; the tile's IntValue1 picks the frame.</summary>
    Public Class ImageElement
        Inherits Element

        Public Property Image As Image
        Public Property ImageSelector As ImageSelector = ImageSelector.Unbound
        Public Property ImageLayout As ForeImageLayout = ForeImageLayout.Center
        Public Property ImageColumns As Integer = 1

        Friend Function GetImage(t As Tile) As Image
            Return If(ImageSelector = ImageSelector.Unbound, Image, t.GetImage(CInt(ImageSelector)))
        End Function

        ' The part of the image to show (one frame of a strip).
        Private Function Source(img As Image, t As Tile) As Rectangle
            Dim cols As Integer = Math.Max(1, ImageColumns)
            Dim w As Integer = img.Width \ cols
            Dim col As Integer = Math.Max(0, Math.Min(cols - 1, t.IntValue1))
            Return New Rectangle(col * w, 0, w, img.Height)
        End Function

        Friend Overrides Function MeasureContent(g As Graphics, t As Tile, maxWidth As Integer) As Size
            Dim img As Image = GetImage(t)
            If img Is Nothing Then Return Size.Empty
            Return Source(img, t).Size
        End Function

        Friend Overrides Sub PaintContent(g As Graphics, t As Tile, inner As Rectangle)
            Dim img As Image = GetImage(t)
            If img Is Nothing OrElse inner.Width <= 0 OrElse inner.Height <= 0 Then Return
            Dim src As Rectangle = Source(img, t)
            Dim x As Integer = inner.X, y As Integer = inner.Y
            If ImageLayout = ForeImageLayout.Center Then
                x += (inner.Width - src.Width) \ 2
                y += (inner.Height - src.Height) \ 2
            End If
            Dim saved As Region = g.Clip
            g.SetClip(inner, Drawing2D.CombineMode.Intersect)
            g.DrawImage(img, New Rectangle(x, y, src.Width, src.Height), src, GraphicsUnit.Pixel)
            g.Clip = saved
        End Sub
    End Class

    ''' <summary>Holds child elements: docked ones first, the rest flowed horizontally
    ''' (or vertically) and placed by AlignmentOfContents.</summary>
    Public Class PanelElement
        Inherits Element

        Public ReadOnly Property Children As New ElementCollection()
        Public Property Orientation As LayoutOrientation = LayoutOrientation.Horizontal
        Public Property ChildSpacing As Integer = 4

        Friend Overrides Function MeasureContent(g As Graphics, t As Tile, maxWidth As Integer) As Size
            Dim vertical As Boolean = Orientation = LayoutOrientation.Vertical
            Dim dockW, dockH, topW, sideH, flowW, flowH, n As Integer
            For Each c As Element In Children
                Dim s As Size = c.GetSize(g, t, maxWidth - c.Margin.Horizontal)
                Dim ow As Integer = s.Width + c.Margin.Horizontal, oh As Integer = s.Height + c.Margin.Vertical
                Select Case c.Dock
                    Case DockStyle.Top, DockStyle.Bottom
                        dockH += oh : topW = Math.Max(topW, ow)
                    Case DockStyle.Left, DockStyle.Right
                        dockW += ow : sideH = Math.Max(sideH, oh)
                    Case Else
                        Dim gap As Integer = If(n > 0, ChildSpacing, 0)
                        n += 1
                        If vertical Then
                            flowH += oh + gap : flowW = Math.Max(flowW, ow)
                        Else
                            flowW += ow + gap : flowH = Math.Max(flowH, oh)
                        End If
                End Select
            Next
            Return New Size(Math.Max(topW, dockW + flowW), dockH + Math.Max(flowH, sideH))
        End Function

        Friend Overrides Sub PaintContent(g As Graphics, t As Tile, inner As Rectangle)
            ElementLayout.Arrange(g, t, Children, inner, Orientation = LayoutOrientation.Vertical, AlignmentOfContents, ChildSpacing)
        End Sub
    End Class

    ''' <summary>The layout shared by Template and PanelElement.</summary>
    Friend Module ElementLayout

        ''' <summary>0 = left, 1 = center, 2 = right (same values as StringAlignment).</summary>
        Friend Function HPart(a As ContentAlignment) As Integer
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft : Return 0
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight : Return 2
                Case Else : Return 1
            End Select
        End Function

        ''' <summary>0 = top, 1 = middle, 2 = bottom.</summary>
        Friend Function VPart(a As ContentAlignment) As Integer
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight : Return 0
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight : Return 2
                Case Else : Return 1
            End Select
        End Function

        Friend Function Offset(part As Integer, free As Integer) As Integer
            Return If(part = 0, 0, If(part = 1, free \ 2, free))
        End Function

        Private Function Shrink(r As Rectangle, m As Padding) As Rectangle
            Return New Rectangle(r.X + m.Left, r.Y + m.Top, r.Width - m.Horizontal, r.Height - m.Vertical)
        End Function

        ''' <summary>Docked items take slices of the area in order (Top/Bottom/Left/Right/Fill);
        ''' the others are flowed in what is left, as a block placed by 'contents', each item
        ''' placed across the flow by its own Alignment. Items are painted as they are placed.</summary>
        Friend Sub Arrange(g As Graphics, t As Tile, items As IList(Of Element), area As Rectangle,
                           vertical As Boolean, contents As ContentAlignment, spacing As Integer)
            Dim rest As Rectangle = area
            Dim flow As New List(Of Element)()
            For Each el As Element In items
                Dim m As Padding = el.Margin
                Select Case el.Dock
                    Case DockStyle.Top, DockStyle.Bottom
                        Dim h As Integer = Math.Max(0, Math.Min(rest.Height, el.GetSize(g, t, rest.Width - m.Horizontal).Height + m.Vertical))
                        Dim y As Integer = If(el.Dock = DockStyle.Top, rest.Y, rest.Bottom - h)
                        el.Paint(g, t, Shrink(New Rectangle(rest.X, y, rest.Width, h), m))
                        rest.Height -= h
                        If el.Dock = DockStyle.Top Then rest.Y += h
                    Case DockStyle.Left, DockStyle.Right
                        Dim w As Integer = Math.Max(0, Math.Min(rest.Width, el.GetSize(g, t, rest.Width - m.Horizontal).Width + m.Horizontal))
                        Dim x As Integer = If(el.Dock = DockStyle.Left, rest.X, rest.Right - w)
                        el.Paint(g, t, Shrink(New Rectangle(x, rest.Y, w, rest.Height), m))
                        rest.Width -= w
                        If el.Dock = DockStyle.Left Then rest.X += w
                    Case DockStyle.Fill
                        el.Paint(g, t, Shrink(rest, m))
                        rest = New Rectangle(rest.X, rest.Y, 0, 0)
                    Case Else
                        flow.Add(el)
                End Select
            Next
            If flow.Count = 0 OrElse rest.Width <= 0 OrElse rest.Height <= 0 Then Return

            Dim sizes As New List(Of Size)()
            Dim total As Integer = spacing * (flow.Count - 1)
            For Each el As Element In flow
                Dim m As Padding = el.Margin
                Dim s As Size = el.GetSize(g, t, rest.Width - m.Horizontal)
                s = New Size(Math.Min(s.Width, Math.Max(0, rest.Width - m.Horizontal)), s.Height)
                sizes.Add(s)
                total += If(vertical, s.Height + m.Vertical, s.Width + m.Horizontal)
            Next
            Dim pos As Integer = If(vertical, rest.Y + Offset(VPart(contents), rest.Height - total),
                                              rest.X + Offset(HPart(contents), rest.Width - total))
            For i As Integer = 0 To flow.Count - 1
                Dim el As Element = flow(i), s As Size = sizes(i), m As Padding = el.Margin
                Dim box As Rectangle
                If vertical Then
                    Dim x As Integer = rest.X + m.Left + Offset(HPart(el.Alignment), rest.Width - m.Horizontal - s.Width)
                    box = New Rectangle(x, pos + m.Top, s.Width, s.Height)
                    pos += s.Height + m.Vertical + spacing
                Else
                    Dim y As Integer = rest.Y + m.Top + Offset(VPart(el.Alignment), rest.Height - m.Vertical - s.Height)
                    box = New Rectangle(pos + m.Left, y, s.Width, s.Height)
                    pos += s.Width + m.Horizontal + spacing
                End If
                el.Paint(g, t, box)
            Next
        End Sub
    End Module

End Namespace
