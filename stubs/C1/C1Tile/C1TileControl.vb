' Stand-in for ComponentOne's C1Tile, written for ObtaVio: the scrolling surface that shows the
' groups top to bottom, each as a caption followed by its tiles (child controls) in wrapping rows.
Namespace C1.Win.C1Tile

    Public Class C1TileControl
        Inherits ScrollableControl

        ''' <summary>Size of one grid cell, spacing included; a tile is HorizontalSize x VerticalSize cells.</summary>
        Private Const Cell As Integer = 120
        ''' <summary>Space between tiles (and below the last row of a group).</summary>
        Private Const Gap As Integer = 8
        ''' <summary>Extra space between two groups.</summary>
        Private Const GroupGap As Integer = 12

        Private ReadOnly _captions As New List(Of KeyValuePair(Of Group, Point))()
        Private _origin As Point
        Private _inLayout As Boolean
        Private _groupFont As Font
        Private _groupForeColor As Color = Color.Empty
        Private _groupTextBold As ThreeStateBoolean
        Private _groupTextSize As Single
        Private _surfaceAlignment As ContentAlignment = ContentAlignment.TopLeft

        ''' <summary>Raised when a tile whose template is enabled is clicked.</summary>
        Public Event TileClicked As EventHandler(Of TileEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Groups = New GroupCollection(Me)
            AutoScroll = True
        End Sub

        Public ReadOnly Property Groups As GroupCollection
        Public ReadOnly Property Templates As New TemplateCollection()
        ''' <summary>Used by tiles that have no Template.</summary>
        Public ReadOnly Property DefaultTemplate As New Template()

        ''' <summary>Stored only.</summary>
        Public Property ScrollBarStyle As ScrollBarStyle = ScrollBarStyle.Normal
        ''' <summary>Stored only.</summary>
        Public Property TextBold As ThreeStateBoolean
        ''' <summary>Stored only.</summary>
        Public Property TextSize As Single

        ''' <summary>Font of the group captions (Nothing = Font).</summary>
        Public Property GroupFont As Font
            Get
                Return _groupFont
            End Get
            Set(value As Font)
                _groupFont = value
                RequestLayout()
            End Set
        End Property

        ''' <summary>Colour of the group captions (Empty = ForeColor).</summary>
        Public Property GroupForeColor As Color
            Get
                Return _groupForeColor
            End Get
            Set(value As Color)
                _groupForeColor = value
                Invalidate()
            End Set
        End Property

        Public Property GroupTextBold As ThreeStateBoolean
            Get
                Return _groupTextBold
            End Get
            Set(value As ThreeStateBoolean)
                _groupTextBold = value
                RequestLayout()
            End Set
        End Property

        ''' <summary>Caption size in points (0 = GroupFont's size).</summary>
        Public Property GroupTextSize As Single
            Get
                Return _groupTextSize
            End Get
            Set(value As Single)
                _groupTextSize = value
                RequestLayout()
            End Set
        End Property

        ''' <summary>Where the block of groups sits in the control when it is narrower/shorter than it.</summary>
        Public Property SurfaceContentAlignment As ContentAlignment
            Get
                Return _surfaceAlignment
            End Get
            Set(value As ContentAlignment)
                _surfaceAlignment = value
                RequestLayout()
            End Set
        End Property

        Friend Sub RaiseTileClicked(t As Tile)
            RaiseEvent TileClicked(Me, New TileEventArgs(t))
        End Sub

        ''' <summary>Makes the tile one of this control's children unless it already sits elsewhere.</summary>
        Friend Sub AttachTile(t As Tile)
            If t.Parent Is Nothing Then Controls.Add(t)
        End Sub

        Friend Sub DetachTile(t As Tile)
            If t.Parent Is Me Then Controls.Remove(t)
        End Sub

        Friend Sub RequestLayout()
            If _inLayout Then Return
            PerformLayout()
            Invalidate()
        End Sub

        Private Function CaptionFont() As Font
            Dim f As Font = If(_groupFont, Font)
            Dim st As FontStyle = f.Style
            If _groupTextBold = ThreeStateBoolean.True Then st = st Or FontStyle.Bold
            If _groupTextBold = ThreeStateBoolean.False Then st = st And Not FontStyle.Bold
            Return New Font(f.FontFamily, If(_groupTextSize > 0, _groupTextSize, f.SizeInPoints), st, GraphicsUnit.Point)
        End Function

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            ArrangeTiles()
        End Sub

        ''' <summary>Places the tiles of the visible groups: a caption line per group, then its
        ''' visible tiles left to right, wrapping at the client width; the block is aligned by
        ''' SurfaceContentAlignment inside the client area less Padding, and scrolls when taller.</summary>
        Private Sub ArrangeTiles()
            If _inLayout Then Return
            _inLayout = True
            Try
                Dim captionH As Integer
                Using f As Font = CaptionFont()
                    captionH = f.Height + 6
                End Using
                For pass As Integer = 1 To 3
                    Dim cs As Size = ClientSize
                    ' room for a vertical scroll bar is always kept (Mono counts it in ClientSize)
                    Dim availW As Integer = Math.Max(Cell, cs.Width - Padding.Horizontal - SystemInformation.VerticalScrollBarWidth)
                    Dim places As New List(Of KeyValuePair(Of Tile, Rectangle))()
                    _captions.Clear()
                    Dim y, maxRight As Integer
                    For Each grp As Group In Groups
                        If Not grp.Visible Then Continue For
                        _captions.Add(New KeyValuePair(Of Group, Point)(grp, New Point(0, y)))
                        y += captionH
                        Dim x, rowH As Integer
                        For Each t As Tile In grp.Tiles
                            If Not t.Visible OrElse t.Parent IsNot Me Then Continue For
                            Dim w As Integer = t.HorizontalSize * Cell - Gap, h As Integer = t.VerticalSize * Cell - Gap
                            If x > 0 AndAlso x + w > availW Then
                                y += rowH + Gap : x = 0 : rowH = 0
                            End If
                            places.Add(New KeyValuePair(Of Tile, Rectangle)(t, New Rectangle(x, y, w, h)))
                            x += w + Gap
                            rowH = Math.Max(rowH, h)
                            maxRight = Math.Max(maxRight, x - Gap)
                        Next
                        If rowH > 0 Then y += rowH + Gap
                        y += GroupGap
                    Next
                    Dim freeW As Integer = Math.Max(0, availW - maxRight)
                    Dim freeH As Integer = Math.Max(0, cs.Height - Padding.Vertical - y)
                    _origin = New Point(Padding.Left + ElementLayout.Offset(ElementLayout.HPart(_surfaceAlignment), freeW),
                                        Padding.Top + ElementLayout.Offset(ElementLayout.VPart(_surfaceAlignment), freeH))
                    AutoScrollMinSize = New Size(If(maxRight > availW, maxRight + Padding.Horizontal, 0), y + Padding.Vertical)
                    If ClientSize <> cs AndAlso pass < 3 Then Continue For ' a scroll bar came or went: wrap again
                    Dim sp As Point = ScrollOffset()
                    Dim placed As New HashSet(Of Tile)()
                    For Each p As KeyValuePair(Of Tile, Rectangle) In places
                        Dim r As Rectangle = p.Value
                        r.Offset(_origin.X + sp.X, _origin.Y + sp.Y)
                        p.Key.Bounds = r
                        placed.Add(p.Key)
                    Next
                    ' hidden tiles go to the top so that they do not stretch Mono's scroll range
                    For Each c As Control In Controls
                        If TypeOf c Is Tile AndAlso Not placed.Contains(DirectCast(c, Tile)) Then c.Location = sp
                    Next
                    Exit For
                Next
            Finally
                _inLayout = False
            End Try
            Invalidate()
        End Sub

        ''' <summary>How far the surface is scrolled (Mono's AutoScrollPosition also counts Padding).</summary>
        Private Function ScrollOffset() As Point
            Return New Point(-HorizontalScroll.Value, -VerticalScroll.Value)
        End Function

        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim sp As Point = ScrollOffset()
            Using f As Font = CaptionFont(), b As New SolidBrush(If(_groupForeColor.IsEmpty, ForeColor, _groupForeColor))
                For Each c As KeyValuePair(Of Group, Point) In _captions
                    e.Graphics.DrawString(c.Key.Text, f, b, c.Value.X + _origin.X + sp.X, c.Value.Y + _origin.Y + sp.Y)
                Next
            End Using
        End Sub
    End Class

End Namespace
