Public Class MaintenanceForm
    Friend FullMode As Boolean

    Private Sub MaintenanceForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        If FullMode Then Me.Text = "Backup" Else Me.Text = "Restore"
        pathTextBox.Text = CustomerRepository.DatabasePath & ".bak"
    End Sub

    ''' <summary>
    ''' In full mode copies the database file to the path given; otherwise puts the file at that
    ''' path back as the database.
    ''' </summary>
    Private Sub okButton_Click(sender As Object, e As EventArgs) Handles okButton.Click
        CustomerRepository.Reset()
        If FullMode Then
            IO.File.Copy(CustomerRepository.DatabasePath, pathTextBox.Text, True)
        Else
            IO.File.Copy(pathTextBox.Text, CustomerRepository.DatabasePath, True)
        End If
        Me.Close()
    End Sub

    Private Sub closeButton_Click(sender As Object, e As EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub
End Class
