Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' Makes the application framework open this form's default instance at startup.
            Me.MainForm = Global.ICVIEWTRAN_H2O.MainForm
        End Sub
    End Class
End Namespace
