Namespace My
    Partial Friend Class MyApplication
        ' The home screen is the main form: closing it ends the program.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SelmeNia.formmain
        End Sub
    End Class
End Namespace
