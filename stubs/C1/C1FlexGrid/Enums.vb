' Stand-in for ComponentOne's C1FlexGrid, written for ObtaVio: the enumerations, CellRange and
' RangeEventArgs that the forms use.

Namespace C1.Win.C1FlexGrid

    Public Enum AllowMergingEnum
        None
        Free
    End Enum

    ' Positioned values are 3 * horizontal + vertical (0 left/top, 1 centre, 2 right/bottom).
    Public Enum ImageAlignEnum
        LeftTop = 0
        LeftCenter = 1
        LeftBottom = 2
        CenterCenter = 4
        RightTop = 6
        RightCenter = 7
        RightBottom = 8
        Stretch = 9
        Tile = 10
    End Enum

    Public Enum TextAlignEnum
        LeftCenter
        CenterCenter
    End Enum

    Public Enum BorderStyleEnum
        None
        Flat
    End Enum

    Public Enum BorderDirEnum
        Both
        Horizontal
        Vertical
    End Enum

    Public Enum FocusRectEnum
        None
        Solid
    End Enum

    Public Enum HighLightEnum
        Always
        Never
    End Enum

    Public Enum SelectionModeEnum
        Cell
        Row
    End Enum

    ''' <summary>A block of cells from (r1, c1) to (r2, c2), inclusive.</summary>
    Public Class CellRange
        Public r1, c1, r2, c2 As Integer
        Private ReadOnly mGrid As C1FlexGrid

        Friend Sub New(grid As C1FlexGrid, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            mGrid = grid
            r1 = Math.Min(row1, row2) : r2 = Math.Max(row1, row2)
            c1 = Math.Min(col1, col2) : c2 = Math.Max(col1, col2)
        End Sub

        ''' <summary>Gets the style of the first cell; setting gives every cell of the range that style.</summary>
        Public Property Style As CellStyle
            Get
                Return mGrid.GetCellStyle(r1, c1)
            End Get
            Set(value As CellStyle)
                For r As Integer = r1 To r2
                    For c As Integer = c1 To c2
                        mGrid.SetCellStyle(r, c, value)
                    Next
                Next
            End Set
        End Property
    End Class

    Public Class RangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldRange As CellRange
        Public ReadOnly Property NewRange As CellRange

        Friend Sub New(oldRange As CellRange, newRange As CellRange)
            Me.OldRange = oldRange
            Me.NewRange = newRange
        End Sub
    End Class

End Namespace

Namespace C1.Win.C1FlexGrid.Util.BaseControls

    Public Enum BorderStyleEnum
        None
    End Enum

End Namespace
