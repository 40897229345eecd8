''' <summary>
''' Closes itself when OK is clicked, with no other behaviour.
''' </summary>
Public Class PreferencesForm
    Private Sub okButton_Click(sender As Object, e As EventArgs) Handles okButton.Click
        Me.Close()
    End Sub
End Class
