' Stand-in for the machine-vision library's record display, which no registry serves: it shows
' the image of the Record set on it, at its own size until Fit.
Namespace Global.Cognex.VisionPro
    Public Class CogRecordDisplay
        Inherits PictureBox
        Private myRecord As ICogRecord

        Public Property Record As ICogRecord
            Get
                Return myRecord
            End Get
            Set(ByVal value As ICogRecord)
                myRecord = value
                SizeMode = PictureBoxSizeMode.Normal
                Image = If(value Is Nothing, Nothing, TryCast(value.Content, Drawing.Image))
            End Set
        End Property

        ' Fits the image to the control, enlarging or shrinking it alike.
        Public Sub Fit(ByVal zoomToFit As Boolean)
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        Public Property MouseWheelMode As Display.CogDisplayMouseWheelModeConstants
        Public Property MouseWheelSensitivity As Double
        Public Property OcxState As AxHost.State
    End Class
End Namespace

Namespace Global.Cognex.VisionPro.Display
    Public Enum CogDisplayMouseWheelModeConstants
        Zoom1
    End Enum
End Namespace
