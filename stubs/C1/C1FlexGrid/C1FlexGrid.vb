' Stand-in for ComponentOne's C1FlexGrid, written for ObtaVio: the grid control. It keeps rows,
' columns, cell data, styles and images, paints them (merging equal neighbours where asked),
' tracks the cursor cell and reports which cell is under the mouse.

Namespace C1.Win.C1FlexGrid

    Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Styles As CellStyleCollection
        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Cols As ColumnCollection

        ''' <summary>Raised whenever the cursor cell (Row, Col) moves, by code or by a click.</summary>
        Public Event AfterRowColChange(sender As Object, e As RangeEventArgs)

        Private mRow, mCol, mTopRow As Integer
        Private mRedraw As Boolean = True
        Private mExtendLastCol As Boolean
        Private mAllowMerging As AllowMergingEnum = AllowMergingEnum.None
        Private mScrollBars As ScrollBars = ScrollBars.Both
        Private mMouse As New Point(-1, -1)
        Private ReadOnly mVBar As New VScrollBar With {.Dock = DockStyle.Right, .Visible = False, .SmallChange = 1, .LargeChange = 1}
        Private mVBarShown As Boolean

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            Styles = New CellStyleCollection(Me)
            Rows = New RowCollection(Me)
            Cols = New ColumnCollection(Me)
            Cols.Count = 10
            Rows.Count = 50
            AddHandler mVBar.Scroll, Sub() TopRow = mVBar.Value
            Controls.Add(mVBar)
        End Sub

        ' ---- Designer-set properties: kept, and apart from HighLight and SelectionMode, not used.

        Public Property AllowEditing As Boolean = True
        ''' <summary>
        ''' Only stored in this stub; C1FlexGrid reads this string to set up its columns.
        ''' </summary>
        Public Property ColumnInfo As String
        ''' <summary>
        ''' Only stored in this stub; C1FlexGrid reads this string to define its cell styles.
        ''' </summary>
        Public Property StyleInfo As String
        ''' <summary>
        ''' Never read in this stub, so no focus rectangle is drawn; C1FlexGrid draws one around the
        ''' cursor cell unless this is None.
        ''' </summary>
        Public Property FocusRect As FocusRectEnum = FocusRectEnum.Solid
        ''' <summary>
        ''' Never read in this stub; in C1FlexGrid, True shows the full text of a cut-off cell in a
        ''' tooltip.
        ''' </summary>
        Public Property ShowCellLabels As Boolean
        Public Property BorderStyle As Util.BaseControls.BorderStyleEnum
        ''' <summary>Never: the cursor cell is painted like any other; Always: with the Highlight style's colours.</summary>
        Public Property HighLight As HighLightEnum = HighLightEnum.Always
        ''' <summary>Row: the highlight covers the cursor's whole row.</summary>
        Public Property SelectionMode As SelectionModeEnum = SelectionModeEnum.Cell

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Repaint()
        End Sub

        ' ---- Layout options

        ''' <summary>False suspends painting until it is set back to True.</summary>
        Public Property Redraw As Boolean
            Get
                Return mRedraw
            End Get
            Set(value As Boolean)
                mRedraw = value : Repaint()
            End Set
        End Property

        ''' <summary>The last visible column is widened on screen to reach the right edge.</summary>
        Public Property ExtendLastCol As Boolean
            Get
                Return mExtendLastCol
            End Get
            Set(value As Boolean)
                mExtendLastCol = value : Repaint()
            End Set
        End Property

        ''' <summary>Free: equal, non-empty neighbours merge along rows and down columns whose AllowMerging is True.</summary>
        Public Property AllowMerging As AllowMergingEnum
            Get
                Return mAllowMerging
            End Get
            Set(value As AllowMergingEnum)
                mAllowMerging = value : Repaint()
            End Set
        End Property

        ''' <summary>Vertical (or Both) shows a vertical scroll bar when the rows do not fit.</summary>
        Public Property ScrollBars As ScrollBars
            Get
                Return mScrollBars
            End Get
            Set(value As ScrollBars)
                mScrollBars = value : Repaint()
            End Set
        End Property

        ' ---- Cell contents

        Private Function Cell(r As Integer, c As Integer, create As Boolean) As CellData
            If r < 0 OrElse r >= Rows.Count OrElse c < 0 OrElse c >= Cols.Count Then
                Throw New ArgumentOutOfRangeException("row/col", $"Cell ({r}, {c}) is outside the grid.")
            End If
            Dim cd As CellData = Nothing
            If Not Rows(r).Cells.TryGetValue(c, cd) AndAlso create Then
                cd = New CellData()
                Rows(r).Cells(c) = cd
            End If
            Return cd
        End Function

        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                Return GetData(row, col)
            End Get
            Set(value As Object)
                SetData(row, col, value)
            End Set
        End Property

        Public Function GetData(row As Integer, col As Integer) As Object
            Dim cd As CellData = Cell(row, col, False)
            Return If(cd Is Nothing, Nothing, cd.Data)
        End Function

        Public Sub SetData(row As Integer, col As Integer, value As Object)
            Cell(row, col, True).Data = value
            Repaint()
        End Sub

        Public Sub SetData(range As CellRange, value As Object)
            For r As Integer = range.r1 To range.r2
                For c As Integer = range.c1 To range.c2
                    Cell(r, c, True).Data = value
                Next
            Next
            Repaint()
        End Sub

        Public Function GetCellRange(row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer) As CellRange
            Return New CellRange(Me, row1, col1, row2, col2)
        End Function

        ''' <summary>The cell's own style (Nothing when it has none).</summary>
        Public Function GetCellStyle(row As Integer, col As Integer) As CellStyle
            Dim cd As CellData = Cell(row, col, False)
            Return If(cd Is Nothing, Nothing, cd.Style)
        End Function

        ''' <summary>Gives the cell its own style, which wins over its column's and row's styles.</summary>
        Public Sub SetCellStyle(row As Integer, col As Integer, style As CellStyle)
            Cell(row, col, True).Style = style
            Repaint()
        End Sub

        ''' <summary>An image drawn centred in the cell, over its background and under its text.</summary>
        Public Sub SetCellImage(row As Integer, col As Integer, image As Image)
            Cell(row, col, True).Image = image
            Repaint()
        End Sub

        ''' <summary>The style a cell is painted with: its own, else its column's, else its row's, else Normal.</summary>
        Private Function StyleAt(r As Integer, c As Integer) As CellStyle
            Dim st As CellStyle = GetCellStyle(r, c)
            If st Is Nothing Then st = Cols(c).Style
            If st Is Nothing Then st = Rows(r).Style
            Return If(st, Styles.Normal)
        End Function

        ''' <summary>The block of cells that (r, c) is painted as one with.</summary>
        Private Function MergedRange(r As Integer, c As Integer) As CellRange
            Dim rg As New CellRange(Me, r, c, r, c)
            Dim d As Object = GetData(r, c)
            If mAllowMerging = AllowMergingEnum.None OrElse d Is Nothing OrElse d.ToString() = "" Then Return rg
            If Rows(r).AllowMerging Then
                While rg.c1 > 0 AndAlso Equals(GetData(r, rg.c1 - 1), d) : rg.c1 -= 1 : End While
                While rg.c2 < Cols.Count - 1 AndAlso Equals(GetData(r, rg.c2 + 1), d) : rg.c2 += 1 : End While
            ElseIf Cols(c).AllowMerging Then
                While rg.r1 > 0 AndAlso Equals(GetData(rg.r1 - 1, c), d) : rg.r1 -= 1 : End While
                While rg.r2 < Rows.Count - 1 AndAlso Equals(GetData(rg.r2 + 1, c), d) : rg.r2 += 1 : End While
            End If
            Return rg
        End Function

        ' ---- Cursor

        Public Property Row As Integer
            Get
                Return mRow
            End Get
            Set(value As Integer)
                MoveCursor(value, mCol)
            End Set
        End Property

        Public Property Col As Integer
            Get
                Return mCol
            End Get
            Set(value As Integer)
                MoveCursor(mRow, value)
            End Set
        End Property

        ''' <summary>Moves the cursor (clamped into the grid, -1 when it is empty), scrolls it into view and raises AfterRowColChange.</summary>
        Private Sub MoveCursor(r As Integer, c As Integer)
            r = Math.Max(-1, Math.Min(r, Rows.Count - 1))
            c = Math.Max(-1, Math.Min(c, Cols.Count - 1))
            If r = mRow AndAlso c = mCol Then Return
            Dim oldRange As New CellRange(Me, mRow, mCol, mRow, mCol)
            mRow = r : mCol = c
            If r >= 0 Then ShowCell(r, Math.Max(c, 0))
            Repaint()
            RaiseEvent AfterRowColChange(Me, New RangeEventArgs(oldRange, New CellRange(Me, r, c, r, c)))
        End Sub

        ''' <summary>Called by the collections after a count changed: keeps the cursor, scroll position and cells inside the grid.</summary>
        Friend Sub CountsChanged()
            If Rows Is Nothing OrElse Cols Is Nothing Then Return
            mRow = If(Rows.Count = 0, -1, Math.Min(Math.Max(mRow, 0), Rows.Count - 1))
            mCol = If(Cols.Count = 0, -1, Math.Min(Math.Max(mCol, 0), Cols.Count - 1))
            For Each rw As Row In Rows.Items
                For Each key As Integer In rw.Cells.Keys.Where(Function(k) k >= Cols.Count).ToList()
                    rw.Cells.Remove(key)
                Next
            Next
            mTopRow = Math.Min(mTopRow, MaxTopRow())
            Repaint()
        End Sub

        ' ---- Geometry (client coordinates; rows scroll by TopRow, columns do not scroll)

        Private ReadOnly Property DataWidth As Integer
            Get
                Return ClientSize.Width - If(mVBarShown, mVBar.Width, 0)
            End Get
        End Property

        Private Function ColX(c As Integer) As Integer
            Dim x As Integer = 0
            For i As Integer = 0 To c - 1
                x += Cols(i).Extent
            Next
            Return x
        End Function

        Private Function ColW(c As Integer) As Integer
            Dim w As Integer = Cols(c).Extent
            If mExtendLastCol AndAlso w > 0 AndAlso Cols.Items.FindLastIndex(Function(k) k.Visible) = c Then
                w = Math.Max(w, DataWidth - ColX(c))
            End If
            Return w
        End Function

        Private Function RowY(r As Integer) As Integer
            Dim y As Integer = 0
            For i As Integer = Math.Min(r, mTopRow) To Math.Max(r, mTopRow) - 1
                y += Rows(i).Extent
            Next
            Return If(r < mTopRow, -y, y)
        End Function

        Private Function RangeRect(rg As CellRange) As Rectangle
            Dim x As Integer = ColX(rg.c1), y As Integer = RowY(rg.r1)
            Return New Rectangle(x, y, ColX(rg.c2) + ColW(rg.c2) - x, RowY(rg.r2) + Rows(rg.r2).Extent - y)
        End Function

        ''' <summary>The cell's rectangle in client coordinates; for a merged cell, the whole merged block.</summary>
        Public Function GetCellRect(row As Integer, col As Integer) As Rectangle
            If row < 0 OrElse row >= Rows.Count OrElse col < 0 OrElse col >= Cols.Count Then Return Rectangle.Empty
            Return RangeRect(MergedRange(row, col))
        End Function

        ''' <summary>The cell at a client point, or (-1, -1) when the point is on no cell.</summary>
        Private Function HitTest(pt As Point) As Point
            If pt.X < 0 OrElse pt.Y < 0 OrElse pt.X >= DataWidth Then Return New Point(-1, -1)
            Dim hitRow As Integer = -1, hitCol As Integer = -1, pos As Integer = 0
            For r As Integer = mTopRow To Rows.Count - 1
                pos += Rows(r).Extent
                If pt.Y < pos Then hitRow = r : Exit For
            Next
            pos = 0
            For c As Integer = 0 To Cols.Count - 1
                pos += ColW(c)
                If pt.X < pos Then hitCol = c : Exit For
            Next
            If hitRow < 0 OrElse hitCol < 0 Then Return New Point(-1, -1)
            Return New Point(hitCol, hitRow)
        End Function

        Public ReadOnly Property MouseRow As Integer
            Get
                Return HitTest(mMouse).Y
            End Get
        End Property

        Public ReadOnly Property MouseCol As Integer
            Get
                Return HitTest(mMouse).X
            End Get
        End Property

        ' ---- Scrolling

        ''' <summary>The largest TopRow that still leaves the client area filled.</summary>
        Private Function MaxTopRow() As Integer
            Dim h As Integer = 0
            For r As Integer = Rows.Count - 1 To 0 Step -1
                h += Rows(r).Extent
                If h > ClientSize.Height Then Return Math.Min(r + 1, Rows.Count - 1)
            Next
            Return 0
        End Function

        ''' <summary>The first row shown at the top.</summary>
        Public Property TopRow As Integer
            Get
                Return mTopRow
            End Get
            Set(value As Integer)
                value = Math.Max(0, Math.Min(value, MaxTopRow()))
                If value = mTopRow Then Return
                mTopRow = value : Repaint()
            End Set
        End Property

        ''' <summary>Scrolls so that the row is fully shown (columns do not scroll).</summary>
        Public Sub ShowCell(row As Integer, col As Integer)
            If row < 0 OrElse row >= Rows.Count Then Return
            If row < mTopRow Then
                mTopRow = row
            Else
                While mTopRow < row AndAlso RowY(row) + Rows(row).Extent > ClientSize.Height
                    mTopRow += 1
                End While
            End If
            Repaint()
        End Sub

        Private Sub UpdateScrollBar()
            Dim maxTop As Integer = MaxTopRow()
            ' This stub has only a vertical bar and never scrolls columns; with Horizontal or
            ' Both, C1FlexGrid also scrolls columns with a horizontal bar.
            Dim show As Boolean = (mScrollBars And ScrollBars.Vertical) <> 0 AndAlso maxTop > 0
            If show Then
                mVBar.Maximum = maxTop
                mVBar.Value = Math.Min(mTopRow, maxTop)
            End If
            If show <> mVBarShown Then
                mVBarShown = show
                mVBar.Visible = show
            End If
        End Sub

        ' ---- Painting

        ''' <summary>Schedules a full repaint unless Redraw is off.</summary>
        Friend Sub Repaint()
            If Not mRedraw OrElse Rows Is Nothing OrElse Cols Is Nothing Then Return
            UpdateScrollBar()
            Invalidate()
        End Sub

        ''' <summary>Repaints the cells painted with this style (everything for the built-in styles).</summary>
        Friend Sub OnCellStyleChanged(st As CellStyle)
            If Not mRedraw OrElse Styles Is Nothing OrElse Rows Is Nothing OrElse Cols Is Nothing Then Return
            If st Is Styles.Normal OrElse st Is Styles.EmptyArea OrElse st Is Styles.Highlight Then
                Invalidate()
                Return
            End If
            For r As Integer = 0 To Rows.Count - 1
                For c As Integer = 0 To Cols.Count - 1
                    If StyleAt(r, c) Is st Then Invalidate(GetCellRect(r, c))
                Next
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If mRedraw Then PaintCells(e.Graphics)
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintCells(g As Graphics)
            Dim lastCol As Integer = Cols.Count - 1
            Dim cellsW As Integer = If(lastCol < 0, 0, ColX(lastCol) + ColW(lastCol))
            Dim cellsH As Integer = If(Rows.Count = 0, 0, RowY(Rows.Count - 1) + Rows(Rows.Count - 1).Extent)
            Dim empty As Color = Styles.EmptyArea.BackColor
            If empty.A > 0 Then
                Using area As New Region(ClientRectangle), b As New SolidBrush(empty)
                    area.Exclude(New Rectangle(0, 0, cellsW, cellsH))
                    g.FillRegion(b, area)
                End Using
            End If
            Dim painted As New HashSet(Of Long)
            For r As Integer = mTopRow To Rows.Count - 1
                If RowY(r) >= ClientSize.Height Then Exit For
                If Rows(r).Extent = 0 Then Continue For
                For c As Integer = 0 To lastCol
                    If Cols(c).Extent = 0 Then Continue For
                    Dim rg As CellRange = MergedRange(r, c)
                    If painted.Add(CLng(rg.r1) * 100000L + rg.c1) Then PaintCell(g, rg)
                Next
            Next
        End Sub

        Private Sub PaintCell(g As Graphics, rg As CellRange)
            Dim rect As Rectangle = RangeRect(rg)
            If rect.Width <= 0 OrElse rect.Height <= 0 Then Return
            Dim st As CellStyle = StyleAt(rg.r1, rg.c1)
            Dim normal As CellStyle = Styles.Normal
            Dim back As Color = If(st.BackColor.IsEmpty, normal.BackColor, st.BackColor)
            Dim fore As Color = If(Not st.ForeColor.IsEmpty, st.ForeColor, If(normal.ForeColor.IsEmpty, ForeColor, normal.ForeColor))
            Dim lit As Boolean = HighLight <> HighLightEnum.Never AndAlso mRow >= rg.r1 AndAlso mRow <= rg.r2 AndAlso
                (SelectionMode = SelectionModeEnum.Row OrElse (mCol >= rg.c1 AndAlso mCol <= rg.c2))
            If lit Then
                back = Styles.Highlight.BackColor
                If Not Styles.Highlight.ForeColor.IsEmpty AndAlso fore.A > 0 Then fore = Styles.Highlight.ForeColor
            End If

            g.SetClip(rect)
            If back.A > 0 Then
                Using b As New SolidBrush(back)
                    g.FillRectangle(b, rect)
                End Using
            End If
            If st.BackgroundImage IsNot Nothing Then DrawImage(g, st.BackgroundImage, rect, st.BackgroundImageLayout)
            Dim cd As CellData = Cell(rg.r1, rg.c1, False)
            If cd IsNot Nothing AndAlso cd.Image IsNot Nothing Then DrawImage(g, cd.Image, rect, ImageAlignEnum.CenterCenter)

            Dim text As String = If(cd Is Nothing OrElse cd.Data Is Nothing, "", cd.Data.ToString())
            If text <> "" AndAlso fore.A > 0 Then
                Dim m As CellMargins = st.Margins
                Dim textRect As New RectangleF(rect.X + m.Left, rect.Y + m.Top, rect.Width - m.Left - m.Right, rect.Height - m.Top - m.Bottom)
                Using fmt As New StringFormat(), b As New SolidBrush(fore)
                    fmt.Alignment = If(st.TextAlign = TextAlignEnum.CenterCenter, StringAlignment.Center, StringAlignment.Near)
                    fmt.LineAlignment = StringAlignment.Center
                    fmt.Trimming = StringTrimming.EllipsisCharacter
                    If Not st.WordWrap Then fmt.FormatFlags = StringFormatFlags.NoWrap
                    g.DrawString(text, If(st.Font, If(normal.Font, Font)), b, textRect, fmt)
                End Using
            End If

            Dim bd As CellBorder = st.Border
            If bd.Style = BorderStyleEnum.Flat AndAlso bd.Width > 0 Then
                Using b As New SolidBrush(bd.Color)
                    If bd.Direction <> BorderDirEnum.Vertical Then g.FillRectangle(b, rect.X, rect.Bottom - bd.Width, rect.Width, bd.Width)
                    If bd.Direction <> BorderDirEnum.Horizontal Then g.FillRectangle(b, rect.Right - bd.Width, rect.Y, bd.Width, rect.Height)
                End Using
            End If
            g.ResetClip()
        End Sub

        ''' <summary>Draws an image into a cell rectangle: stretched, tiled, or at its own size in one of nine positions.</summary>
        Private Shared Sub DrawImage(g As Graphics, img As Image, rect As Rectangle, layout As ImageAlignEnum)
            If layout = ImageAlignEnum.Stretch Then
                g.DrawImage(img, rect)
            ElseIf layout = ImageAlignEnum.Tile Then
                Using b As New TextureBrush(img, WrapMode.Tile)
                    b.TranslateTransform(rect.X, rect.Y)
                    g.FillRectangle(b, rect)
                End Using
            Else
                Dim h As Integer = CInt(layout) \ 3, v As Integer = CInt(layout) Mod 3
                Dim x As Integer = rect.X + (rect.Width - img.Width) * h \ 2
                Dim y As Integer = rect.Y + (rect.Height - img.Height) * v \ 2
                g.DrawImage(img, x, y, img.Width, img.Height)
            End If
        End Sub

        ' ---- Mouse

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            mMouse = e.Location
            If e.Button = MouseButtons.Left Then
                Dim hit As Point = HitTest(e.Location)
                If hit.Y >= 0 Then MoveCursor(hit.Y, hit.X)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            mMouse = e.Location
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            mMouse = e.Location
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            mMouse = New Point(-1, -1)
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            TopRow -= Math.Sign(e.Delta) * 3
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Repaint()
        End Sub

    End Class

End Namespace
