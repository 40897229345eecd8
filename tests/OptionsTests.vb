''' <summary>
''' Checks the settings window opened from the main invoice window: OK must store every field and
''' apply it at once, and Close must store nothing. Change fills each field with a value that
''' differs from what Given.NewUser leaves, so either outcome can be told apart.
''' </summary>
Public Class OptionsTests
    ''' <summary>
    ''' The database path is the only value the two tests pass differently.
    ''' </summary>
    Private Shared Sub Change(options As OptionsForm, database As String)
        options.databaseTextBox.Text = database
        options.noteTextBox.Text = "Thank you"
        options.vatRateBox.Text = "11%"
        options.vatIncludedCheckBox.Checked = True
        options.updatePricesCheckBox.Checked = True
        options.showNetPriceCheckBox.Checked = False
        options.updateAddressTextBox.Text = "/tmp/update.txt"
    End Sub

    <Fact>
    Public Sub OkSavesTheSettingsAndTheInvoiceUsesThem()
        Ui.Run(Sub()
                   Given.NewUser()
                   ' A new path that does not exist yet, so the test shows that OK creates the
                   ' database there.
                   Dim database As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db")
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       robot.OnWindow(Of OptionsForm)(Sub(options)
                                                          Change(options, database)
                                                          options.okButton.PerformClick()
                                                      End Sub)
                       form.SettingsMenuItem.PerformClick()
                       robot.Finish()
                       Assert.Equal(database, CustomerRepository.DatabasePath)
                       Assert.True(IO.File.Exists(database))
                       ' With ShowNetPrice off, the Discount column is hidden while DiscountAmount
                       ' stays visible.
                       Assert.Equal({False, True}, {form.ItemGrid.Columns("Discount").Visible, form.ItemGrid.Columns("DiscountAmount").Visible})
                       Assert.True(AppSettings.UpdatePrices)
                       Assert.Equal("/tmp/update.txt", CustomerRepository.UpdateAddress)
                       ' Note, VAT rate and VAT included show on the next new invoice, so New is
                       ' pressed and the sale code awaited before they are checked.
                       form.NewButton.PerformClick()
                       Given.Wait(Function() form.SaleCodeBox.Text <> "")
                       Assert.Equal({"Thank you", "11%", "True"}, {form.SaleNoteBox.Text, form.VatBox.Text, CStr(form.TaxIncludedCheckBox.Checked)})
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelLeavesTheSettingsAsTheyWere()
        Ui.Run(Sub()
                   Given.NewUser()
                   Dim database As String = CustomerRepository.DatabasePath
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       robot.OnWindow(Of OptionsForm)(Sub(options)
                                                          Change(options, "/tmp/other.db")
                                                          options.closeButton.PerformClick()
                                                      End Sub)
                       form.SettingsMenuItem.PerformClick()
                       robot.Finish()
                   End Using
                   ' The values after NewUser cleared the keys: empty note, VAT rate 0.1, VAT not
                   ' included, prices not updated, net price shown and an empty update address.
                   ' The database path is still the one NewUser chose.
                   Assert.Equal({database, "", "0.1", "False", "False", "True", ""}, {ConfigStore.Load("DatabasePath"), AppSettings.DefaultNote, CStr(AppSettings.DefaultVatRate), CStr(AppSettings.VatIncluded), CStr(AppSettings.UpdatePrices), CStr(AppSettings.ShowNetPrice), CustomerRepository.UpdateAddress})
               End Sub)
    End Sub
End Class
