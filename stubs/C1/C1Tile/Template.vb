' Stand-in for ComponentOne's C1Tile, written for ObtaVio: a Template describes how a tile looks
' (its elements) and whether clicking the tile raises C1TileControl.TileClicked (Enabled).
Namespace C1.Win.C1Tile

    Public Class Template
        Public Property Name As String = ""
        Public Property Description As String = ""
        ''' <summary>Fills the whole tile when set; Empty = the tile's own BackColor.</summary>
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorSelector As BackColorSelector = BackColorSelector.Unbound
        Public ReadOnly Property Elements As New ElementCollection()
        ''' <summary>False: clicks on tiles using this template raise no TileClicked.</summary>
        Public Property Enabled As Boolean = True
        Public Property Padding As Padding = Padding.Empty

        ''' <summary>Lays out and paints the elements in the tile's rectangle (less Padding): docked
        ''' elements take slices, the others are stacked vertically in what is left, at the top,
        ''' middle or bottom as the first of them is aligned.</summary>
        Friend Sub PaintTile(g As Graphics, t As Tile, r As Rectangle)
            Dim area As New Rectangle(r.X + Padding.Left, r.Y + Padding.Top, r.Width - Padding.Horizontal, r.Height - Padding.Vertical)
            Dim stack As ContentAlignment = ContentAlignment.MiddleCenter
            For Each el As Element In Elements
                If el.Dock = DockStyle.None Then
                    stack = el.Alignment
                    Exit For
                End If
            Next
            ElementLayout.Arrange(g, t, Elements, area, True, stack, 0)
        End Sub
    End Class

    Public Class TemplateCollection
        Inherits Collection(Of Template)
    End Class

End Namespace
