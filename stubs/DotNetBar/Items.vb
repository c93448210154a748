' Stand-in for the DevComponents DotNetBar controls: the item classes (BaseItem, ButtonItem, LabelItem,
' TextBoxItem, ItemContainer). Items are components; a host control (Bar, MetroTilePanel, tab control)
' shows them. In a Bar each item is shown by a Windows Forms ToolStrip item (its "view").

Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar

    ''' <summary>A control that shows items; told when an item or an item list changes.</summary>
    Friend Interface IItemHost
        Sub ItemChanged(item As BaseItem, structural As Boolean)
    End Interface

    ''' <summary>The list of sub items of an item (or the top items of a host control).</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly _owner As BaseItem
        Private ReadOnly _host As IItemHost

        Friend Sub New(owner As BaseItem, host As IItemHost)
            _owner = owner
            _host = host
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each it In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            item.ParentItem = _owner
            item.Host = _host
            Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            Me(index).ParentItem = Nothing
            Me(index).Host = Nothing
            MyBase.SetItem(index, item)
            item.ParentItem = _owner
            item.Host = _host
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).ParentItem = Nothing
            Me(index).Host = Nothing
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each it In Me
                it.ParentItem = Nothing
                it.Host = Nothing
            Next
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            Dim h = If(_host, If(_owner IsNot Nothing, _owner.FindHost(), Nothing))
            If h IsNot Nothing Then h.ItemChanged(_owner, True)
        End Sub
    End Class

    ''' <summary>Common base of all items.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class BaseItem
        Inherits Component

        Friend ParentItem As BaseItem
        Friend Host As IItemHost
        Friend View As ToolStripItem
        Friend TextValue As String = ""
        Private _enabled As Boolean = True, _visible As Boolean = True, _beginGroup As Boolean

        Public Event Click As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(Me, Nothing)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public ReadOnly Property SubItems As SubItemsCollection

        Public Property Text As String
            Get
                Return TextValue
            End Get
            Set(value As String)
                TextValue = If(value, "")
                NotifyChanged(False)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                If _enabled = value Then Return
                _enabled = value
                NotifyChanged(False)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                NotifyChanged(False)
            End Set
        End Property

        ''' <summary>Shows a separator before the item.</summary>
        Public Property BeginGroup As Boolean
            Get
                Return _beginGroup
            End Get
            Set(value As Boolean)
                _beginGroup = value
                NotifyChanged(True)
            End Set
        End Property

        ''' <summary>Clicks the item as a user would: nothing happens when it is disabled.</summary>
        Public Overridable Sub PerformClick()
            If Enabled Then OnClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Function FindHost() As IItemHost
            Dim it = Me
            While it IsNot Nothing
                If it.Host IsNot Nothing Then Return it.Host
                it = it.ParentItem
            End While
            Return Nothing
        End Function

        ''' <summary>Updates the view and tells the host control (structural: the item list changed).</summary>
        Protected Sub NotifyChanged(structural As Boolean)
            If View IsNot Nothing AndAlso Not structural Then UpdateView(View)
            Dim h = FindHost()
            If h IsNot Nothing Then h.ItemChanged(Me, structural)
        End Sub

        Friend Overridable Function CreateView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel()
        End Function

        Friend Overridable Sub UpdateView(v As ToolStripItem)
            v.Text = Text
            v.Enabled = Enabled
            v.Visible = Visible
        End Sub

        ''' <summary>Fills a ToolStrip item list with views of the items (item containers are flattened).</summary>
        Friend Shared Sub BuildViews(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem), inMenu As Boolean)
            For Each it In items
                If TypeOf it Is ItemContainer Then
                    BuildViews(target, it.SubItems, inMenu)
                    Continue For
                End If
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                Dim v = it.CreateView(inMenu)
                it.View = v
                it.UpdateView(v)
                target.Add(v)
            Next
        End Sub
    End Class

    ''' <summary>A button; with SubItems it opens a drop-down menu.</summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private _checked As Boolean, _image As Image, _showSubItems As Boolean = True

        ''' <summary>Flips Checked on each click.</summary>
        Public Property AutoCheckOnClick As Boolean
        Public Property AutoExpandOnClick As Boolean

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                NotifyChanged(False)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                NotifyChanged(False)
            End Set
        End Property

        ''' <summary>Shows the drop-down arrow of a button with sub items.</summary>
        Public Property ShowSubItems As Boolean
            Get
                Return _showSubItems
            End Get
            Set(value As Boolean)
                _showSubItems = value
                NotifyChanged(False)
            End Set
        End Property

        ''' <summary>ImageAndText shows both; Default shows one of them, here the text (the images are blank placeholders).</summary>
        Public Property ButtonStyle As eButtonStyle

        ''' <summary>Opens (True) or closes (False) the drop-down menu of the sub items.
        ''' Works when the item is shown (in a Bar, or in an open drop-down) and enabled.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Expanded As Boolean
            Get
                Dim d = TryCast(View, ToolStripDropDownItem)
                Return d IsNot Nothing AndAlso d.HasDropDownItems AndAlso d.DropDown.Visible
            End Get
            Set(value As Boolean)
                Dim d = TryCast(View, ToolStripDropDownItem)
                If d Is Nothing OrElse Not d.HasDropDownItems Then Return
                If value AndAlso Enabled Then d.ShowDropDown() Else d.HideDropDown()
            End Set
        End Property

        ''' <summary>Clicks the item as a user would: nothing when disabled; flips Checked when
        ''' AutoCheckOnClick; then raises Click. (Use Expanded to open the drop-down.)</summary>
        Public Overrides Sub PerformClick()
            If Not Enabled Then Return
            If AutoCheckOnClick Then Checked = Not Checked
            OnClick(EventArgs.Empty)
        End Sub

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inMenu Then
                Dim mi As New ToolStripMenuItem()
                BuildViews(mi.DropDownItems, SubItems, True)
                v = mi
            ElseIf SubItems.Count > 0 Then
                Dim dd As New ToolStripDropDownButton()
                BuildViews(dd.DropDownItems, SubItems, True)
                v = dd
            Else
                v = New ToolStripButton()
            End If
            AddHandler v.Click, Sub(s, e) PerformClick()
            Return v
        End Function

        Private _navigatorText As String

        ''' <summary>Set by a BindingNavigatorEx on its move buttons: a short text (such as "|&lt;") shown
        ''' instead of the text, which becomes the tool tip.</summary>
        Friend Property NavigatorText As String
            Get
                Return _navigatorText
            End Get
            Set(value As String)
                _navigatorText = value
                NotifyChanged(False)
            End Set
        End Property

        Friend Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            v.Image = Image
            v.DisplayStyle = If(ButtonStyle = eButtonStyle.ImageAndText, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Text)
            If NavigatorText IsNot Nothing Then v.Text = NavigatorText : v.ToolTipText = Text
            If TypeOf v Is ToolStripButton Then DirectCast(v, ToolStripButton).Checked = Checked
            If TypeOf v Is ToolStripMenuItem Then DirectCast(v, ToolStripMenuItem).Checked = Checked
            If TypeOf v Is ToolStripDropDownButton Then DirectCast(v, ToolStripDropDownButton).ShowDropDownArrow = ShowSubItems
        End Sub
    End Class

    ''' <summary>Shows a text.</summary>
    Public Class LabelItem
        Inherits BaseItem

        Private _backColor As Color = Color.Empty

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                NotifyChanged(False)
            End Set
        End Property

        Friend Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            If Not BackColor.IsEmpty Then v.BackColor = BackColor
        End Sub
    End Class

    ''' <summary>A small text box; Text follows what the user types.</summary>
    Public Class TextBoxItem
        Inherits BaseItem

        Private _width As Integer = 64
        ''' <summary>Raised when the user presses Enter in the box or leaves it.</summary>
        Friend Event TextCommitted As EventHandler

        Public Property AccessibleName As String
        Public Property TextAlign As HorizontalAlignment
        Public Property WatermarkColor As Color

        Public Property TextBoxWidth As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                NotifyChanged(False)
            End Set
        End Property

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim tb As New ToolStripTextBox()
            AddHandler tb.TextChanged, Sub(s, e) TextValue = tb.Text
            AddHandler tb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then RaiseEvent TextCommitted(Me, EventArgs.Empty)
                                   End Sub
            AddHandler tb.Leave, Sub(s, e) RaiseEvent TextCommitted(Me, EventArgs.Empty)
            Return tb
        End Function

        Friend Overrides Sub UpdateView(v As ToolStripItem)
            If v.Text <> Text Then v.Text = Text
            v.Enabled = Enabled
            v.Visible = Visible
            v.AccessibleName = AccessibleName
            Dim tb = DirectCast(v, ToolStripTextBox)
            tb.TextBox.TextAlign = TextAlign
            tb.Width = TextBoxWidth
        End Sub
    End Class

    ''' <summary>Groups sub items (a tile group in a MetroTilePanel; flattened in a Bar).</summary>
    Public Class ItemContainer
        Inherits BaseItem

        Private _title As String = ""

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public Property MultiLine As Boolean

        Public Property TitleText As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = If(value, "")
                NotifyChanged(False)
            End Set
        End Property
    End Class

End Namespace
