''' <summary>
''' Shows the product name, version text and update status when loaded; OK closes it.
''' </summary>
Public Class PrintForm
    ''' <summary>
    ''' Shows the product, its version and what the update list says of it.
    ''' </summary>
    Private Async Sub PrintForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        productLabel.Text = Application.ProductName
        versionLabel.Text = CustomerRepository.VersionText
        ' The awaited result is checked first; only when it is False does UpdateAvailable choose
        ' between the other two messages.
        If Await AsyncData.CheckUpdateAsync(CustomerRepository.UpdateAddress, CustomerRepository.UpdateAvailable) Then
            updateLabel.Text = "This is the newest version."
        ElseIf CustomerRepository.UpdateAvailable Then
            updateLabel.Text = "A newer version is available."
        Else
            updateLabel.Text = "The update list could not be read."
        End If
    End Sub

    Private Sub okButton_Click(sender As Object, e As EventArgs) Handles okButton.Click
        Me.Close()
    End Sub
End Class
