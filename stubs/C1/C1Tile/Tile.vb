' Stand-in for ComponentOne's C1Tile, written for ObtaVio: a Tile is a real Control that paints
' itself from its Template and reports clicks to the C1TileControl that owns its Group.
Namespace C1.Win.C1Tile

    ''' <summary>
    ''' Tile is a Control that fills its BackColor and then, when its alpha is above zero, the
    ''' active template's BackColor, before the template lays out and paints its elements. The
    ''' active template is the tile's own, or else the owning control's DefaultTemplate, reached
    ''' through Group.Owner. Setting the size, template, text or image slot properties repaints the
    ''' tile and asks the owner for a layout, while IntValue, IntValue1 and Image only repaint. A
    ''' tile is shown only when its own flag and its group's Visible are both true. SetGroup and
    ''' Group.Visible call ApplyVisibility, whose _applying flag keeps SetVisibleCore from
    ''' overwriting the stored flag. A click raises the owner's TileClicked only when the tile is
    ''' enabled and its template is missing or enabled.
    ''' </summary>
    Public Class TileEventArgs
        Inherits EventArgs

        Public Sub New(tile As Tile)
            Me.Tile = tile
        End Sub

        Public ReadOnly Property Tile As Tile
    End Class

    Public Class Tile
        Inherits Control

        Private ReadOnly _texts(9) As String
        Private ReadOnly _images(9) As Image
        Private _group As Group
        Private _template As Template
        Private _image As Image
        Private _intValue, _intValue1 As Integer
        Private _hSize As Integer = 1, _vSize As Integer = 1
        Private _visible As Boolean = True
        Private _applying As Boolean

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.FromArgb(0, 120, 170)
            Size = New Size(112, 112)
        End Sub

        ''' <summary>The Group whose Tiles hold this tile (Nothing when in none).</summary>
        Public ReadOnly Property Group As Group
            Get
                Return _group
            End Get
        End Property

        ''' <summary>Nothing = the owning control's DefaultTemplate.</summary>
        Public Property Template As Template
            Get
                Return _template
            End Get
            Set(value As Template)
                _template = value
                Changed()
            End Set
        End Property

        ''' <summary>Width in grid cells (at least 1).</summary>
        Public Property HorizontalSize As Integer
            Get
                Return _hSize
            End Get
            Set(value As Integer)
                _hSize = Math.Max(1, value)
                Changed()
            End Set
        End Property

        ''' <summary>Height in grid cells (at least 1).</summary>
        Public Property VerticalSize As Integer
            Get
                Return _vSize
            End Get
            Set(value As Integer)
                _vSize = Math.Max(1, value)
                Changed()
            End Set
        End Property

        Public Property IntValue As Integer
            Get
                Return _intValue
            End Get
            Set(value As Integer)
                _intValue = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Also picks the frame of an ImageElement whose ImageColumns &gt; 1.</summary>
        Public Property IntValue1 As Integer
            Get
                Return _intValue1
            End Get
            Set(value As Integer)
                _intValue1 = value
                Invalidate()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Invalidate()
            End Set
        End Property

        Public Property Text1 As String
            Get
                Return _texts(1)
            End Get
            Set(value As String)
                _texts(1) = value
                Changed()
            End Set
        End Property

        Public Property Text2 As String
            Get
                Return _texts(2)
            End Get
            Set(value As String)
                _texts(2) = value
                Changed()
            End Set
        End Property

        Public Property Text3 As String
            Get
                Return _texts(3)
            End Get
            Set(value As String)
                _texts(3) = value
                Changed()
            End Set
        End Property

        Public Property Text4 As String
            Get
                Return _texts(4)
            End Get
            Set(value As String)
                _texts(4) = value
                Changed()
            End Set
        End Property

        Public Property Text5 As String
            Get
                Return _texts(5)
            End Get
            Set(value As String)
                _texts(5) = value
                Changed()
            End Set
        End Property

        Public Property Text6 As String
            Get
                Return _texts(6)
            End Get
            Set(value As String)
                _texts(6) = value
                Changed()
            End Set
        End Property

        Public Property Text7 As String
            Get
                Return _texts(7)
            End Get
            Set(value As String)
                _texts(7) = value
                Changed()
            End Set
        End Property

        Public Property Text8 As String
            Get
                Return _texts(8)
            End Get
            Set(value As String)
                _texts(8) = value
                Changed()
            End Set
        End Property

        Public Property Text9 As String
            Get
                Return _texts(9)
            End Get
            Set(value As String)
                _texts(9) = value
                Changed()
            End Set
        End Property

        Public Property Image1 As Image
            Get
                Return _images(1)
            End Get
            Set(value As Image)
                _images(1) = value
                Changed()
            End Set
        End Property

        Public Property Image2 As Image
            Get
                Return _images(2)
            End Get
            Set(value As Image)
                _images(2) = value
                Changed()
            End Set
        End Property

        Public Property Image3 As Image
            Get
                Return _images(3)
            End Get
            Set(value As Image)
                _images(3) = value
                Changed()
            End Set
        End Property

        Public Property Image4 As Image
            Get
                Return _images(4)
            End Get
            Set(value As Image)
                _images(4) = value
                Changed()
            End Set
        End Property

        Public Property Image5 As Image
            Get
                Return _images(5)
            End Get
            Set(value As Image)
                _images(5) = value
                Changed()
            End Set
        End Property

        Public Property Image6 As Image
            Get
                Return _images(6)
            End Get
            Set(value As Image)
                _images(6) = value
                Changed()
            End Set
        End Property

        Public Property Image7 As Image
            Get
                Return _images(7)
            End Get
            Set(value As Image)
                _images(7) = value
                Changed()
            End Set
        End Property

        Public Property Image8 As Image
            Get
                Return _images(8)
            End Get
            Set(value As Image)
                _images(8) = value
                Changed()
            End Set
        End Property

        Public Property Image9 As Image
            Get
                Return _images(9)
            End Get
            Set(value As Image)
                _images(9) = value
                Changed()
            End Set
        End Property

        ''' <summary>The tile's own visibility (the Control's Visible getter would also
        ''' report False while the form is not shown). A hidden tile takes no room.</summary>
        Public Shadows Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                ApplyVisibility()
            End Set
        End Property

        Protected Overrides Sub SetVisibleCore(value As Boolean)
            If Not _applying Then _visible = value
            MyBase.SetVisibleCore(_visible AndAlso (_group Is Nothing OrElse _group.Visible))
            RequestLayout()
        End Sub

        ''' <summary>Shows the control when the tile and its group are both visible.</summary>
        Friend Sub ApplyVisibility()
            _applying = True
            Try
                SetVisibleCore(_visible)
            Finally
                _applying = False
            End Try
        End Sub

        Friend Function GetText(i As Integer) As String
            Return _texts(i)
        End Function

        Friend Function GetImage(i As Integer) As Image
            Return _images(i)
        End Function

        Friend Sub SetGroup(g As Group)
            _group = g
            ApplyVisibility()
        End Sub

        Friend ReadOnly Property TileControl As C1TileControl
            Get
                Return If(_group Is Nothing, Nothing, _group.Owner)
            End Get
        End Property

        Friend Function ActiveTemplate() As Template
            If _template IsNot Nothing Then Return _template
            Dim tc As C1TileControl = TileControl
            Return If(tc Is Nothing, Nothing, tc.DefaultTemplate)
        End Function

        Private Sub RequestLayout()
            Dim tc As C1TileControl = TileControl
            If tc IsNot Nothing Then tc.RequestLayout()
        End Sub

        Private Sub Changed()
            Invalidate()
            RequestLayout()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim tpl As Template = ActiveTemplate()
            Using b As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
            If tpl IsNot Nothing Then
                If tpl.BackColor.A > 0 Then
                    Using b As New SolidBrush(tpl.BackColor)
                        e.Graphics.FillRectangle(b, ClientRectangle)
                    End Using
                End If
                tpl.PaintTile(e.Graphics, Me, ClientRectangle)
            End If
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>A click raises the owner's TileClicked unless the tile's template is disabled.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim tc As C1TileControl = TileControl
            Dim tpl As Template = ActiveTemplate()
            If tc IsNot Nothing AndAlso Enabled AndAlso (tpl Is Nothing OrElse tpl.Enabled) Then tc.RaiseTileClicked(Me)
        End Sub
    End Class

End Namespace
