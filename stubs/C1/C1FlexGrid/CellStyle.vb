' Stand-in for ComponentOne's C1FlexGrid, written for ObtaVio: named cell styles and their
' collection.

Namespace C1.Win.C1FlexGrid

    ''' <summary>
    ''' How a cell looks. An empty BackColor or ForeColor and a Font of Nothing fall back to the
    ''' grid's "Normal" style and then to the control's own colours and font. All members are read
    ''' at each paint; replacing BackgroundImage (swapped while the forms run) also repaints the
    ''' cells that use the style.
    ''' </summary>
    Public Class CellStyle
        Private ReadOnly mGrid As C1FlexGrid
        Private mImage As Image

        Public ReadOnly Property Name As String
        Public ReadOnly Property Margins As New CellMargins()
        Public ReadOnly Property Border As New CellBorder()
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property BackgroundImageLayout As ImageAlignEnum = ImageAlignEnum.LeftTop
        Public Property TextAlign As TextAlignEnum = TextAlignEnum.LeftCenter
        Public Property WordWrap As Boolean

        Friend Sub New(grid As C1FlexGrid, styleName As String)
            mGrid = grid
            Name = styleName
        End Sub

        Public Property BackgroundImage As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                mGrid.OnCellStyleChanged(Me)
            End Set
        End Property
    End Class

    ''' <summary>Space in pixels kept between a cell's edges and its text. Read at each paint.</summary>
    Public Class CellMargins
        Public Property Left As Integer = 2
        Public Property Top As Integer = 1
        Public Property Right As Integer = 2
        Public Property Bottom As Integer = 1
    End Class

    ''' <summary>
    ''' A line drawn inside the cell along its bottom edge (Horizontal), its right edge (Vertical) or
    ''' both; only the Flat style draws anything. Read at each paint.
    ''' </summary>
    Public Class CellBorder
        Public Property Color As Color = Color.Gray
        Public Property Style As BorderStyleEnum = BorderStyleEnum.None
        Public Property Width As Integer = 1
        Public Property Direction As BorderDirEnum = BorderDirEnum.Both
    End Class

    ''' <summary>The grid's styles by name (case-insensitive), with built-in "Normal", "EmptyArea" and "Highlight".</summary>
    Public Class CellStyleCollection
        Private ReadOnly mGrid As C1FlexGrid
        Private ReadOnly mStyles As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(grid As C1FlexGrid)
            mGrid = grid
            Add("Normal")
            Add("EmptyArea")
            Add("Highlight")
            mStyles("Highlight").BackColor = SystemColors.Highlight
            mStyles("Highlight").ForeColor = SystemColors.HighlightText
        End Sub

        ''' <summary>Returns the named style, or Nothing when there is none.</summary>
        Default Public ReadOnly Property Item(name As String) As CellStyle
            Get
                Dim st As CellStyle = Nothing
                mStyles.TryGetValue(name, st)
                Return st
            End Get
        End Property

        ''' <summary>Creates the named style, or returns it when it already exists.</summary>
        Public Function Add(name As String) As CellStyle
            If Not mStyles.ContainsKey(name) Then mStyles(name) = New CellStyle(mGrid, name)
            Return mStyles(name)
        End Function

        Public ReadOnly Property Highlight As CellStyle
            Get
                Return mStyles("Highlight")
            End Get
        End Property

        Friend ReadOnly Property Normal As CellStyle
            Get
                Return mStyles("Normal")
            End Get
        End Property

        Friend ReadOnly Property EmptyArea As CellStyle
            Get
                Return mStyles("EmptyArea")
            End Get
        End Property
    End Class

End Namespace
