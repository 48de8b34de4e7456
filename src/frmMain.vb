Imports Cognex.VisionPro
Imports Cognex.VisionPro.QuickBuild
Imports Cognex.VisionPro.ToolGroup

Public Class frmMain
    Private myJobManager As CogJobManager
    Private myJob As CogJob
    Private myIndependentJob As CogJobIndependent

    ''' <summary>
    ''' Index 0 to 7 picks the job, the highlighted panel and the record key in UpdateGUI.
    ''' </summary>
    Private myActiveInspection As Integer = 0

    'Initialize job manager
    Private Sub InitializeJobManager()
        Dim strVppFile As String

        strVppFile = "C:\\SOLAR_DEMO\Solution.vpp"
        myJobManager = CogSerializer.LoadObjectFromFile(strVppFile)
        ' Job 0 matches the starting value of myActiveInspection.
        myJob = myJobManager.Job(0)
        myIndependentJob = myJob.OwnedIndependent

        'Flush queue
        myJobManager.UserQueueFlush()
        myJobManager.FailureQueueFlush()
        myJob.ImageQueueFlush()
        myIndependentJob.RealTimeQueueFlush()
        'Start GUI update timer
        AddHandler Timer1.Tick, AddressOf timer1_Tick
        AddHandler Timer2.Tick, AddressOf timer2_Tick
        Timer1.Start()
    End Sub

    'Update GUI on timer out 
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        UpdateGUI()

    End Sub

    'Highlight inspection that is being run
    Private Sub HighLightInspection()
        ' Every panel is reset first, so an index outside 0 to 7 leaves none highlighted.
        Dim myColor As Color = SystemColors.Control
        'Default filter colors
        Panel1.BackColor = myColor
        Panel2.BackColor = myColor
        Panel3.BackColor = myColor
        Panel4.BackColor = myColor
        Panel5.BackColor = myColor
        Panel6.BackColor = myColor
        Panel7.BackColor = myColor
        Panel8.BackColor = myColor

        myColor = Color.LightGreen

        Select Case myActiveInspection
            Case 0
                Panel1.BackColor = myColor
            Case 1
                Panel2.BackColor = myColor
            Case 2
                Panel3.BackColor = myColor
            Case 3
                Panel4.BackColor = myColor
            Case 4
                Panel5.BackColor = myColor
            Case 5
                Panel6.BackColor = myColor
            Case 6
                Panel7.BackColor = myColor
            Case 7
                Panel8.BackColor = myColor
        End Select

    End Sub

    Private Sub timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Increment inspection
        myActiveInspection = myActiveInspection + 1
        ' This wraps the index over 0 to 7, so the solution must hold at least eight jobs, one per
        ' panel.
        If myActiveInspection > 7 Then myActiveInspection = 0

        'Reset job
        myJob = myJobManager.Job(myActiveInspection)
        myIndependentJob = myJob.OwnedIndependent

        'Flush queue
        myJobManager.UserQueueFlush()
        myJobManager.FailureQueueFlush()
        myJob.ImageQueueFlush()
        myIndependentJob.RealTimeQueueFlush()

        ' Running the acquisition will cause the runtime data to be put into the record queue.
        myJob.Run()

        'Switch selected inspection
        HighLightInspection()

        ' The interval is read again on every tick, so a new value in TextBox1, in milliseconds,
        ' applies from the next cycle. While it holds no valid interval, for example while it is
        ' being edited, the current interval stays.
        Try
            Timer2.Interval = Int(TextBox1.Text)
        Catch ex As Exception
        End Try
    End Sub

    'Update Left display on timer out
    Private Sub UpdateGUI()
        Dim iRecord As ICogRecord
        Dim myUserResult As ICogRecord

        ' Fetch a result record from the manager. This is "the" result. 
        myUserResult = myJobManager.UserResult()


        If myUserResult Is Nothing Then
            ' The JobManager has no results for you, perhaps because it is running
            ' faster than the image source can produce images. Simply return,
            ' and the GUI will be left unchanged. Come back later for new results.
        Else

            ' Retrieve the last run record from the user queue record. 
            iRecord = myUserResult.SubRecords.Item("ShowLastRunRecordForUserQueue")
            iRecord = iRecord.SubRecords.Item("LastRun")


            ' Retrieve the indivdual image out of the record.

            Select Case myActiveInspection
                'Finger Inspection
                Case 0
                    iRecord = iRecord.SubRecords.Item("Locate_Wafer.FindLine_Left.InputImage")
                'Pin hole
                Case 1
                    iRecord = iRecord.SubRecords.Item("Find_Pinholes.CogBlobTool1.InputImage")
                'Bus Bar Registration
                Case 2
                    iRecord = iRecord.SubRecords.Item("Locate_Wafer.FindLine_Left.InputImage")
                'Back Print Registration
                Case 3
                    iRecord = iRecord.SubRecords.Item("Locate_Wafer.FindLine_Left.InputImage")
                Case 4
                    iRecord = iRecord.SubRecords.Item("BackPrint Inspection.OutputImage")
                'Edge Chip
                Case 5
                    iRecord = iRecord.SubRecords.Item("Locate_Wafer.FindLine_Left.InputImage")
                'Color Uniformity
                Case 6
                    iRecord = iRecord.SubRecords.Item("Image Source.OutputImage")
                'Crack Detection
                Case 7
                    iRecord = iRecord.SubRecords.Item("Image Source.OutputImage")
            End Select

            CogRecordDisplay1.Record = iRecord

            CogRecordDisplay1.Fit(True)
        End If
    End Sub

    'Exit the program
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Timer1 is stopped before the display is disposed, so no later tick writes to it.
        Timer1.Stop()
        CogRecordDisplay1.Dispose()
        ' Shutdown the JobManager.
        myJobManager.Shutdown()
    End Sub

    'Run Once
    Private Sub RunOnceButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RunOnceButton.Click
        ' Running the acquisition will cause the runtime data to be put into the record queue.
        Try
            myJob.Run()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'Continous run
    Private Sub RunContCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RunContCheckBox.CheckedChanged
        If RunContCheckBox.Checked = True Then
            Try
                ' The loop switches jobs without updating the editor, so it is emptied instead of
                ' showing a tool group that is no longer running.
                CogToolGroupEditV21.Subject = Nothing
                Timer2.Interval = Int(TextBox1.Text)
                Timer2.Start()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' Single runs stay disabled while the loop owns job selection.
            RunOnceButton.Enabled = False
        Else
            Try
                Timer2.Stop()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            RunOnceButton.Enabled = True
        End If
    End Sub

    'Resize a panel
    Private Sub ResizePanel(ByRef myPanel As Panel, ByVal ScaleInX As Double, ByVal ScaleInY As Double)
        ' Each Double product is rounded back to an Integer pixel value.
        myPanel.Top = myPanel.Top * ScaleInY
        myPanel.Left = myPanel.Left * ScaleInX
        myPanel.Width = myPanel.Width * ScaleInX
        myPanel.Height = myPanel.Height * ScaleInY
    End Sub

    'Resize labels
    Private Sub ResizeLabel(ByRef myLabel As Label, ByVal ScaleInX As Double, ByVal ScaleInY As Double)
        myLabel.Top = myLabel.Top * ScaleInY
        ' After scaling, the label is shifted 5 pixels left.
        myLabel.Left = (myLabel.Left * ScaleInX) - 5

        Dim newSize As Double
        newSize = myLabel.Font.Size
        ' The font grows by the horizontal factor only, for example 14.25pt × 1.143 ≈ 16.3pt. The
        ' labels are AutoSize, so their size follows the font.
        myLabel.Font = New Font(myLabel.Font.Name, newSize * ScaleInX, FontStyle.Bold, GraphicsUnit.Point)
    End Sub
    'Resize pictures
    Private Sub ResizePicture(ByRef myPic As PictureBox, ByVal ScaleInX As Double, ByVal ScaleInY As Double)
        myPic.Top = myPic.Top * ScaleInY
        myPic.Left = myPic.Left * ScaleInX
        myPic.Width = myPic.Width * ScaleInX
        myPic.Height = myPic.Height * ScaleInY
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim StartPoint As New Point(0, 0)
        Dim ScaleInX, ScaleInY As Double
        ' Scale factors relate the screen to the 1680x1050 design layout. For 1920x1080, ScaleInX
        ' = 1920/1680 ≈ 1.143 and ScaleInY = 1080/1050 ≈ 1.029, so a panel at Left 216 moves to
        ' about 247.
        ScaleInX = Screen.GetBounds(StartPoint).Width / 1680
        ScaleInY = Screen.GetBounds(StartPoint).Height / 1050

        CogRecordDisplay1.Width = CogRecordDisplay1.Width * ScaleInX
        CogRecordDisplay1.Height = CogRecordDisplay1.Height * ScaleInY

        CogToolGroupEditV21.Width = CogToolGroupEditV21.Width * ScaleInX
        CogToolGroupEditV21.Height = CogToolGroupEditV21.Height * ScaleInY
        CogToolGroupEditV21.Left = CogToolGroupEditV21.Left * ScaleInX

        RunOnceButton.Left = RunOnceButton.Left * ScaleInX
        RunOnceButton.Top = RunOnceButton.Top * ScaleInY

        RunContCheckBox.Left = RunContCheckBox.Left * ScaleInX
        RunContCheckBox.Top = RunContCheckBox.Top * ScaleInY

        TextBox1.Left = TextBox1.Left * ScaleInX
        TextBox1.Top = TextBox1.Top * ScaleInY

        Label7.Left = Label7.Left * ScaleInX
        Label7.Top = Label7.Top * ScaleInY

        ' PanelX keeps its Left and its height of 1 pixel, and only its top and width scale.
        PanelX.Top = PanelX.Top * ScaleInY
        PanelX.Width = PanelX.Width * ScaleInX


        ResizePanel(Panel1, ScaleInX, ScaleInY)
        ResizePanel(Panel2, ScaleInX, ScaleInY)
        ResizePanel(Panel3, ScaleInX, ScaleInY)
        ResizePanel(Panel4, ScaleInX, ScaleInY)
        ResizePanel(Panel5, ScaleInX, ScaleInY)
        ResizePanel(Panel6, ScaleInX, ScaleInY)
        ResizePanel(Panel7, ScaleInX, ScaleInY)
        ResizePanel(Panel8, ScaleInX, ScaleInY)

        ResizeLabel(Label1, ScaleInX, ScaleInY)
        ResizeLabel(Label2, ScaleInX, ScaleInY)
        ResizeLabel(Label3, ScaleInX, ScaleInY)
        ResizeLabel(Label4, ScaleInX, ScaleInY)
        ResizeLabel(Label5, ScaleInX, ScaleInY)
        ResizeLabel(Label6, ScaleInX, ScaleInY)
        ResizeLabel(Label9, ScaleInX, ScaleInY)
        ResizeLabel(Label8, ScaleInX, ScaleInY)

        ResizePicture(PictureBox1, ScaleInX, ScaleInY)
        ResizePicture(PictureBox2, ScaleInX, ScaleInY)
        ResizePicture(PictureBox3, ScaleInX, ScaleInY)
        ResizePicture(PictureBox4, ScaleInX, ScaleInY)
        ResizePicture(PictureBox5, ScaleInX, ScaleInY)
        ResizePicture(PictureBox6, ScaleInX, ScaleInY)
        ResizePicture(PictureBox7, ScaleInX, ScaleInY)
        ResizePicture(PictureBox8, ScaleInX, ScaleInY)

        Me.Size = New Size(Me.Size.Width * ScaleInX, Me.Size.Height * ScaleInY)

        ' The job manager is loaded only after the layout has been scaled.
        InitializeJobManager()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, PictureBox2.Click, PictureBox3.Click, PictureBox4.Click, PictureBox5.Click, PictureBox6.Click, PictureBox7.Click, PictureBox8.Click, Panel1.Click, Panel2.Click, Panel3.Click, Panel4.Click, Panel5.Click, Panel6.Click, Panel7.Click, Panel8.Click

        Dim myPanelNumber As String

        Try
            ' The sender is either a PictureBox or a Panel. DirectCast throws for a Panel, so the
            ' Catch reads the name from the Panel instead.
            myPanelNumber = Strings.Right(DirectCast(sender, PictureBox).Name, 1)

        Catch ex As Exception
            myPanelNumber = Strings.Right(DirectCast(sender, Panel).Name, 1)
        End Try

        Try
            ' The last character of the clicked control's name, for example "PictureBox3" or
            ' "Panel3", gives 3 and so job index 2. This works only while these controls keep
            ' names ending in a single digit from 1 to 8.
            myActiveInspection = Int(myPanelNumber) - 1

            HighLightInspection()

            'Switch a job

            myJob = myJobManager.Job(myActiveInspection)
            myIndependentJob = myJob.OwnedIndependent

            'Flush queue
            myJobManager.UserQueueFlush()
            myJobManager.FailureQueueFlush()
            myJob.ImageQueueFlush()
            myIndependentJob.RealTimeQueueFlush()

            ' Running the acquisition will cause the runtime data to be put into the record queue.
            myJob.Run()


            CogToolGroupEditV21.Subject = CType(myJob.VisionTool, CogToolGroup)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
