' Stand-in for the DevComponents DotNetBar controls: Bar and BindingNavigatorEx, built on the
' Windows Forms ToolStrip. Items (BaseItem) are shown through ToolStrip items made from them.

Namespace DevComponents.DotNetBar

    ''' <summary>A tool bar that shows its Items in a row.</summary>
    Public Class Bar
        Inherits ToolStrip
        Implements ISupportInitialize, IItemHost

        Private ReadOnly _items As SubItemsCollection
        Private _initializing As Boolean

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            _items = New SubItemsCollection(Nothing, Me)
            GripStyle = ToolStripGripStyle.Hidden
        End Sub

        ''' <summary>The items shown (hides ToolStrip.Items).</summary>
        Public Shadows ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        ''' <summary>
        ''' AntiAlias, ItemSpacing and Style are only stored in this stub and change nothing on
        ''' screen, whereas DotNetBar's Bar uses them when it draws its items.
        ''' </summary>
        Public Property AntiAlias As Boolean
        Public Property ItemSpacing As Integer
        Public Property Style As eDotNetBarStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            RebuildItems()
        End Sub

        Private Sub ItemChanged(item As BaseItem, structural As Boolean) Implements IItemHost.ItemChanged
            If structural AndAlso Not _initializing Then RebuildItems()
        End Sub

        Private Sub RebuildItems()
            SuspendLayout()
            MyBase.Items.Clear()
            BaseItem.BuildViews(MyBase.Items, _items, False)
            ResumeLayout()
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A Bar that moves a BindingSource with its Move...Button items (shown as |&lt; &lt; &gt; &gt;|) and shows the
    ''' position (PositionTextBox) and the count (CountLabel). Add/delete buttons are left to the form.</summary>
    Public Class BindingNavigatorEx
        Inherits Bar

        Private _source As BindingSource
        Private _first, _previous, _next, _last As ButtonItem
        Private _position As TextBoxItem
        Private _count As LabelItem
        Private _countFormat As String = "of {0}"

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' AddNewRecordButton and DeleteButton are only stored in this stub, so clicking them does
        ''' nothing unless the form handles the click, whereas DotNetBar's BindingNavigatorEx adds
        ''' or deletes a record of its BindingSource through them.
        ''' </summary>
        Public Property AddNewRecordButton As ButtonItem
        Public Property DeleteButton As ButtonItem

        Public Property BindingSource As BindingSource
            Get
                Return _source
            End Get
            Set(value As BindingSource)
                If _source IsNot Nothing Then
                    RemoveHandler _source.PositionChanged, AddressOf SourceChanged
                    RemoveHandler _source.ListChanged, AddressOf SourceChanged
                    RemoveHandler _source.DataSourceChanged, AddressOf SourceChanged
                    RemoveHandler _source.DataMemberChanged, AddressOf SourceChanged
                End If
                _source = value
                If _source IsNot Nothing Then
                    AddHandler _source.PositionChanged, AddressOf SourceChanged
                    AddHandler _source.ListChanged, AddressOf SourceChanged
                    AddHandler _source.DataSourceChanged, AddressOf SourceChanged
                    AddHandler _source.DataMemberChanged, AddressOf SourceChanged
                End If
                RefreshState()
            End Set
        End Property

        Public Property MoveFirstButton As ButtonItem
            Get
                Return _first
            End Get
            Set(value As ButtonItem)
                Rewire(_first, value, AddressOf MoveFirst, "|<")
            End Set
        End Property

        Public Property MovePreviousButton As ButtonItem
            Get
                Return _previous
            End Get
            Set(value As ButtonItem)
                Rewire(_previous, value, AddressOf MovePrevious, "<")
            End Set
        End Property

        Public Property MoveNextButton As ButtonItem
            Get
                Return _next
            End Get
            Set(value As ButtonItem)
                Rewire(_next, value, AddressOf MoveNext, ">")
            End Set
        End Property

        Public Property MoveLastButton As ButtonItem
            Get
                Return _last
            End Get
            Set(value As ButtonItem)
                Rewire(_last, value, AddressOf MoveLast, ">|")
            End Set
        End Property

        ''' <summary>Shows the 1-based position; typing a number and pressing Enter moves there.</summary>
        Public Property PositionTextBox As TextBoxItem
            Get
                Return _position
            End Get
            Set(value As TextBoxItem)
                If _position IsNot Nothing Then RemoveHandler _position.TextCommitted, AddressOf PositionCommitted
                _position = value
                If _position IsNot Nothing Then AddHandler _position.TextCommitted, AddressOf PositionCommitted
                RefreshState()
            End Set
        End Property

        Public Property CountLabel As LabelItem
            Get
                Return _count
            End Get
            Set(value As LabelItem)
                _count = value
                RefreshState()
            End Set
        End Property

        ''' <summary>Format of the count label text; {0} is the count.</summary>
        Public Property CountLabelFormat As String
            Get
                Return _countFormat
            End Get
            Set(value As String)
                _countFormat = value
                RefreshState()
            End Set
        End Property

        ''' <summary>Hooks a move button to its move; the button shows the short text.</summary>
        Private Sub Rewire(ByRef field As ButtonItem, value As ButtonItem, handler As EventHandler, shortText As String)
            If field IsNot Nothing Then
                RemoveHandler field.Click, handler
                field.NavigatorText = Nothing
            End If
            field = value
            If field IsNot Nothing Then
                AddHandler field.Click, handler
                field.NavigatorText = shortText
            End If
            RefreshState()
        End Sub

        Private Sub MoveFirst(sender As Object, e As EventArgs)
            If _source IsNot Nothing Then _source.MoveFirst()
        End Sub

        Private Sub MovePrevious(sender As Object, e As EventArgs)
            If _source IsNot Nothing Then _source.MovePrevious()
        End Sub

        Private Sub MoveNext(sender As Object, e As EventArgs)
            If _source IsNot Nothing Then _source.MoveNext()
        End Sub

        Private Sub MoveLast(sender As Object, e As EventArgs)
            If _source IsNot Nothing Then _source.MoveLast()
        End Sub

        Private Sub PositionCommitted(sender As Object, e As EventArgs)
            Dim n As Integer
            If _source IsNot Nothing AndAlso _source.Count > 0 AndAlso Integer.TryParse(_position.Text, n) Then
                _source.Position = Math.Max(0, Math.Min(_source.Count - 1, n - 1))
            End If
            RefreshState()
        End Sub

        Private Sub SourceChanged(sender As Object, e As EventArgs)
            RefreshState()
        End Sub

        Private Sub RefreshState()
            Dim count = If(_source Is Nothing, 0, _source.Count)
            Dim pos = If(_source Is Nothing OrElse count = 0, 0, _source.Position + 1)
            If _position IsNot Nothing Then _position.Text = pos.ToString()
            If _count IsNot Nothing Then _count.Text = String.Format(If(_countFormat, "{0}"), count)
            If _first IsNot Nothing Then _first.Enabled = pos > 1
            If _previous IsNot Nothing Then _previous.Enabled = pos > 1
            If _next IsNot Nothing Then _next.Enabled = pos < count
            If _last IsNot Nothing Then _last.Enabled = pos < count
        End Sub
    End Class

End Namespace
