' Stand-in for the DevComponents DotNetBar controls: the simple controls, each built on the matching
' Windows Forms control (ButtonX, LabelX, TextBoxX, CheckBoxX, ComboBoxEx, DataGridViewX, GroupPanel,
' SwitchButton).

Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits Button

        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    Public Class LabelX
        Inherits Label

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A TextBox; ButtonCustom.Visible shows a small button at its right end that raises ButtonCustomClick.</summary>
    Public Class TextBoxX
        Inherits TextBox

        Private ReadOnly _button As New InputButton("...")

        Public Event ButtonCustomClick As EventHandler

        Public Sub New()
            AddHandler _button.Click, Sub(s, e) PerformButtonCustomClick()
            Controls.Add(_button)
            ButtonCustom.Changed = Sub()
                                       _button.Visible = ButtonCustom.Visible
                                       _button.Image = ButtonCustom.Image
                                       _button.Invalidate()
                                   End Sub
            AddHandler DataBindings.CollectionChanged, AddressOf BindingsChanged
        End Sub

        ' Text bindings: an empty box is written back as DBNull to a column that is not text; Mono's
        ' binding refuses "" there on every validation, which would keep the form from closing.
        Private Sub BindingsChanged(sender As Object, e As CollectionChangeEventArgs)
            Dim b = TryCast(e.Element, Binding)
            If e.Action = CollectionChangeAction.Add AndAlso b IsNot Nothing Then AddHandler b.Parse, AddressOf ParseBinding
        End Sub

        Private Sub ParseBinding(sender As Object, e As ConvertEventArgs)
            If e.DesiredType IsNot GetType(String) AndAlso String.IsNullOrEmpty(TryCast(e.Value, String)) Then e.Value = DBNull.Value
        End Sub

        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As New InputButtonSettings
        Public Property FocusHighlightEnabled As Boolean
        Public Property WatermarkText As String = ""

        ''' <summary>Clicks the custom button (when the box is enabled).</summary>
        Public Sub PerformButtonCustomClick()
            If Enabled Then RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A CheckBox. CheckValue is only stored.</summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property CheckValue As Object
    End Class

    ''' <summary>A ComboBox; the owner-draw mode set by the designer is ignored (items draw normally).</summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle
        Public Shadows Property DrawMode As DrawMode
    End Class

    Public Class DataGridViewX
        Inherits DataGridView

        Private _source As BindingSource

        ' Mono's grid moves back to its first row when a row is added to its BindingSource, so the
        ' source's current row would no longer be the added one: the added row is made current again.
        ' It also adds a row for each ItemAdded, and a DataRowView's AddNew and EndEdit raise one each:
        ' the surplus rows, which have no data item, are dropped.
        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            If _source IsNot Nothing Then RemoveHandler _source.ListChanged, AddressOf SourceListChanged
            _source = TryCast(DataSource, BindingSource)
            If _source IsNot Nothing Then AddHandler _source.ListChanged, AddressOf SourceListChanged
        End Sub

        Private Sub SourceListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType <> ListChangedType.ItemAdded Then Return
            If Not AllowUserToAddRows Then
                For i = Rows.Count - 1 To _source.Count Step -1
                    If Rows(i).DataBoundItem Is Nothing Then Rows.RemoveAt(i)
                Next
            End If
            If e.NewIndex >= Rows.Count OrElse ColumnCount = 0 Then Return
            Dim column = Columns.GetFirstColumn(DataGridViewElementStates.Visible)
            If column IsNot Nothing Then CurrentCell = Rows(e.NewIndex).Cells(column.Index)
            _source.Position = e.NewIndex
        End Sub

        Protected Overrides Function CreateRowsInstance() As DataGridViewRowCollection
            Return New BoundRowCollection(Me)
        End Function

        ' Mono's grid raises no RowHeaderMouseDoubleClick: a double click on a row header raises it here.
        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim hit = HitTest(e.X, e.Y)
            If hit.Type = DataGridViewHitTestType.RowHeader AndAlso hit.RowIndex >= 0 Then
                OnRowHeaderMouseDoubleClick(New DataGridViewCellMouseEventArgs(-1, hit.RowIndex, e.X - hit.ColumnX, e.Y - hit.RowY, e))
            End If
        End Sub

        ' Mono's grid selects a row whose header is clicked but leaves the current row where it was:
        ' the clicked row is made current, as on .NET, and the selection is kept.
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim hit = HitTest(e.X, e.Y)
            If hit.Type <> DataGridViewHitTestType.RowHeader OrElse hit.RowIndex < 0 OrElse CurrentCell Is Nothing OrElse CurrentCellAddress.Y = hit.RowIndex Then Return
            Dim selected As New List(Of DataGridViewRow)
            For Each row As DataGridViewRow In SelectedRows
                selected.Add(row)
            Next
            CurrentCell = Rows(hit.RowIndex).Cells(CurrentCellAddress.X)
            For Each row In selected
                row.Selected = True
            Next
        End Sub

        ''' <summary>The grid's rows. Removing a bound row removes its item from the data source, as on
        ''' .NET (Mono's grid would only drop its own row and leave the data as it was); the grid then
        ''' drops the row when the source tells it.</summary>
        Private Class BoundRowCollection
            Inherits DataGridViewRowCollection

            Public Sub New(grid As DataGridView)
                MyBase.New(grid)
            End Sub

            Public Overrides Sub Remove(dataGridViewRow As DataGridViewRow)
                If Not RemoveBoundItem(dataGridViewRow) Then MyBase.Remove(dataGridViewRow)
            End Sub

            Public Overrides Sub RemoveAt(index As Integer)
                If Not RemoveBoundItem(Me(index)) Then MyBase.RemoveAt(index)
            End Sub

            Private Function RemoveBoundItem(row As DataGridViewRow) As Boolean
                If DataGridView.DataSource Is Nothing OrElse row.DataBoundItem Is Nothing Then Return False
                Dim list = CType(DataGridView.BindingContext(DataGridView.DataSource, DataGridView.DataMember), CurrencyManager).List
                Dim index = list.IndexOf(row.DataBoundItem)
                If index < 0 Then Return False
                list.RemoveAt(index)
                Return True
            End Function
        End Class
    End Class

    ''' <summary>A Panel with a caption (Text) drawn at the top; child controls are placed below the caption.</summary>
    Public Class GroupPanel
        Inherits Panel

        Private _shifted As Boolean

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = SystemColors.Control
        End Sub

        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle

        Private ReadOnly Property CaptionHeight As Integer
            Get
                Return Font.Height + 6
            End Get
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If _shifted Then Return
            _shifted = True
            For Each c As Control In Controls
                If c.Dock = DockStyle.None Then c.Top += CaptionHeight
            Next
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim caption As New Rectangle(0, 0, Width, CaptionHeight)
            Using b As New SolidBrush(SystemColors.ControlLight)
                e.Graphics.FillRectangle(b, caption)
            End Using
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                If(Style.TextAlignment = eStyleTextAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left)
            TextRenderer.DrawText(e.Graphics, Text, Font, caption, ForeColor, flags)
            Using p As New Pen(SystemColors.ControlDark)
                e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                e.Graphics.DrawLine(p, 0, CaptionHeight, Width, CaptionHeight)
            End Using
        End Sub
    End Class

    ''' <summary>An on/off switch (a CheckBox shown as a button). Value is the state; ValueChanged is
    ''' raised when it changes (by a click or in code). The text is OnText or OffText.</summary>
    Public Class SwitchButton
        Inherits CheckBox

        Private _onText As String = "ON", _offText As String = "OFF"

        Public Event ValueChanged As EventHandler

        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            UpdateText()
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Public Property OnText As String
            Get
                Return _onText
            End Get
            Set(value As String)
                _onText = value
                UpdateText()
            End Set
        End Property

        Public Property OffText As String
            Get
                Return _offText
            End Get
            Set(value As String)
                _offText = value
                UpdateText()
            End Set
        End Property

        ''' <summary>Clicks the switch as a user would (toggles Value; nothing when disabled).</summary>
        Public Sub PerformClick()
            If Enabled Then OnClick(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            UpdateText()
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Private Sub UpdateText()
            Text = If(Checked, _onText, _offText)
        End Sub
    End Class

End Namespace
