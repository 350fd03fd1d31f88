Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Steganografiya.Form1
        End Sub
    End Class
End Namespace
