' Stand-in for the machine-vision library's tool group and its editor, which no registry serves.
' The vision tools are not rebuilt: a tool is its name, and it passes its input image on.
Namespace Global.Cognex.VisionPro.ToolGroup
    Public Class CogToolGroup
        Public ReadOnly Tools As New List(Of String)

        Friend Sub Run(ByVal image As Drawing.Image, ByVal lastRun As ICogRecord)
            For Each tool As String In Tools
                lastRun.SubRecords.Add(tool & ".InputImage", New CogRecord(image))
                lastRun.SubRecords.Add(tool & ".OutputImage", New CogRecord(image))
            Next
        End Sub
    End Class

    ' Lists the tools of its Subject.
    Public Class CogToolGroupEditV2
        Inherits UserControl
        Implements ComponentModel.ISupportInitialize
        Private ReadOnly myList As New ListBox With {.Dock = DockStyle.Fill}
        Private mySubject As CogToolGroup

        Public Sub New()
            Controls.Add(myList)
        End Sub

        Public Property Subject As CogToolGroup
            Get
                Return mySubject
            End Get
            Set(ByVal value As CogToolGroup)
                mySubject = value
                myList.Items.Clear()
                If value IsNot Nothing Then myList.Items.AddRange(value.Tools.ToArray())
            End Set
        End Property

        Public Property ContextMenuCustomizer As Object
        Public Property SuspendElectricRuns As Boolean

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
