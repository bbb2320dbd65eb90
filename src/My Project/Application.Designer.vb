Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The designer window is the default instance, which FormInDesigen reaches as Tools.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ADesigner.Tools
        End Sub
    End Class
End Namespace
