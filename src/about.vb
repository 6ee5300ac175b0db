''' <summary>
''' Hides the about form when its menu item is clicked.
''' </summary>
Public Class about

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Hide()

    End Sub
End Class
