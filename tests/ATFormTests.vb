' Each test drives ATForm as Main shows it, against the device stand-in on a free loopback port.
Public Class ATFormTests

    ''' <summary>
    ''' Set again for each test inside Run; the test bodies and CloseForm reach the form and its
    ''' Start button through these.
    ''' </summary>
    Private form As ATForm
    Private startButton As Button
    ''' <summary>
    ''' Stays Nothing unless the test calls StartDevice, and CloseForm kills it only then.
    ''' </summary>
    Private device As Process

    ' One thread shows the forms of all tests, as Main's thread does: Mono brings every worker's
    ' completion back to the thread that first made a WindowsFormsSynchronizationContext.
    Private Shared ReadOnly uiWork As New BlockingCollection(Of Action)()

    ''' <summary>
    ''' A shared constructor runs once for the type, so every test's work goes to this one thread.
    ''' </summary>
    Shared Sub New()
        Dim ui As New Thread(Sub()
                                 ' Set before the first form is made on this thread, so this
                                 ' thread owns the context that completions come back to.
                                 SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                 ' Blocks while the queue is empty and runs each queued action in
                                 ' the order it was added.
                                 For Each work As Action In uiWork.GetConsumingEnumerable()
                                     work()
                                 Next
                             End Sub)
        ' A background thread does not keep the test process alive after the tests finish.
        ui.IsBackground = True
        ' Windows Forms needs a single-threaded apartment for its windows.
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
    End Sub

    ' Runs a test on that thread with a new form shown, and closes the form at the end.
    Private Sub Run(ByVal test As Action)
        ' Holding the exception in this form lets the test thread rethrow it with its original
        ' stack trace.
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        uiWork.Add(Sub()
                       Try
                           form = New ATForm()
                           form.Show()
                           startButton = CType(form.Controls("startAsyncButton"), Button)
                           test()
                       Catch ex As Exception
                           failure = ExceptionDispatchInfo.Capture(ex)
                       Finally
                           ' Runs on the UI thread after pass or fail, so the next queued test
                           ' never finds this form still open.
                           CloseForm()
                           done.Set()
                       End Try
                   End Sub)
        ' The test's own thread blocks here until the UI thread has run the whole test and closed
        ' the form.
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Shared Function FreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    ' Starts the device stand-in answering these levels in turn, and returns its address.
    Private Function StartDevice(ByVal ParamArray levels() As String) As String
        Dim port As Integer = FreePort()
        Dim info As New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Device.exe"), _
                                         port & " " & String.Join(" ", levels))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        device = Process.Start(info)
        ' The device writes its first line only after its listener has started, so reading it
        ' keeps the form from polling too early.
        device.StandardOutput.ReadLine()
        Return "127.0.0.1:" & port
    End Function

    Private Sub PressStart(ByVal ip As String)
        form.TextBoxIP.Text = ip
        startButton.PerformClick()
    End Sub

    ' Pumps the form's messages until the condition holds or the time is up.
    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 5000) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        ' Application.DoEvents lets the form handle worker completions and repaints while this
        ' loop holds the UI thread.
        Do Until condition() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        ' The condition is tested once more, so one that comes true at the deadline still counts.
        Return condition()
    End Function

    Private Sub CloseForm()
        ' Stop polling first, so that no request is in flight when the form goes.
        If Not form.IsDisposed Then
            ' The button reads "Stop" only while polling is running.
            If startButton.Text = "Stop" Then
                startButton.PerformClick()
                WaitFor(Function() startButton.Text = "Start")
            End If
            form.Close()
        End If
        If device IsNot Nothing Then device.Kill()
    End Sub

    <Fact>
    Public Sub StartShowsEachLevelAsCountAndBar()
        Run(Sub()
                ' At 10/s the three levels arrive well within WaitFor's five seconds.
                form.ToolStripComboBox2.SelectedItem = "10/s"
                PressStart(StartDevice("-65", "-75", "-90"))
                Assert.Equal("Stop", startButton.Text)
                ' The bar always ends at y 364, so -65 gives a rectangle from y 259 that is 105
                ' high; these heights are three pixels for each dB above -100.
                Dim expected = {New With {.Text = "-65dBm", .Height = 105, .Colour = Color.LimeGreen}, _
                                New With {.Text = "-75dBm", .Height = 75, .Colour = Color.FromArgb(213, 180, 57)}, _
                                New With {.Text = "-90dBm", .Height = 30, .Colour = Color.Red}}
                For count As Integer = 0 To 2
                    Dim level = expected(count)
                    Assert.True(WaitFor(Function() form.LabelStatus.Text = level.Text), form.LabelStatus.Text)
                    ' The count lags the level by one: it reads "0" while the first level shows.
                    Assert.Equal(count.ToString(), form.LabelCount.Text)
                    Assert.Equal(New Rectangle(52, 364 - level.Height, 16, level.Height), _
                                 New Rectangle(form.RectangleShape2.Location, form.RectangleShape2.Size))
                    Assert.Equal(level.Colour.ToArgb(), form.RectangleShape2.BackColor.ToArgb())
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub StopEndsPolling()
        Run(Sub()
                form.ToolStripComboBox2.SelectedItem = "10/s"
                PressStart(StartDevice("-65"))
                Assert.True(WaitFor(Function() form.LabelCount.Text = "1"))
                startButton.PerformClick()
                ' "Stoped" is matched exactly as the form writes it.
                Assert.True(WaitFor(Function() form.LabelStatus.Text = "Stoped"), form.LabelStatus.Text)
                Assert.Equal("Start", startButton.Text)
                Dim count As String = form.LabelCount.Text
                ' A condition that never holds makes this a 500 ms pause that still pumps
                ' messages, time enough for a poll that was left running to raise the count.
                WaitFor(Function() False, 500)
                Assert.Equal(count, form.LabelCount.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ErrorAnswerShowsErrorAndUnreachableDeviceStopsPolling()
        Run(Sub()
                form.ToolStripComboBox2.SelectedItem = "10/s"
                ' A level of ERROR makes the device answer {"rsp":["ERROR"]} on every poll.
                PressStart(StartDevice("ERROR"))
                Assert.True(WaitFor(Function() form.LabelStatus.Text = "ERROR"), form.LabelStatus.Text)
                Assert.True(WaitFor(Function() form.LabelCount.Text = "1"))
                startButton.PerformClick()
                Assert.True(WaitFor(Function() startButton.Text = "Start"))
                ' Nothing listens on a port just released by FreePort, so each request fails to
                ' connect.
                PressStart("127.0.0.1:" & FreePort())
                Assert.True(WaitFor(Function() form.LabelStatus.Text = "ERROR"), form.LabelStatus.Text)
                ' After showing ERROR, the form is expected to end polling by itself when the
                ' device cannot be reached, with no click on Stop.
                Assert.True(WaitFor(Function() form.LabelStatus.Text = "Stoped"), form.LabelStatus.Text)
                Assert.Equal("Start", startButton.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WindowOptionSetsTopMost()
        Run(Sub()
                ' TopMost is checked straight after the change, with no pumping, so the selection
                ' handler has to set it at once.
                form.ToolStripComboBox1.SelectedItem = "Fixed"
                Assert.True(form.TopMost)
                form.ToolStripComboBox1.SelectedItem = "Float"
                Assert.False(form.TopMost)
            End Sub)
    End Sub

    <Fact>
    Public Sub RateOptionSetsThePauseBetweenPolls()
        Run(Sub()
                ' Counts the polls made during two seconds of message pumping.
                Dim pollsInTwoSeconds = Function()
                                            Dim first As Integer = CInt(form.LabelCount.Text)
                                            WaitFor(Function() False, 2000)
                                            Return CInt(form.LabelCount.Text) - first
                                        End Function
                form.ToolStripComboBox2.SelectedItem = "10/s"
                PressStart(StartDevice("-65"))
                Assert.True(WaitFor(Function() form.LabelCount.Text = "1"))
                Dim fast As Integer = pollsInTwoSeconds()
                form.ToolStripComboBox2.SelectedItem = "1/s"
                ' The new pause applies from the next poll on.
                Dim count As String = form.LabelCount.Text
                ' Waits for one more poll, so the pause already under way at 10/s does not fall
                ' inside the slow window.
                Assert.True(WaitFor(Function() form.LabelCount.Text <> count))
                Dim slow As Integer = pollsInTwoSeconds()
                ' A two-second window holds at most two polls a second apart.
                Assert.True(fast > 2 * slow, slow & " polls at 1/s, " & fast & " at 10/s")
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheCompanyBox()
        Run(Sub()
                Dim shown As String = Nothing
                ' A Windows Forms timer ticks on this thread, inside the message box's modal loop,
                ' while PerformClick is still blocked below.
                Dim closer As New System.Windows.Forms.Timer()
                closer.Interval = 100
                AddHandler closer.Tick, Sub()
                                            For Each box As Form In Application.OpenForms
                                                If box IsNot form Then
                                                    closer.Stop()
                                                    ' The box's text is read through reflection from its
                                                    ' non-public msgbox_text field.
                                                    shown = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                                    box.Close()
                                                    Exit For
                                                End If
                                            Next
                                        End Sub
                closer.Start()
                form.AboutToolStripMenuItem.PerformClick()
                closer.Dispose()
                Assert.Contains("Sample Company", shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingWhilePollingCancelsTheWorker()
        Run(Sub()
                ' No rate is chosen, so the form polls at its default rate, which the next comment
                ' takes as 1/s.
                PressStart(StartDevice("-65"))
                ' At 1/s the worker pauses a second after each level, so no request is in flight.
                Assert.True(WaitFor(Function() form.LabelStatus.Text = "-65dBm"), form.LabelStatus.Text)
                ' With the form closed while polling, the worker is expected to be cancelled and
                ' the status to reach "Stoped"; CloseForm then finds the form disposed and only
                ' kills the device.
                form.Close()
                Assert.True(WaitFor(Function() form.LabelStatus.Text = "Stoped"), form.LabelStatus.Text)
            End Sub)
    End Sub
End Class
