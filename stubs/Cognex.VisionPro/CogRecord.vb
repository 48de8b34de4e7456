' Stand-in for the machine-vision library's run records, which no registry serves. A record
' carries its content (an image) and its sub-records by key.
Namespace Global.Cognex.VisionPro
    Public Interface ICogRecord
        ReadOnly Property Content As Object
        ReadOnly Property SubRecords As Dictionary(Of String, ICogRecord)
    End Interface

    Public Class CogRecord
        Implements ICogRecord
        Private ReadOnly myContent As Object
        Private ReadOnly mySubRecords As New Dictionary(Of String, ICogRecord)

        Public Sub New(ByVal content As Object)
            myContent = content
        End Sub

        Public ReadOnly Property Content As Object Implements ICogRecord.Content
            Get
                Return myContent
            End Get
        End Property

        Public ReadOnly Property SubRecords As Dictionary(Of String, ICogRecord) Implements ICogRecord.SubRecords
            Get
                Return mySubRecords
            End Get
        End Property
    End Class
End Namespace
