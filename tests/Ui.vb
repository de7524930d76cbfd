Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's screens for the tests on one thread with a message loop, as the program runs
''' them, and answers the framework's dialogs (message boxes, file and print dialogs) that they open.
''' A message box that a test did not queue an answer for fails the test.
''' </summary>
Public Module Ui
    Private invoker As Control
    Private ReadOnly answers As New Queue(Of String)
    Private unhandled As Exception
    ''' <summary>Caption and message of every dialog answered, in order.</summary>
    Public ReadOnly Seen As New List(Of String)

    ''' <summary>Queues the answers to the next dialogs: "Yes", "No", "OK", "Cancel", a file path, or "Copies n" for a print dialog.</summary>
    Public Sub Answer(ParamArray replies() As String)
        SyncLock answers
            For Each r In replies
                answers.Enqueue(r)
            Next
        End SyncLock
    End Sub

    Public Sub Run(work As Action)
        If invoker Is Nothing Then Start()
        Dim failure As Exception = Nothing
        invoker.Invoke(Sub()
                           Try
                               work()
                           Catch ex As Exception
                               failure = ex
                           End Try
                       End Sub)
        SyncLock answers
            answers.Clear()
        End SyncLock
        If failure Is Nothing Then failure = unhandled
        unhandled = Nothing
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    Public Function Run(Of T)(work As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = work())
        Return result
    End Function

    Private Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim loopThread As New Thread(Sub()
                                         Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
                                         ' Mono's file dialog falls back to the Desktop folder when its starting folder is not
                                         ' one (the program starts it at the database file) and stops on a message box if a new
                                         ' machine has no Desktop folder.
                                         IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
                                         invoker = New Control
                                         invoker.CreateControl()
                                         Dim poll As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                         AddHandler poll.Tick, AddressOf AnswerDialogs
                                         ' An error in an event handler fails the test instead of waiting in the framework's error dialog.
                                         AddHandler Application.ThreadException, Sub(s, e) unhandled = If(unhandled, e.Exception)
                                         ready.Set()
                                         Application.Run()
                                     End Sub) With {.IsBackground = True}
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.Start()
        ready.WaitOne()
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            ' Only the framework's own dialogs are answered; the program's screens are driven by the tests.
            If Not f.Visible OrElse f.GetType().Namespace <> "System.Windows.Forms" Then Continue For
            Dim reply As String = Nothing
            SyncLock answers
                If answers.Count > 0 Then reply = answers.Dequeue()
            End SyncLock
            Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim shown = f.Text & "|" & If(message Is Nothing, "", CStr(message.GetValue(f)))
            Seen.Add(shown)
            ' A message box that the test queued no answer for fails it.
            If reply Is Nothing AndAlso message IsNot Nothing Then unhandled = If(unhandled, New Exception("Unexpected message box: " & shown))
            Dim buttons = AllControls(f).OfType(Of Button)().ToList()
            If reply IsNot Nothing AndAlso reply.Contains("/") Then
                ' A file dialog: the path goes in its file name box, then Open or Save.
                AllControls(f).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = reply
                reply = If(buttons.Any(Function(b) Label(b) = "Save"), "Save", "Open")
            End If
            If reply IsNot Nothing AndAlso reply.StartsWith("Copies ") Then
                AllControls(f).OfType(Of NumericUpDown)().First().Value = CInt(reply.Substring(7))
                reply = "OK"
            End If
            Dim target = buttons.FirstOrDefault(Function(b) Label(b) = reply)
            If target Is Nothing Then target = buttons.FirstOrDefault(Function(b) {"OK", "Print", "No", "Cancel"}.Contains(Label(b)))
            target?.PerformClick()
        Next
    End Sub

    Private Function Label(b As Button) As String
        Return b.Text.Replace("&", "")
    End Function

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Module
