' Stand-in for the DevComponents DotNetBar controls: MetroTilePanel and MetroTileItem. The panel draws
' the tiles of its item containers itself and raises a tile's Click when it is clicked.

Namespace DevComponents.DotNetBar.Metro

    Public Enum eMetroTileColor
        [Default]
        Green
        Blue
        Purple
        DarkPurple
        Black
    End Enum

    ''' <summary>A tile: TitleText (large, at the bottom) and Text (at the top) on a coloured rectangle.</summary>
    Public Class MetroTileItem
        Inherits BaseItem

        Private _color As eMetroTileColor, _title As String = "", _titleFont As Font

        ''' <summary>
        ''' TileStyle and SymbolColor are stored but OnPaint never reads them, so a tile is drawn
        ''' only in the colour picked by TileColor (grey when disabled). The library applies both
        ''' when it draws a tile.
        ''' </summary>
        Public ReadOnly Property TileStyle As New ElementStyle
        Public Property SymbolColor As Color

        Public Property TileColor As eMetroTileColor
            Get
                Return _color
            End Get
            Set(value As eMetroTileColor)
                _color = value
                NotifyChanged(False)
            End Set
        End Property

        Public Property TitleText As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = If(value, "")
                NotifyChanged(False)
            End Set
        End Property

        Public Property TitleTextFont As Font
            Get
                Return _titleFont
            End Get
            Set(value As Font)
                _titleFont = value
                NotifyChanged(False)
            End Set
        End Property

        Friend ReadOnly Property Color As Color
            Get
                Select Case _color
                    Case eMetroTileColor.Green : Return Color.FromArgb(0, 138, 0)
                    Case eMetroTileColor.Blue : Return Color.FromArgb(27, 161, 226)
                    Case eMetroTileColor.Purple : Return Color.FromArgb(162, 0, 255)
                    Case eMetroTileColor.DarkPurple : Return Color.FromArgb(96, 60, 170)
                    Case eMetroTileColor.Black : Return Color.FromArgb(40, 40, 40)
                    Case Else : Return Color.FromArgb(45, 137, 239)
                End Select
            End Get
        End Property
    End Class

    ''' <summary>Shows the MetroTileItems of its ItemContainers as tiles in rows, under the container's TitleText.</summary>
    Public Class MetroTilePanel
        Inherits Control
        Implements IItemHost

        Private Const TileWidth As Integer = 150, TileHeight As Integer = 80, Gap As Integer = 8
        Private ReadOnly _items As SubItemsCollection

        Public Sub New()
            _items = New SubItemsCollection(Nothing, Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ContainerControlProcessDialogKey As Boolean
        ''' <summary>
        ''' DragDropSupport and LayoutOrientation are stored but ignored here. LayoutTiles always
        ''' fills rows left to right and wraps downward, and tiles cannot be dragged. In the
        ''' library, the orientation sets the layout direction and drag-drop lets the user rearrange
        ''' tiles.
        ''' </summary>
        Public Property DragDropSupport As Boolean
        Public Property LayoutOrientation As eOrientation
        Public Property LicenseKey As String = ""

        Private Sub ItemChanged(item As BaseItem, structural As Boolean) Implements IItemHost.ItemChanged
            Invalidate()
        End Sub

        ''' <summary>Places titles and tiles; returns (item, bounds) pairs (item is an ItemContainer for a title).</summary>
        Private Function LayoutTiles() As List(Of KeyValuePair(Of BaseItem, Rectangle))
            Dim result As New List(Of KeyValuePair(Of BaseItem, Rectangle))
            Dim x = Gap, y = Gap
            Dim place = Sub(tile As BaseItem)
                            If x > Gap AndAlso x + TileWidth > Width - Gap Then
                                x = Gap
                                y += TileHeight + Gap
                            End If
                            result.Add(New KeyValuePair(Of BaseItem, Rectangle)(tile, New Rectangle(x, y, TileWidth, TileHeight)))
                            x += TileWidth + Gap
                        End Sub
            For Each it In _items
                If Not it.Visible Then Continue For
                If TypeOf it Is ItemContainer Then
                    If x > Gap Then x = Gap : y += TileHeight + Gap
                    Dim title = DirectCast(it, ItemContainer).TitleText
                    If title <> "" Then
                        result.Add(New KeyValuePair(Of BaseItem, Rectangle)(it, New Rectangle(Gap, y, Width - 2 * Gap, 30)))
                        y += 34
                    End If
                    For Each tile In it.SubItems
                        If tile.Visible AndAlso TypeOf tile Is MetroTileItem Then place(tile)
                    Next
                    If x > Gap Then x = Gap : y += TileHeight + Gap
                ElseIf TypeOf it Is MetroTileItem Then
                    place(it)
                End If
            Next
            Return result
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            For Each kv In LayoutTiles()
                Dim r = kv.Value
                If TypeOf kv.Key Is ItemContainer Then
                    Using f As New Font(Font.FontFamily, 16)
                        TextRenderer.DrawText(g, DirectCast(kv.Key, ItemContainer).TitleText, f, r, Color.FromArgb(60, 60, 60),
                                              TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
                    End Using
                    Continue For
                End If
                Dim tile = DirectCast(kv.Key, MetroTileItem)
                Dim back = If(tile.Enabled, tile.Color, Color.FromArgb(170, 170, 170))
                Dim fore = If(tile.Enabled, Color.White, Color.FromArgb(225, 225, 225))
                Using b As New SolidBrush(back)
                    g.FillRectangle(b, r)
                End Using
                Dim inner = Rectangle.Inflate(r, -6, -4)
                TextRenderer.DrawText(g, tile.Text, Font, inner, fore,
                                      TextFormatFlags.WordBreak Or TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.EndEllipsis)
                TextRenderer.DrawText(g, tile.TitleText, If(tile.TitleTextFont, Font), inner, fore,
                                      TextFormatFlags.Left Or TextFormatFlags.Bottom Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        ''' <summary>The tile at a point of the panel, or Nothing.</summary>
        Friend Function HitTest(pt As Point) As MetroTileItem
            For Each kv In LayoutTiles()
                If TypeOf kv.Key Is MetroTileItem AndAlso kv.Value.Contains(pt) Then Return DirectCast(kv.Key, MetroTileItem)
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim tile = HitTest(e.Location)
            If tile IsNot Nothing Then tile.PerformClick()
        End Sub
    End Class

End Namespace
