' Stand-in for the DevComponents DotNetBar controls: SuperTabControl and TabControl with their tab items
' and panels. A strip of tab headers is drawn at the top; clicking a header shows that tab's panel
' (the item's AttachedControl, docked in the area below the strip) and hides the others.

Namespace DevComponents.DotNetBar

    ''' <summary>Common base of the tab items: AttachedControl is the panel the tab shows.</summary>
    Public Class TabItemBase
        Inherits BaseItem

        Private _attached As Control

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(value As Control)
                _attached = value
                NotifyChanged(True)
            End Set
        End Property
    End Class

    ''' <summary>Common base of SuperTabControl and TabControl.</summary>
    Public Class TabStripBase
        Inherits Control
        Implements ISupportInitialize, IItemHost

        Private Const HeaderHeight As Integer = 26
        Private ReadOnly _tabs As SubItemsCollection
        Private _selected As Integer

        Public Sub New()
            _tabs = New SubItemsCollection(Nothing, Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _tabs
            End Get
        End Property

        Public Property TabFont As Font
        Public Property SelectedTabFont As Font

        ''' <summary>Index (in Tabs) of the tab whose panel is shown.</summary>
        Public Property SelectedTabIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                ' Setting the index only swaps the visible panel and repaints. No selection-change
                ' event is raised, unlike the library's tab controls, which report the change to
                ' handlers.
                If value = _selected Then Return
                _selected = value
                UpdatePanels()
            End Set
        End Property

        ''' <summary>The area below the tab strip (where docked panels go).</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, HeaderHeight, Width, Math.Max(0, Height - HeaderHeight))
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdatePanels()
        End Sub

        Private Sub ItemChanged(item As BaseItem, structural As Boolean) Implements IItemHost.ItemChanged
            If structural Then UpdatePanels() Else Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            UpdatePanels()
        End Sub

        Private Sub UpdatePanels()
            For i = 0 To _tabs.Count - 1
                Dim t = TryCast(_tabs(i), TabItemBase)
                If t IsNot Nothing AndAlso t.AttachedControl IsNot Nothing Then
                    t.AttachedControl.Visible = (i = _selected)
                    If i = _selected Then t.AttachedControl.BringToFront()
                End If
            Next
            Invalidate()
        End Sub

        Private Function HeaderBounds() As List(Of Rectangle)
            Dim result As New List(Of Rectangle)
            Dim x = 2
            For Each t In _tabs
                Dim w = If(t.Visible, TextRenderer.MeasureText(t.Text, If(SelectedTabFont, Font)).Width + 24, 0)
                result.Add(New Rectangle(x, 2, w, HeaderHeight - 2))
                x += w
            Next
            Return result
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim bounds = HeaderBounds()
            For i = 0 To _tabs.Count - 1
                If Not _tabs(i).Visible Then Continue For
                Dim sel = (i = _selected)
                Using b As New SolidBrush(If(sel, SystemColors.Window, SystemColors.ControlLight))
                    e.Graphics.FillRectangle(b, bounds(i))
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds(i))
                TextRenderer.DrawText(e.Graphics, _tabs(i).Text, If(sel, If(SelectedTabFont, Font), If(TabFont, Font)), bounds(i),
                                      If(_tabs(i).Enabled, ForeColor, SystemColors.GrayText),
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim bounds = HeaderBounds()
            For i = 0 To _tabs.Count - 1
                If _tabs(i).Visible AndAlso _tabs(i).Enabled AndAlso bounds(i).Contains(e.Location) Then SelectedTabIndex = i
            Next
        End Sub
    End Class

    Public Class SuperTabItem
        Inherits TabItemBase

        Public Property GlobalItem As Boolean
    End Class

    ''' <summary>A panel shown by a SuperTabItem.</summary>
    Public Class SuperTabControlPanel
        Inherits Panel

        Private _item As SuperTabItem

        Public Property TabItem As SuperTabItem
            Get
                Return _item
            End Get
            Set(value As SuperTabItem)
                _item = value
                If value IsNot Nothing AndAlso value.AttachedControl Is Nothing Then value.AttachedControl = Me
            End Set
        End Property
    End Class

    ''' <summary>The control box of a SuperTabControl (accepted, not shown).</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem

        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
    End Class

    Public Class SuperTabControl
        Inherits TabStripBase

        Public ReadOnly Property ControlBox As New SuperTabControlBox
        ''' <summary>
        ''' ReorderTabsEnabled and the spacing values are stored but ignored: headers keep the fixed
        ''' layout of HeaderBounds and cannot be dragged. The library lets the user reorder tabs by
        ''' dragging when this is on.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabHorizontalSpacing As Integer
        Public Property TabVerticalSpacing As Integer
    End Class

    Public Class TabItem
        Inherits TabItemBase

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>A panel shown by a TabItem.</summary>
    Public Class TabControlPanel
        Inherits Panel

        Private _item As TabItem

        Public ReadOnly Property Style As New TabPanelStyle

        Public Property TabItem As TabItem
            Get
                Return _item
            End Get
            Set(value As TabItem)
                _item = value
                If value IsNot Nothing AndAlso value.AttachedControl Is Nothing Then value.AttachedControl = Me
            End Set
        End Property
    End Class

    Public Class TabControl
        Inherits TabStripBase

        ''' <summary>
        ''' CanReorderTabs and TabLayoutType are stored but ignored: tabs cannot be dragged and no
        ''' navigation box appears, so surplus headers simply run past the right edge. In the
        ''' library, this layout adds a navigation box to scroll them.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property TabLayoutType As eTabLayoutType
    End Class

End Namespace
