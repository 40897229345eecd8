''' <summary>
''' Covers backup, restore and reset of the database file, comparing files on disk and counting
''' customer rows. Each test seeds one known customer, and Customers counts every row, so the count
''' shows whether that customer survived.
''' </summary>
Public Class MaintenanceTests
    Private Shared Function Customers() As Integer
        Return CustomerRepository.GetTable("SELECT * FROM customer").Rows.Count
    End Function

    <Fact>
    Public Sub BackupCopiesTheDatabaseToThePathGiven()
        Ui.Run(Sub()
                   Given.NewUser()
                   Given.Customer("Toko Satu", "", 7)
                   Dim backup As String = IO.Path.GetTempFileName()
                   Dim prefilled As String = ""
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       ' The path box is read before it is replaced, to check the path it
                       ' suggests.
                       robot.OnWindow(Of MaintenanceForm)(Sub(maintenance)
                                                              prefilled = maintenance.pathTextBox.Text
                                                              maintenance.pathTextBox.Text = backup
                                                              maintenance.okButton.PerformClick()
                                                          End Sub)
                       form.BackupMenu.PerformClick()
                       robot.Finish()
                   End Using
                   ' The suggested backup path is the database path plus .bak.
                   Assert.Equal(CustomerRepository.DatabasePath & ".bak", prefilled)
                   ' A byte-for-byte comparison of the live database file and the copy.
                   Assert.Equal(IO.File.ReadAllBytes(CustomerRepository.DatabasePath), IO.File.ReadAllBytes(backup))
               End Sub)
    End Sub

    <Fact>
    Public Sub RestorePutsTheBackupBack()
        Ui.Run(Sub()
                   Given.NewUser()
                   Given.Customer("Toko Satu", "", 7)
                   ' The copy is taken after Reset and before the second customer is inserted, so
                   ' the .bak file holds only Toko Satu.
                   CustomerRepository.Reset()
                   IO.File.Copy(CustomerRepository.DatabasePath, CustomerRepository.DatabasePath & ".bak")
                   Given.Customer("Toko Dua", "", 7)
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       ' OK accepts the path the window offers, which must be the .bak file made
                       ' above for the count to come out as 1.
                       robot.OnWindow(Of MaintenanceForm)(Sub(maintenance) maintenance.okButton.PerformClick())
                       form.RestoreMenu.PerformClick()
                       robot.Finish()
                   End Using
                   ' One row means the restored file replaced the one holding both customers.
                   Assert.Equal(1, Customers())
               End Sub)
    End Sub

    <Fact>
    Public Sub ANoToEitherResetQuestionChangesNothing()
        Ui.Run(Sub()
                   Given.NewUser()
                   Given.Customer("Toko Satu", "", 7)
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       ' Three answers cover two clicks: the first reset stops at its first
                       ' question with No; the second passes that question with Yes and stops at
                       ' the next one with No.
                       robot.Answer(DialogResult.No).Answer(DialogResult.Yes).Answer(DialogResult.No)
                       form.ResetMenu.PerformClick()
                       form.ResetMenu.PerformClick()
                       robot.Finish()
                       ' The messages show the first question was asked twice and the second once.
                       Assert.Equal({StringTable.GetString843(), StringTable.GetString843(), StringTable.GetString844()}, robot.Messages)
                   End Using
                   Assert.Equal(1, Customers())
               End Sub)
    End Sub

    <Fact>
    Public Sub ResetDeletesTheDatabaseAndTheNextStartHasNone()
        Ui.Run(Sub()
                   Given.NewUser()
                   Given.Customer("Toko Satu", "", 7)
                   ' Called directly, without the menu and without any question.
                   AppMaintenance.ResetDatabase()
                   Assert.False(IO.File.Exists(CustomerRepository.DatabasePath))
                   ' Opening after the file is gone gives an empty customer table rather than a
                   ' failure.
                   CustomerRepository.OpenDatabase()
                   Assert.Equal(0, Customers())
               End Sub)
    End Sub
End Class
