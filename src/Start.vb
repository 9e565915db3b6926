Namespace My
    ' The application framework's start: it opens Form_Zebra as the main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Form_Zebra
        End Sub
    End Class
End Namespace
