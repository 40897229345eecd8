''' <summary>
''' Loads the current settings into the controls and, on OK, writes each one to ConfigStore as text
''' under a fixed key. Saved turns True only on that path, so closing with the close button leaves
''' it False.
''' </summary>
Public Class OptionsForm
    Friend Saved As Boolean

    Private Sub OptionsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        databaseTextBox.Text = CustomerRepository.DatabasePath
        noteTextBox.Text = AppSettings.DefaultNote
        vatRateBox.DisplayFormat = AppSettings.RateFormat
        ' DisplayFormat is set first because the Amount setter formats the value with it.
        vatRateBox.Amount = AppSettings.DefaultVatRate
        vatIncludedCheckBox.Checked = AppSettings.VatIncluded
        updatePricesCheckBox.Checked = AppSettings.UpdatePrices
        showNetPriceCheckBox.Checked = AppSettings.ShowNetPrice
        updateAddressTextBox.Text = CustomerRepository.UpdateAddress
    End Sub

    Private Sub okButton_Click(sender As Object, e As EventArgs) Handles okButton.Click
        ' The path and update address are trimmed; the note is stored exactly as typed.
        ConfigStore.Save("DatabasePath", Trim(databaseTextBox.Text))
        ConfigStore.Save("DefaultNote", noteTextBox.Text)
        ' Amount divides a trailing % by 100, so "18%" is stored as 0.18, and text that is not
        ' numeric is stored as 0.
        ConfigStore.Save("DefaultVatRate", CStr(vatRateBox.Amount))
        ConfigStore.Save("VatIncluded", CStr(vatIncludedCheckBox.Checked))
        ConfigStore.Save("UpdatePrices", CStr(updatePricesCheckBox.Checked))
        ConfigStore.Save("ShowNetPrice", CStr(showNetPriceCheckBox.Checked))
        ConfigStore.Save("UpdateAddress", Trim(updateAddressTextBox.Text))
        Saved = True
        Me.Close()
    End Sub

    Private Sub closeButton_Click(sender As Object, e As EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub
End Class
