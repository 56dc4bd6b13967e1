' Tile groups that collect and size tiles. MyInit makes two passes over the group's tiles: the
' first finds the largest preferred width and height among their Main panels, and the second gives
' every Main that shared size and places it at its tile's Margins. addTilesToGrid moves each tile
' into the group's panel field. MyTileGroupExtended has the same properties and the same
' tile-adding loop, but its MyInit is empty. Each MyTile adds its Main panel to its own controls
' when it is constructed.
Imports System.ComponentModel
Imports C1.Win.C1Tile

Class MyTileGroup
    Inherits TileGroup

    Dim panel As Panel

    Dim ctrlSizeW As Integer
    Dim ctrlSizeH As Integer
    Dim aw As Integer
    Dim ah As Integer


    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property AvailableWidth As Integer
        Get
            Return aw
        End Get

    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property AvailableHeight As Integer
        Get

            Return ah
        End Get

    End Property

    Public Sub addTilesToGrid()
        ' The loop variable is typed MyTile, so every tile in Tiles must be a MyTile.
        For Each t As MyTile In Me.Tiles
            panel.Controls.Add(t)
        Next

    End Sub

    Public Sub MyInit()
        For Each t As MyTile In Me.Tiles
            ' The running maxima live in fields and are never reset, so a later call cannot shrink
            ' them. For example, Mains of 80x40 and 120x30 give 120x40.
            If t.Main.ActualSize.Width > ctrlSizeW Then ctrlSizeW = t.Main.ActualSize.Width
            If t.Main.ActualSize.Height > ctrlSizeH Then ctrlSizeH = t.Main.ActualSize.Height
        Next

        For Each t As MyTile In Me.Tiles
            ' Near becomes Main's X offset and Far its Y offset.
            t.Main.Location = New Point(t.Margins.Near, t.Margins.Far)
            t.Main.Size = New Size(ctrlSizeW, ctrlSizeH)
        Next

    End Sub

End Class

Class MyTileGroupExtended
    Inherits TileGroup

    Dim panel As Panel

    Dim ctrlSizeW As Integer
    Dim ctrlSizeH As Integer
    Dim aw As Integer
    Dim ah As Integer


    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property AvailableWidth As Integer
        Get
            Return aw
        End Get

    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property AvailableHeight As Integer
        Get

            Return ah
        End Get

    End Property

    Public Sub addTilesToGrid()
        For Each t As Tile In Me.Tiles
            panel.Controls.Add(t)
        Next

    End Sub

    Public Sub MyInit()


    End Sub

End Class

''' <summary>
''' A tile group that MyTileGroup and MyTileGroupExtended build on.
''' </summary>
Class TileGroup
    Inherits Group
End Class

''' <summary>
''' A tile holding its content in Main, placed by MyTileGroup.MyInit at its Margins.
''' </summary>
Class MyTile
    Inherits Tile

    Public ReadOnly Property Main As New TileMain
    Public ReadOnly Property Margins As New TileMargins

    Public Sub New()
        ' Main becomes a child control of the tile, so it is positioned relative to the tile.
        Controls.Add(Main)
    End Sub

    Public Class TileMain
        Inherits Panel

        ''' <summary>
        ''' The size the content needs.
        ''' </summary>
        Public ReadOnly Property ActualSize As Size
            Get
                Return PreferredSize
            End Get
        End Property
    End Class

    Public Class TileMargins
        Public Property Near As Integer
        Public Property Far As Integer
    End Class
End Class
