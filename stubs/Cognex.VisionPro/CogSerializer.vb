' Stand-in for the machine-vision library's serializer, which no registry serves. The real
' solution file can't be had here, so this reads a plain text solution of its own: one job a line,
' in order, as "image file|tool name|tool name|...", the image file (relative to the solution's
' folder) standing in for the job's camera.
Namespace Global.Cognex.VisionPro
    Public Class CogSerializer
        Public Shared Function LoadObjectFromFile(ByVal path As String) As Object
            Dim folder As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(path))
            Dim manager As New QuickBuild.CogJobManager
            For Each line As String In IO.File.ReadAllLines(path)
                Dim fields() As String = line.Split("|"c)
                Dim tools As New ToolGroup.CogToolGroup
                tools.Tools.AddRange(fields.Skip(1))
                manager.Jobs.Add(New QuickBuild.CogJob(manager, IO.Path.Combine(folder, fields(0)), tools))
            Next
            Return manager
        End Function
    End Class
End Namespace
