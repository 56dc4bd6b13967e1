' Stand-in for ComponentOne's C1FlexGrid, written for ObtaVio: rows, columns and their
' collections.

Namespace C1.Win.C1FlexGrid

    ''' <summary>What one row or column has in common: visibility, merging and a style.</summary>
    Public MustInherit Class RowCol
        Protected ReadOnly mGrid As C1FlexGrid
        Private mVisible As Boolean = True
        Private mAllowMerging As Boolean
        Private mStyle As CellStyle
        Protected mSize As Integer = -1

        ''' <summary>Position in its collection; rows and columns are only added or removed at the end.</summary>
        Public ReadOnly Property Index As Integer

        Friend Sub New(grid As C1FlexGrid, position As Integer)
            mGrid = grid
            Index = position
        End Sub

        ''' <summary>A hidden row or column takes no space.</summary>
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value : mGrid.Repaint()
            End Set
        End Property

        ''' <summary>With the grid's AllowMerging = Free, neighbouring equal cells along this row (or down this column) merge.</summary>
        Public Property AllowMerging As Boolean
            Get
                Return mAllowMerging
            End Get
            Set(value As Boolean)
                mAllowMerging = value : mGrid.Repaint()
            End Set
        End Property

        ''' <summary>Style for cells of this row or column that have no style of their own.</summary>
        Public Property Style As CellStyle
            Get
                Return mStyle
            End Get
            Set(value As CellStyle)
                mStyle = value : mGrid.Repaint()
            End Set
        End Property

        ''' <summary>Space on screen: 0 when hidden.</summary>
        Friend MustOverride ReadOnly Property Extent As Integer
    End Class

    Public Class Row
        Inherits RowCol

        ''' <summary>Cell contents of this row by column index.</summary>
        Friend ReadOnly Cells As New Dictionary(Of Integer, CellData)

        Friend Sub New(grid As C1FlexGrid, position As Integer)
            MyBase.New(grid, position)
        End Sub

        ''' <summary>Height in pixels; Rows.DefaultSize until set.</summary>
        Public Property Height As Integer
            Get
                Return If(mSize < 0, mGrid.Rows.DefaultSize, mSize)
            End Get
            Set(value As Integer)
                mSize = Math.Max(0, value) : mGrid.Repaint()
            End Set
        End Property

        Friend Overrides ReadOnly Property Extent As Integer
            Get
                Return If(Visible, Height, 0)
            End Get
        End Property
    End Class

    Public Class Column
        Inherits RowCol

        Public Property Name As String = ""

        Friend Sub New(grid As C1FlexGrid, position As Integer)
            MyBase.New(grid, position)
        End Sub

        ''' <summary>Width in pixels; Cols.DefaultSize until set. ExtendLastCol does not change it.</summary>
        Public Property Width As Integer
            Get
                Return If(mSize < 0, mGrid.Cols.DefaultSize, mSize)
            End Get
            Set(value As Integer)
                mSize = Math.Max(0, value) : mGrid.Repaint()
            End Set
        End Property

        Friend Overrides ReadOnly Property Extent As Integer
            Get
                Return If(Visible, Width, 0)
            End Get
        End Property
    End Class

    Friend Class CellData
        Public Data As Object
        Public Style As CellStyle
        Public Image As Image
    End Class

    Public MustInherit Class RowColCollection(Of T As RowCol)
        Protected ReadOnly mGrid As C1FlexGrid
        Friend ReadOnly Items As New List(Of T)
        Private mDefaultSize As Integer

        Friend Sub New(grid As C1FlexGrid, defaultSize As Integer)
            mGrid = grid
            mDefaultSize = defaultSize
        End Sub

        Protected MustOverride Function Create(position As Integer) As T

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return Items(index)
            End Get
        End Property

        ''' <summary>Setting adds rows or columns at the end, or removes them (and their cells) from the end.</summary>
        Public Property Count As Integer
            Get
                Return Items.Count
            End Get
            Set(value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException(NameOf(Count))
                While Items.Count < value
                    Items.Add(Create(Items.Count))
                End While
                If Items.Count > value Then Items.RemoveRange(value, Items.Count - value)
                mGrid.CountsChanged()
            End Set
        End Property

        ''' <summary>Number of fixed (header) rows or columns; kept but not treated differently.</summary>
        Public Property Fixed As Integer

        ''' <summary>Size of rows or columns whose own size was never set.</summary>
        Public Property DefaultSize As Integer
            Get
                Return mDefaultSize
            End Get
            Set(value As Integer)
                mDefaultSize = value : mGrid.Repaint()
            End Set
        End Property
    End Class

    Public Class RowCollection
        Inherits RowColCollection(Of Row)

        Friend Sub New(grid As C1FlexGrid)
            MyBase.New(grid, 19)
        End Sub

        Protected Overrides Function Create(position As Integer) As Row
            Return New Row(mGrid, position)
        End Function

        ''' <summary>Adds one row at the end and returns it.</summary>
        Public Function Add() As Row
            Count += 1
            Return Items(Count - 1)
        End Function
    End Class

    Public Class ColumnCollection
        Inherits RowColCollection(Of Column)

        Friend Sub New(grid As C1FlexGrid)
            MyBase.New(grid, 60)
        End Sub

        Protected Overrides Function Create(position As Integer) As Column
            Return New Column(mGrid, position)
        End Function

        ''' <summary>The column with this Name (case-insensitive), or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As Column
            Get
                Return Items.Find(Function(col) String.Equals(col.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

End Namespace
