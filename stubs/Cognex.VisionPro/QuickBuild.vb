' Stand-in for the machine-vision library's job manager and jobs, which no registry serves. A job
' runs within Run: it reads its image from its file, runs its tool group and puts the result
' record on its manager's user queue.
Namespace Global.Cognex.VisionPro.QuickBuild
    Public Class CogJobManager
        Friend ReadOnly Jobs As New List(Of CogJob)
        Friend ReadOnly UserQueue As New Queue(Of ICogRecord)
        Friend IsShutDown As Boolean

        Public ReadOnly Property Job(ByVal index As Integer) As CogJob
            Get
                Return Jobs(index)
            End Get
        End Property

        Public Function UserResult() As ICogRecord
            If UserQueue.Count = 0 Then Return Nothing
            Return UserQueue.Dequeue()
        End Function

        Public Sub UserQueueFlush()
            UserQueue.Clear()
        End Sub

        ' A failed run throws to its caller, so no failure queue is kept and there is nothing to flush.
        Public Sub FailureQueueFlush()
        End Sub

        Public Sub Shutdown()
            IsShutDown = True
            UserQueue.Clear()
        End Sub
    End Class

    Public Class CogJob
        Private ReadOnly myManager As CogJobManager
        Private ReadOnly myImageFile As String
        Private ReadOnly myToolGroup As ToolGroup.CogToolGroup
        Private ReadOnly myIndependent As New CogJobIndependent

        Friend Sub New(ByVal manager As CogJobManager, ByVal imageFile As String, ByVal toolGroup As ToolGroup.CogToolGroup)
            myManager = manager
            myImageFile = imageFile
            myToolGroup = toolGroup
        End Sub

        Public ReadOnly Property OwnedIndependent As CogJobIndependent
            Get
                Return myIndependent
            End Get
        End Property

        Public ReadOnly Property VisionTool As ToolGroup.CogToolGroup
            Get
                Return myToolGroup
            End Get
        End Property

        ' The image is read from its file when the job runs, so no image queue is kept and there is
        ' nothing to flush.
        Public Sub ImageQueueFlush()
        End Sub

        Public Sub Run()
            If myManager.IsShutDown Then Throw New InvalidOperationException("The job manager has been shut down.")
            Dim image As Drawing.Image = Drawing.Image.FromFile(myImageFile)
            Dim lastRun As New CogRecord(Nothing)
            lastRun.SubRecords.Add("Image Source.OutputImage", New CogRecord(image))
            myToolGroup.Run(image, lastRun)
            Dim shown As New CogRecord(Nothing)
            shown.SubRecords.Add("LastRun", lastRun)
            Dim result As New CogRecord(Nothing)
            result.SubRecords.Add("ShowLastRunRecordForUserQueue", shown)
            myManager.UserQueue.Enqueue(result)
        End Sub
    End Class

    Public Class CogJobIndependent
        ' A job runs within Run, so no real-time queue is kept and there is nothing to flush.
        Public Sub RealTimeQueueFlush()
        End Sub
    End Class
End Namespace
