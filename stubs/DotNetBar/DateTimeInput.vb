' Stand-in for the DevComponents DotNetBar controls: DateTimeInput, a TextBox that holds a date.
' Text is "" for no date, otherwise the date text of the current culture (with the time when it is
' not midnight). A clear button raises ButtonClearClick and empties it; a drop-down button opens a
' month calendar. Text data bindings show DBNull as "" and write "" back as DBNull.

Imports DevComponents.DotNetBar

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>Settings of the drop-down calendar (accepted, not used).</summary>
    Public Class MonthCalendarSettings
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property AnnuallyMarkedDates As Date()
        Public Property MarkedDates As Date()
        Public Property MonthlyMarkedDates As Date()
        Public Property WeeklyMarkedDays As DayOfWeek()
        Public Property CalendarDimensions As Size
        Public Property DisplayMonth As Date
        Public Property FirstDayOfWeek As DayOfWeek
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
    End Class

    Public Class DateTimeInput
        Inherits TextBox
        Implements ISupportInitialize

        Private ReadOnly _clearButton As New InputButton("X"), _dropButton As New InputButton("v")
        Private _popup As ToolStripDropDown
        Private _lastValid As String = ""

        Public Event ButtonClearClick As CancelEventHandler

        Public Sub New()
            Controls.Add(_clearButton)
            Controls.Add(_dropButton)
            AddHandler _clearButton.Click, Sub(s, e) PerformButtonClearClick()
            AddHandler _dropButton.Click, Sub(s, e) IsPopupCalendarOpen = Not IsPopupCalendarOpen
            ButtonClear.Changed = Sub() _clearButton.Visible = ButtonClear.Visible
            ButtonDropDown.Changed = Sub() _dropButton.Visible = ButtonDropDown.Visible
            AddHandler DataBindings.CollectionChanged, AddressOf BindingsChanged
        End Sub

        Public ReadOnly Property ButtonClear As New InputButtonSettings
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property MonthCalendar As New MonthCalendarSettings
        Public Property Style As eDotNetBarStyle

        ''' <summary>"" for no date, else the date text. Setting it parses the text (a date is
        ''' rewritten in the standard form; other text is kept as typed).</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = Normalize(value)
            End Set
        End Property

        ''' <summary>The date; Date.MinValue when there is no date (setting Date.MinValue clears it).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Value As Date
            Get
                Dim d As Date
                If Date.TryParse(MyBase.Text, d) Then Return d
                Return Date.MinValue
            End Get
            Set(value As Date)
                MyBase.Text = If(value = Date.MinValue, "", Format(value))
            End Set
        End Property

        ''' <summary>Opens or closes the drop-down calendar.</summary>
        Public Property IsPopupCalendarOpen As Boolean
            Get
                Return _popup IsNot Nothing AndAlso _popup.Visible
            End Get
            Set(open As Boolean)
                If Not open Then
                    If _popup IsNot Nothing Then _popup.Close()
                    Return
                End If
                If Not IsHandleCreated OrElse Not Enabled OrElse Me.ReadOnly Then Return
                Dim cal As New System.Windows.Forms.MonthCalendar() With {.MaxSelectionCount = 1}
                If Value <> Date.MinValue Then cal.SetDate(Value)
                AddHandler cal.DateSelected, Sub(s, e)
                                                 Value = e.Start.Date + Value.TimeOfDay
                                                 _popup.Close()
                                             End Sub
                _popup = New ToolStripDropDown()
                _popup.Items.Add(New ToolStripControlHost(cal))
                _popup.Show(Me, New Point(0, Height))
            End Set
        End Property

        ''' <summary>Clicks the clear button: raises ButtonClearClick and, unless cancelled, empties the input.</summary>
        Public Sub PerformButtonClearClick()
            If Not Enabled OrElse Me.ReadOnly Then Return
            Dim e As New CancelEventArgs()
            RaiseEvent ButtonClearClick(Me, e)
            If Not e.Cancel Then MyBase.Text = ""
        End Sub

        ' Text that is not a date is replaced, when the user leaves the box, by the last valid text.
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Normalize(MyBase.Text) = "" OrElse Date.TryParse(MyBase.Text, Nothing) Then _lastValid = MyBase.Text
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            Text = If(Normalize(MyBase.Text) = "" OrElse Date.TryParse(MyBase.Text, Nothing), MyBase.Text, _lastValid)
            MyBase.OnValidating(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Shared Function Format(d As Date) As String
            Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString("G"))
        End Function

        Private Shared Function Normalize(s As String) As String
            If String.IsNullOrWhiteSpace(s) Then Return ""
            Dim d As Date
            If Date.TryParse(s, d) Then Return Format(d)
            Return s
        End Function

        ' Text bindings: DBNull/Nothing shows as "", a date as its text; "" is written back as DBNull.
        Private Sub BindingsChanged(sender As Object, e As CollectionChangeEventArgs)
            Dim b = TryCast(e.Element, Binding)
            If e.Action <> CollectionChangeAction.Add OrElse b Is Nothing OrElse b.PropertyName <> "Text" Then Return
            AddHandler b.Format, AddressOf FormatBinding
            AddHandler b.Parse, AddressOf ParseBinding
            Try
                b.ReadValue()
            Catch ex As Exception
            End Try
        End Sub

        Private Sub FormatBinding(sender As Object, e As ConvertEventArgs)
            If e.Value Is Nothing OrElse TypeOf e.Value Is DBNull Then
                e.Value = ""
            ElseIf TypeOf e.Value Is Date Then
                e.Value = Format(CDate(e.Value))
            End If
        End Sub

        Private Sub ParseBinding(sender As Object, e As ConvertEventArgs)
            Dim s = If(e.Value, "").ToString()
            Dim d As Date
            If String.IsNullOrWhiteSpace(s) Then
                e.Value = DBNull.Value
            ElseIf e.DesiredType IsNot GetType(String) AndAlso Date.TryParse(s, d) Then
                e.Value = d
            End If
        End Sub
    End Class

End Namespace
