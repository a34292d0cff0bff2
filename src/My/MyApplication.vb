Namespace My
    ' The Visual Basic application framework starts the program with Form1 as its main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FSXAudioplayer.Form1
        End Sub
    End Class
End Namespace
