' Polls a network device for a signal-strength reading on a background worker and shows it as a
' dBm label and a coloured bar. The Start/Stop button passes the IP text to the worker, whose loop
' posts an AT command over HTTP, hands the reply to SetText and sleeps for intSleep milliseconds.
' SetText moves onto the UI thread, parses the reply and calls drawRSSI. The button caption
' doubles as the running/stopped state that the click and Closing handlers test.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Public Class ATForm
    Sub New()
        InitializeComponent()
    End Sub
    Private highestPercentageReached As Integer = 0
    ''' <summary>
    ''' Delay in milliseconds between polls; the second toolbar combo sets it to 1000 for "1/s" and
    ''' 100 otherwise, and the worker reads it on each pass.
    ''' </summary>
    Private intSleep As Integer = 1000
    Private Sub startAsyncButton_Click(ByVal sender As Object, _
                                       ByVal e As EventArgs) _
                                       Handles startAsyncButton.Click
        ' Reset the text in the result label.
        LabelStatus.Text = String.Empty
        LabelCount.Text = "0"
        ' The caption tells whether a poll is running: "Start" launches the worker with the IP box
        ' text, any other caption asks it to cancel.
        If startAsyncButton.Text = "Start" Then
            ' Enable the button for canceling.
            startAsyncButton.Text = "Stop"
            ' Start the asynchronous operation.
            backgroundWorker1.RunWorkerAsync(TextBoxIP.Text)
        Else
            backgroundWorker1.CancelAsync()
        End If

    End Sub

    Private Sub backgroundWorker1_DoWork(ByVal sender As Object, _
    ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backgroundWorker1.DoWork

        Dim worker As BackgroundWorker

        ' The sender is the BackgroundWorker object we need it to
        ' report progress and check for cancellation.
        worker = CType(sender, BackgroundWorker)

        ' Start the time-consuming operation.
        Dim ip As String
        ' e.Argument is the IP text passed to RunWorkerAsync.
        ip = e.Argument
        e.Result = Me.ComputeAT(ip, worker, e)
    End Sub
    Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As Object, _
        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backgroundWorker1.RunWorkerCompleted
        ' Check to see if an error occurred in the background process.

        If Not (e.Error Is Nothing) Then
            MessageBox.Show(e.Error.Message)
            startAsyncButton.Text = "Start"
        Else
            ' Otherwise, check to see if the operation was canceled
            If e.Cancelled Then
                ' Next, handle the case where the user cancels 
                startAsyncButton.Text = "Start"
                LabelStatus.Text = "Stoped"

            Else
                ' Finally, handle the case where the operation 
                ' succeeded.
                LabelStatus.Text = e.Result.ToString()
            End If

        End If

    End Sub
    Private Sub backgroundWorker1_ProgressChanged(ByVal sender As Object, _
        ByVal e As ProgressChangedEventArgs) Handles backgroundWorker1.ProgressChanged
    End Sub
    Delegate Sub SetTextCallback(ByVal [text] As String)

    Private Sub SetText(ByVal [text] As String)
        Dim ws As String
        Dim ts() As String
        ' text has the form reply#status#count as built by getRSSI, so ts(0) is the device reply
        ' and ts(2) the poll counter.
        ts = Split(text, "#")
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.LabelStatus.InvokeRequired Then
            ' Called from the worker thread, so the call is re-sent to the UI thread, where
            ' SetText runs again and takes the Else branch.
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' getRSSI's default reply starts with "ERROR", so a failed request lands here.
            If InStr(1, ts(0), "ERROR") > 0 Then
                Me.LabelStatus.Text = "ERROR"
            Else


                Dim st1, st2 As Integer
                Dim lg As Integer
                Dim level As String
                st1 = InStr(1, ts(0), "[")
                st2 = InStr(1, ts(0), "]")
                lg = st2 - st1
                ' Takes the characters strictly between the first "[" and "]"; for a reply holding
                ' ["a:-65"], ws becomes "a:-65" once quotes are removed, ss(1) is "-65" and the
                ' label reads "-65dBm".
                ws = Mid(ts(0), st1 + 1, lg - 1)
                ws = Replace(ws, """", "")
                Dim ss() As String
                ss = Split(ws, ":")
                level = Trim(ss(1) & "dBm")
                level = level.Replace(vbCr, "").Replace(vbLf, "")
                drawRSSI(Integer.Parse(ss(1)))
                Me.LabelStatus.Text = Trim(level)
            End If
            Me.LabelCount.Text = ts(2)
        End If
    End Sub
    Private Sub drawRSSI(ByVal rssi As Integer)
        Dim x As Integer = 52
        Dim y As Integer = 64
        Dim topNull As Integer = 70
        ' Height is three pixels per dB above -100; the top is set to y + 300 - h, so the bar's
        ' bottom stays at 364 and it grows upward, e.g. -70 gives h = 90 and top 274.
        Dim h As Integer = 100 + rssi
        h *= 3
        Dim yy As Integer = y + (300 - h)
        Me.RectangleShape2.Size = New Size(16, h)
        Me.RectangleShape2.Location = New Point(x, yy)
        If rssi < -80 Then
            Me.RectangleShape2.BackColor = Color.Red
        ElseIf rssi < -topNull Then
            Dim r As Integer
            r = rssi + topNull
            Dim gg As Integer
            gg = 173 - (r * 8)
            Dim b As Integer
            b = 255 + (r * 15)
            Dim rr As Integer
            rr = 47 - (r * 2)
            Me.Label2.Text = rssi.ToString & " " & r.ToString & " " & gg.ToString & " " & b.ToString & " " & rr.ToString
            Me.RectangleShape2.BackColor = Color.FromArgb(gg, b, rr)
        Else
            Me.RectangleShape2.BackColor = Color.LimeGreen
        End If
    End Sub
    Public Function ComputeAT(ByVal ip As String, _
                                ByVal worker As BackgroundWorker, _
                                ByVal e As System.ComponentModel.DoWorkEventArgs) As Long
        Dim risult As String

        ' Runs until the worker reports a pending cancellation; each pass makes one request,
        ' updates the UI and sleeps.
        For count As UInteger = 0 To Integer.MaxValue - 1
            ' Check for a pending cancellation.
            If (worker.CancellationPending) Then
                ' Setting e.Cancel makes RunWorkerCompleted see Cancelled and restore the Start
                ' caption.
                e.Cancel = True
                Exit For

            Else
                ' Get rssi
                risult = Me.getRSSI(ip, count, worker, e)
                ' Set text
                SetText(risult)
                System.Threading.Thread.Sleep(Me.intSleep)
            End If

        Next
        Return Integer.MaxValue
    End Function
    Private Function getRSSI(ByVal ip As String, ByVal i As Integer, ByVal worker As BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim responseData As String = "ERROR:No response"
        Dim responseStatus As String = "ERROR:Timeout"
        ' Sends the JSON AT command as a POST to /cgi/at on the given host.
        Dim req As HttpWebRequest = System.Net.WebRequest.Create("http://" + ip + "/cgi/at")
        req.Method = "POST"
        req.ContentType = "application/json"
        Dim s As String = "{""cmd"":""AT*WSRSS?""}"
        Dim enc As New System.Text.ASCIIEncoding()
        Dim postByteArray() As Byte = enc.GetBytes(s)
        ' ContentLength must be set before the request stream is opened and written.
        req.ContentLength = postByteArray.Length
        Dim dataStream As Stream
        Try
            dataStream = req.GetRequestStream()
            dataStream.Write(postByteArray, 0, postByteArray.Length)
            dataStream.Close()
            Using resp As WebResponse = req.GetResponse
                responseStatus = CType(resp, HttpWebResponse).StatusDescription
                dataStream = resp.GetResponseStream()
                Dim sr As StreamReader = New StreamReader(dataStream)
                responseData = sr.ReadToEnd
                sr.Close()
                dataStream.Close()
            End Using
        Catch ex As Exception
            ' Any network failure asks the worker to stop, so ComputeAT exits on its next check,
            ' while this call still returns the ERROR defaults.
            backgroundWorker1.CancelAsync()
        End Try

        Return responseData & "#" & responseStatus & "#" & i.ToString
    End Function

    ''' <summary>
    ''' Windows Forms needs the UI thread in a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Shared Sub Main()
        Application.Run(New ATForm())
    End Sub

    Private Sub AboutToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("Sample Company" + vbCrLf + "Tel: 900000000" + vbCrLf + "E-mail:info@company.example" + vbCrLf, MsgBoxStyle.Information, "GARNOVIK RSSI Level dBm")
    End Sub

    Private Sub ATForm_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancels a running poll so the worker loop ends when the window closes.
        If Me.startAsyncButton.Text <> "Start" Then
            Me.backgroundWorker1.CancelAsync()
        End If
    End Sub

    Private Sub ToolStripComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.TextChanged
        ' "Float" lets other windows cover the form; any other choice keeps it on top.
        If Me.ToolStripComboBox1.Text = "Float" Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If
    End Sub

    Private Sub ToolStripComboBox2_TextChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.TextChanged
        If Me.ToolStripComboBox2.Text = "1/s" Then
            Me.intSleep = 1000
        Else
            Me.intSleep = 100
        End If

    End Sub

   
End Class
