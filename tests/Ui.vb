Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test as a user meets the program: on a UI thread of its own, in a folder of its own where
''' the database is made anew, with a timer that answers the message boxes and drives the forms
''' that open modally. A test that hangs fails after a minute.
''' </summary>
Public Module Ui
    ''' <summary>The text of each message box shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New Queue(Of String)
    Private ReadOnly steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly failures As New List(Of Exception)

    Public Sub Run(ByVal body As Action)
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "patholab-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PathoLab.sql"), IO.Path.Combine(folder, "PathoLab.sql"))
        Environment.CurrentDirectory = folder
        ' Mono's file dialogs complain, in a message box of their own, when the desktop folder is missing.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Messages.Clear()
        answers.Clear()
        steps.Clear()
        failures.Clear()
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                                     AddHandler timer.Tick, AddressOf Tick
                                     timer.Start()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                     timer.Dispose()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         f.Dispose()
                                     Next
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        If Not thread.Join(60000) Then Throw New TimeoutException("The test hung; messages: " & String.Join(" / ", Messages))
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        If Environment.GetEnvironmentVariable("KEEP") Is Nothing Then IO.Directory.Delete(folder, True) Else IO.File.WriteAllText(folder & ".txt", String.Join(vbLf, Messages))
        If failures.Count > 0 Then failure = failures(0)
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.True(steps.Count = 0, "A form the test waited for was not shown")
    End Sub

    ''' <summary>Queues the buttons to press on the next message boxes; any other box gets its last button.</summary>
    Public Sub Answer(ByVal ParamArray buttons() As String)
        For Each b As String In buttons
            answers.Enqueue(b)
        Next
    End Sub

    ''' <summary>Queues what to do in the next form of type T once it is shown.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        WhenShown(Function(f) TypeOf f Is T, Sub(f) act(CType(f, T)))
    End Sub

    ''' <summary>Queues what to do in the next form shown that fits, such as a file dialog.</summary>
    Public Sub WhenShown(ByVal fits As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(fits, act))
    End Sub

    ''' <summary>Clicks a control as the user does, a label included.</summary>
    Public Sub Click(ByVal ctrl As Control)
        ctrl.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctrl, {EventArgs.Empty})
    End Sub

    Public Sub Press(ByVal ctrl As Control, ByVal key As Keys)
        ctrl.GetType.GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctrl, {New KeyEventArgs(key)})
    End Sub

    Public Function Printouts() As String()
        If Not IO.Directory.Exists("printouts") Then Return New String() {}
        Return IO.Directory.GetFiles("printouts").OrderBy(Function(f) IO.File.GetCreationTimeUtc(f)).ThenBy(Function(f) f).Select(Function(f) IO.File.ReadAllText(f)).ToArray()
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Mono's finalizer of a dialog left undisposed touches its owner, which the test may have
            ' disposed by then, and that takes the whole run down.
            GC.SuppressFinalize(f)
            If Not f.Visible OrElse f.Tag Is "done" Then Continue For
            If f.GetType.Name = "MessageBoxForm" Then
                f.Tag = "done"
                Messages.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                Dim wanted As String = If(answers.Count > 0, answers.Dequeue(), Nothing)
                Dim pick As Button = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = wanted), buttons.Last())
                f.BeginInvoke(New Action(AddressOf pick.PerformClick))
            ElseIf steps.Count > 0 AndAlso steps.Peek.Key(f) Then
                f.Tag = "done"
                Dim act As Action(Of Form) = steps.Dequeue().Value
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 act(f)
                                             Catch ex As Exception
                                                 failures.Add(ex)
                                                 f.Close()
                                             End Try
                                         End Sub))
            End If
        Next
    End Sub
End Module
