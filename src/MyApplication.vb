Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' Makes a new WebhookForm the main form when the application starts.
            Me.MainForm = New WebhookForm
        End Sub
    End Class
End Namespace
