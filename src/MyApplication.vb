Namespace My
    ' --- The compiler supplies the rest of My.Application for MyType WindowsForms
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WiFi_Scanner.frmMain
        End Sub
    End Class
End Namespace
