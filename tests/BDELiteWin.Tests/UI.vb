Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread, as the program runs on one, so that Form1's default instance is
''' the same throughout, and answers the dialogs a step opens the way a user would.
''' </summary>
Public Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Expected As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Answered As New List(Of Form)
    Private WithEvents Watch As System.Windows.Forms.Timer
    Private HandlerFailure As ExceptionDispatchInfo
    Private Aborting As Boolean
    Private ReadOnly Unexpected As New Dictionary(Of Form, DateTime)

    Sub New()
        Dim worker As New Thread(Sub()
                                     Watch = New System.Windows.Forms.Timer With {.Interval = 50}
                                     Watch.Start()
                                     For Each step1 In Work.GetConsumingEnumerable()
                                         step1()
                                     Next
                                 End Sub)
        worker.IsBackground = True
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
    End Sub

    ''' <summary>Runs the body on the UI thread; fails when it throws or a dialog it expected never came.</summary>
    Public Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             HandlerFailure = Nothing
                             Aborting = False
                             body()
                             Pump(Function() Expected.Count = 0, 5000)
                             If HandlerFailure IsNot Nothing Then HandlerFailure.Throw()
                             If Expected.Count > 0 Then Throw New Xunit.Sdk.XunitException(Expected.Count & " expected dialog(s) never opened")
                         Catch ex As Exception
                             failure = If(HandlerFailure, ExceptionDispatchInfo.Capture(ex))
                         Finally
                             Aborting = True
                             Pump(Function() Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal AndAlso f.Visible), 20000)
                             Expected.Clear()
                             Answered.Clear()
                             Unexpected.Clear()
                             For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                 f.Dispose()
                             Next
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromSeconds(120)) Then Throw New TimeoutException("UI step hung")
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Queues the answer to the next dialog that matches; dialogs are answered in the order queued.</summary>
    Public Sub Answer(match As Func(Of Form, Boolean), act As Action(Of Form))
        Expected.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(match, act))
    End Sub

    Public Sub Answer(Of T As Form)(act As Action(Of T))
        Answer(Function(f) TypeOf f Is T, Sub(f) act(CType(f, T)))
    End Sub

    ''' <summary>Answers the next message box whose text contains the given part by clicking the button.</summary>
    Public Sub AnswerMessage(textPart As String, button As DialogResult, Optional seen As Action(Of String) = Nothing)
        Answer(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso MessageText(f).Contains(textPart),
               Sub(f)
                   If seen IsNot Nothing Then seen(MessageText(f))
                   Click(f, button)
               End Sub)
    End Sub

    Public Function MessageText(f As Form) As String
        Return f.Text & vbLf & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>Clicks the dialog's button that gives this result.</summary>
    Public Sub Click(f As Form, result As DialogResult)
        For Each b As Button In AllControls(f).OfType(Of Button)()
            If b.DialogResult = result OrElse b.Text.Replace("&", "") = result.ToString() Then b.PerformClick() : Return
        Next
        Throw New InvalidOperationException("no button " & result.ToString & " on " & f.Text)
    End Sub

    Public Function AllControls(c As Control) As IEnumerable(Of Control)
        Dim list As New List(Of Control)
        For Each child As Control In c.Controls
            list.Add(child)
            list.AddRange(AllControls(child))
        Next
        Return list
    End Function

    ''' <summary>Answers the Visual Basic InputBox with this prompt by typing the text and pressing OK.</summary>
    Public Sub AnswerInput(prompt As String, text As String)
        Answer(Function(f) f.GetType() Is GetType(Form) AndAlso AllControls(f).OfType(Of Label).Any(Function(l) l.Text = prompt),
               Sub(f)
                   AllControls(f).OfType(Of TextBox).First().Text = text
                   Click(f, DialogResult.OK)
               End Sub)
    End Sub

    ''' <summary>Answers a file dialog by typing a file name and confirming it.</summary>
    Public Sub AnswerFileDialog(fileName As String)
        Const Hidden = BindingFlags.NonPublic Or BindingFlags.Instance
        Answer(Function(f) f.GetType().Name = "DialogForm",
               Sub(f)
                   Dim dialog = f.GetType().GetField("owner", Hidden).GetValue(f)
                   CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = fileName
                   GetType(FileDialog).GetMethod("OnClickOpenSaveButton", Hidden).Invoke(dialog, {Nothing, EventArgs.Empty})
               End Sub)
    End Sub

    ''' <summary>Lets the message loop run until the condition holds or the time is up.</summary>
    Public Sub Pump(until As Func(Of Boolean), Optional milliseconds As Integer = 10000)
        Dim limit = DateTime.Now.AddMilliseconds(milliseconds)
        While Not until() AndAlso DateTime.Now < limit
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        If Aborting Then
            Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
            If dialog IsNot Nothing Then CloseDialog(dialog)
            Return
        End If
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            If Not f.Visible OrElse Answered.Contains(f) Then Continue For
            If Expected.Count > 0 AndAlso Expected.Peek().Key(f) Then
                Dim act = Expected.Dequeue().Value
                Answered.Add(f)
                Later(Sub()
                          Try
                              act(f)
                          Catch ex As Exception
                              Abort(ex)
                          End Try
                      End Sub)
                Return
            End If
            ' A dialog that no step expects would wait for ever: it fails the test instead.
            If f.Modal Then
                If Not Unexpected.ContainsKey(f) Then Unexpected(f) = DateTime.Now
                If DateTime.Now - Unexpected(f) > TimeSpan.FromSeconds(5) Then
                    Abort(New Xunit.Sdk.XunitException("unexpected dialog: " & If(f.GetType().Name = "MessageBoxForm", MessageText(f), f.Text)))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the step from the message loop once the current one has returned, so that a dialog it opens
    ''' has a running timer to answer it. A timer, not BeginInvoke: Mono runs BeginInvoke in a captured
    ''' context, where the Visual Basic runtime keeps other default instances of the forms.
    ''' </summary>
    Public Sub Later(act As Action)
        Dim once As New System.Windows.Forms.Timer With {.Interval = 1}
        AddHandler once.Tick, Sub()
                                  once.Dispose()
                                  act()
                                  Wake()
                              End Sub
        once.Start()
    End Sub

    ''' <summary>A failed answer makes the watch close every dialog, so that the step returns and the test fails instead of hanging.</summary>
    Private Sub Abort(ex As Exception)
        If HandlerFailure Is Nothing Then HandlerFailure = ExceptionDispatchInfo.Capture(ex)
        Expected.Clear()
        Aborting = True
    End Sub

    ''' <summary>Closes a dialog the way that lets it close: a message box by No or OK, any other by Cancel.</summary>
    Private Sub CloseDialog(f As Form)
        If f.GetType().Name = "MessageBoxForm" Then
            Dim buttons = AllControls(f).OfType(Of Button)().ToList()
            Dim pick = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "No"), buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK"))
            If pick IsNot Nothing Then pick.PerformClick() Else f.DialogResult = DialogResult.Cancel
        Else
            f.DialogResult = DialogResult.Cancel
        End If
        Wake()
    End Sub

    ''' <summary>
    ''' Mono runs timers inside its wait for the next message, and a modal loop sees its dialog closed
    ''' only after a message: an empty one is posted.
    ''' </summary>
    Private Sub Wake()
        For Each f In Application.OpenForms.Cast(Of Form).Concat(Answered).Where(Function(x) x.IsHandleCreated).Take(1)
            Dim xplat = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
            Dim post = xplat.GetMethods(BindingFlags.NonPublic Or BindingFlags.Static).First(Function(m) m.Name = "PostMessage" AndAlso m.GetParameters().Length = 4)
            post.Invoke(Nothing, {f.Handle, [Enum].ToObject(post.GetParameters()(1).ParameterType, 0), IntPtr.Zero, IntPtr.Zero})
        Next
    End Sub

    ''' <summary>The folder of the test run, which holds the program's shipped files.</summary>
    Public ReadOnly Property ProgramFolder As String
        Get
            Return Path.GetDirectoryName(GetType(UI).Assembly.Location)
        End Get
    End Property
End Module
