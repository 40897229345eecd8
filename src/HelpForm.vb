Public Class HelpForm
    ''' <summary>
    ''' Once the tutorial has been seen, the first-run help no longer opens it at the start.
    ''' </summary>
    Private Sub HelpForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ConfigStore.Save(StringTable.GetString168(), StringTable.GetString169())
    End Sub
End Class
