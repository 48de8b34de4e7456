Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Solar_Inspection_Demonstrator.frmMain
        End Sub
    End Class
End Namespace
