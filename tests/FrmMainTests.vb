' Each test opens the real frmMain (under Xvfb) on a solution that it writes where
' InitializeJobManager reads it, and reaches the handlers through the form's own controls.
Public Class FrmMainTests
    ' The tools of each job, so that the keys UpdateGUI reads are there. Job i's image is 20 + i
    ' pixels wide, so the shown image tells which job ran.
    Private Shared ReadOnly JobTools() As String = {"Locate_Wafer.FindLine_Left|Finger Inspection", "Find_Pinholes.CogBlobTool1", "Locate_Wafer.FindLine_Left", "Locate_Wafer.FindLine_Left", "BackPrint Inspection", "Locate_Wafer.FindLine_Left", "Color Uniformity", "Crack Detection"}
    ''' <summary>
    ''' Set by the ThreadException handler that WithForm installs, and rethrown by WaitFor, so an
    ''' exception raised in a form handler while messages are pumped fails the test rather than
    ''' being lost; xUnit makes a new instance of the class for each test, so it starts as Nothing
    ''' every time.
    ''' </summary>
    Private failure As Exception

    ''' <summary>
    ''' beforeShow runs on the new form before Show raises Load, so a test can capture the layout as
    ''' built; the Finally closes the form and removes the handler even when the test fails.
    ''' </summary>
    Private Sub WithForm(ByVal test As Action(Of frmMain), Optional ByVal beforeShow As Action(Of frmMain) = Nothing)
        Dim lines As New List(Of String)
        For job As Integer = 0 To 7
            ' The width encodes the job: job 3's image is 23 by 10, and ShownJob turns 23 back
            ' into 3.
            Using image As New Bitmap(20 + job, 10)
                image.Save("job" & job & ".png", Imaging.ImageFormat.Png)
            End Using
            ' For job 0 this writes "job0.png|Locate_Wafer.FindLine_Left|Finger Inspection", which
            ' splits on "|" into the image file and two tool names.
            lines.Add("job" & job & ".png|" & JobTools(job))
        Next
        IO.File.WriteAllLines("C:\\SOLAR_DEMO\Solution.vpp", lines)
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(sender, e) failure = e.Exception
        AddHandler Application.ThreadException, handler
        Dim form As New frmMain
        Try
            ' Runs before Show, so any Load handler has not yet run.
            If beforeShow IsNot Nothing Then beforeShow(form)
            form.Show()
            test(form)
        Finally
            form.Close()
            RemoveHandler Application.ThreadException, handler
        End Try
    End Sub

    ' Pumps the form's messages, so its timers tick, until the condition holds.
    Private Sub WaitFor(ByVal condition As Func(Of Boolean))
        ' Ten seconds covers several ticks of a 300 ms loop interval.
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until condition()
            ' Checked on each pass, so a handler's failure surfaces at once instead of as a
            ' timeout.
            If failure IsNot Nothing Then Throw failure
            Assert.True(Now < deadline, "Timed out")
            ' DoEvents lets queued timer ticks run; the short sleep keeps the loop from spinning
            ' the CPU.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Shared Function ShownJob(ByVal form As frmMain) As Integer
        Dim record As ICogRecord = form.CogRecordDisplay1.Record
        ' -1 means no record yet, and it never equals a job index from 0 to 7.
        If record Is Nothing Then Return -1
        Return CType(record.Content, Image).Width - 20
    End Function

    Private Shared Sub Click(ByVal control As Control)
        ' Panel and PictureBox have no PerformClick, so the protected OnClick is invoked through
        ' reflection to raise Click as a real click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Runs the action, closes the message box that it shows and returns its text (which Mono's
    ' message box keeps in msgbox_text).
    Private Shared Function MessageShownBy(ByVal action As Action) As String
        Dim text As String = Nothing
        ' A message box is modal, so action() does not return until it closes; this timer still
        ' ticks inside the modal loop and closes every open form other than frmMain, keeping the
        ' text of the last one closed. If no box appears, Nothing is returned.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is frmMain).ToList()
                                        text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        action()
        closer.Dispose()
        Return text
    End Function

    <Fact>
    Public Sub Load_ScalesTheLayoutToTheScreenAndStartsTimer1()
        Dim bounds As Rectangle = Screen.GetBounds(New Point(0, 0))
        ' Relative to a 1680 by 1050 layout; a 1024 by 768 screen gives scaleX of about 0.6095 and
        ' scaleY of about 0.7314.
        Dim scaleX As Double = bounds.Width / 1680, scaleY As Double = bounds.Height / 1050
        ' The layout as the form builds it, before frmMain_Load scales it.
        Dim panel, label, picture As Rectangle, panelX As Integer, fontSize As Single
        WithForm(Sub(form)
                     Assert.Equal(CInt(panel.Left * scaleX), form.Panel2.Left)
                     Assert.Equal(CInt(panel.Top * scaleY), form.Panel2.Top)
                     ' Label2 is expected 5 pixels further left than plain scaling would put it.
                     Assert.Equal(CInt(label.Left * scaleX) - 5, form.Label2.Left)
                     ' Font sizes are compared to two decimal places, since scaling a size gives a
                     ' fraction.
                     Assert.Equal(fontSize * scaleX, form.Label2.Font.Size, 2)
                     Assert.Equal(CInt(picture.Height * scaleY), form.PictureBox2.Height)
                     ' PanelX is expected to keep its unscaled position.
                     Assert.Equal(panelX, form.PanelX.Left)
                     Assert.True(form.Timer1.Enabled)
                     Assert.Null(form.CogRecordDisplay1.Record)
                 End Sub,
                 Sub(form)
                     panel = form.Panel2.Bounds
                     label = form.Label2.Bounds
                     picture = form.PictureBox2.Bounds
                     panelX = form.PanelX.Left
                     fontSize = form.Label2.Font.Size
                 End Sub)
    End Sub

    <Fact>
    Public Sub RunOnceButton_RunsTheSelectedJobAndShowsItsRecordFitted()
        WithForm(Sub(form)
                     form.RunOnceButton.PerformClick()
                     ' No job was clicked, so this expects job 0 to be the one selected at start.
                     WaitFor(Function() ShownJob(form) = 0)
                     Assert.Equal(PictureBoxSizeMode.Zoom, form.CogRecordDisplay1.SizeMode)
                 End Sub)
    End Sub

    <Fact>
    Public Sub RunOnceButton_ShowsTheMessageOfAFailedRun()
        WithForm(Sub(form)
                     ' Deleted after the form has loaded, so Image.FromFile fails during the run
                     ' and its exception message names the file.
                     IO.File.Delete("job0.png")
                     Assert.Contains("job0.png", MessageShownBy(AddressOf form.RunOnceButton.PerformClick))
                 End Sub)
    End Sub

    ' Pictures and panels take two paths to the job index; each job has its own record key.
    <Fact>
    Public Sub ClickOnAPanelOrItsPicture_HighlightsRunsShowsAndEditsThatJob()
        WithForm(Sub(form)
                     Dim panels() As Panel = {form.Panel1, form.Panel2, form.Panel3, form.Panel4, form.Panel5, form.Panel6, form.Panel7, form.Panel8}
                     Dim pictures() As PictureBox = {form.PictureBox1, form.PictureBox2, form.PictureBox3, form.PictureBox4, form.PictureBox5, form.PictureBox6, form.PictureBox7, form.PictureBox8}
                     For index As Integer = 0 To 7
                         Dim job As Integer = index
                         ' Even jobs are clicked through their picture and odd jobs through their
                         ' panel, so both routes are covered across all eight jobs.
                         Click(If(job Mod 2 = 0, CType(pictures(job), Control), panels(job)))
                         WaitFor(Function() ShownJob(form) = job)
                         For Each panel As Panel In panels
                             Assert.Equal(If(panel Is panels(job), Color.LightGreen, SystemColors.Control), panel.BackColor)
                         Next
                         ' Matching tool names show that the editor holds that job's own tool
                         ' group.
                         Assert.Equal(JobTools(job).Split("|"c), form.CogToolGroupEditV21.Subject.Tools)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub LoopCheckBox_RunsTheNextJobEachIntervalFromTheLastToTheFirstUntilUnchecked()
        WithForm(Sub(form)
                     ' Starting at the last job means the first tick has to wrap round to job 0.
                     Click(form.Panel8)
                     form.TextBox1.Text = "200"
                     form.RunContCheckBox.Checked = True
                     Assert.Null(form.CogToolGroupEditV21.Subject)
                     Assert.False(form.RunOnceButton.Enabled)
                     Assert.Equal(200, form.Timer2.Interval)
                     ' Both the shown image and the highlight must move to job 0 before the
                     ' interval is changed.
                     WaitFor(Function() ShownJob(form) = 0 AndAlso form.Panel1.BackColor = Color.LightGreen)
                     ' A new interval applies from the next tick.
                     form.TextBox1.Text = "300"
                     WaitFor(Function() ShownJob(form) = 1 AndAlso form.Panel2.BackColor = Color.LightGreen)
                     Assert.Equal(300, form.Timer2.Interval)
                     ' An emptied box, as while a new value is typed, keeps the interval.
                     form.TextBox1.Text = ""
                     WaitFor(Function() ShownJob(form) = 2)
                     Assert.Equal(300, form.Timer2.Interval)
                     form.RunContCheckBox.Checked = False
                     Assert.False(form.Timer2.Enabled)
                     Assert.True(form.RunOnceButton.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub LoopCheckBox_ShowsTheErrorOfAnIntervalThatIsNotANumber()
        WithForm(Sub(form)
                     form.TextBox1.Text = "fast"
                     ' The message is expected to quote the rejected text.
                     Assert.Contains("fast", MessageShownBy(Sub() form.RunContCheckBox.Checked = True))
                     Assert.False(form.Timer2.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Closing_StopsTimer1DisposesTheDisplayAndShutsTheJobManagerDown()
        WithForm(Sub(form)
                     ' Captured before closing, so the manager can still be reached after the form
                     ' has let it go.
                     Dim manager As QuickBuild.CogJobManager = GetType(frmMain).GetField("myJobManager", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
                     ' The close is cancelled after the form's own handler, so only that handler acts.
                     Dim cancel As ComponentModel.CancelEventHandler = Sub(sender, e) e.Cancel = True
                     ' Added after the form's own Closing handler, so that handler runs first and
                     ' the form stays open for the checks below.
                     AddHandler form.Closing, cancel
                     form.Close()
                     RemoveHandler form.Closing, cancel
                     Assert.False(form.Timer1.Enabled)
                     Assert.True(form.CogRecordDisplay1.IsDisposed)
                     ' Run throws InvalidOperationException once Shutdown has set IsShutDown, so
                     ' this shows the manager was shut down.
                     Assert.Throws(Of InvalidOperationException)(Sub() manager.Job(0).Run())
                 End Sub)
    End Sub
End Class
