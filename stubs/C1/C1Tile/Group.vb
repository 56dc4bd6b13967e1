' Stand-in for ComponentOne's C1Tile, written for ObtaVio: a Group is a captioned run of tiles
' inside a C1TileControl; its collections keep the tiles' Group and the control's children in step.
Namespace C1.Win.C1Tile

    ''' <summary>
    ''' Keeps groups, their tiles and the owning C1TileControl linked. Putting a group into a
    ''' GroupCollection calls SetOwner, which attaches each of the group's tiles to the control and
    ''' requests a layout. Replacing, removing or clearing groups detaches those tiles again. A
    ''' TileCollection does the same for each tile: it sets the tile's Group and attaches the tile
    ''' to the group's owner when the group has one.
    ''' </summary>
    Public Class Group
        Private _text As String = ""
        Private _visible As Boolean = True
        Private _owner As C1TileControl

        Public Sub New()
            Tiles = New TileCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property Tiles As TileCollection

        ''' <summary>The caption drawn above the group's tiles.</summary>
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                If _owner IsNot Nothing Then _owner.RequestLayout()
            End Set
        End Property

        ''' <summary>A hidden group shows neither caption nor tiles and takes no room.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                For Each t As Tile In Tiles
                    t.ApplyVisibility()
                Next
                If _owner IsNot Nothing Then _owner.RequestLayout()
            End Set
        End Property

        Friend ReadOnly Property Owner As C1TileControl
            Get
                Return _owner
            End Get
        End Property

        Friend Sub SetOwner(owner As C1TileControl)
            If _owner IsNot Nothing Then
                For Each t As Tile In Tiles
                    _owner.DetachTile(t)
                Next
                _owner.RequestLayout()
            End If
            _owner = owner
            If _owner IsNot Nothing Then
                For Each t As Tile In Tiles
                    _owner.AttachTile(t)
                Next
                _owner.RequestLayout()
            End If
        End Sub
    End Class

    Public Class GroupCollection
        Inherits Collection(Of Group)

        Private ReadOnly _owner As C1TileControl

        Friend Sub New(owner As C1TileControl)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Group)
            MyBase.InsertItem(index, item)
            item.SetOwner(_owner)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Group)
            Me(index).SetOwner(Nothing)
            MyBase.SetItem(index, item)
            item.SetOwner(_owner)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim g As Group = Me(index)
            MyBase.RemoveItem(index)
            g.SetOwner(Nothing)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim old As New List(Of Group)(Me)
            MyBase.ClearItems()
            For Each g As Group In old
                g.SetOwner(Nothing)
            Next
        End Sub
    End Class

    Public Class TileCollection
        Inherits Collection(Of Tile)

        Private ReadOnly _group As Group

        Friend Sub New(group As Group)
            _group = group
        End Sub

        Private Sub Join(t As Tile)
            t.SetGroup(_group)
            If _group.Owner IsNot Nothing Then
                _group.Owner.AttachTile(t)
                _group.Owner.RequestLayout()
            End If
        End Sub

        Private Sub Leave(t As Tile)
            If _group.Owner IsNot Nothing Then
                _group.Owner.DetachTile(t)
                _group.Owner.RequestLayout()
            End If
            t.SetGroup(Nothing)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Tile)
            MyBase.InsertItem(index, item)
            Join(item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Tile)
            Leave(Me(index))
            MyBase.SetItem(index, item)
            Join(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim t As Tile = Me(index)
            MyBase.RemoveItem(index)
            Leave(t)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim old As New List(Of Tile)(Me)
            MyBase.ClearItems()
            For Each t As Tile In old
                Leave(t)
            Next
        End Sub
    End Class

End Namespace
