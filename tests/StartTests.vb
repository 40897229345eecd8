''' <summary>
''' Runs the program's entry point twice for a new user who has not seen the tutorial. The first
''' time, a Robot closes the help window and reads the invoice defaults. The second time, it expects
''' only the invoice window.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsTheFirstNumberAndTheDefaultsAndTheTutorialOnce()
        Ui.Run(Sub()
            Given.NewUser(tutorialSeen:=False)
            Dim code, note, rate As String
            Dim vatIncluded As Boolean
            Using robot As New Robot
                ' Steps are queued before Main starts, since the robot's timer works the windows
                ' while Main runs.
                robot.OnWindow(Of HelpForm)(Sub(help) help.Close()) _
                     .OnWindow(Of InvoiceForm)(Sub(main)
                                                   code = main.SaleCodeBox.Text
                                                   note = main.SaleNoteBox.Text
                                                   rate = main.VatBox.Text
                                                   vatIncluded = main.TaxIncludedCheckBox.Checked
                                                   main.Close()
                                               End Sub)
                InvoiceForm.Main()
                robot.Finish()
            End Using
            Assert.Equal("INV/" & Format(Today, "yyMM") & "/0001", code)
            Assert.Equal("", note)
            Assert.Equal("10%", rate)
            Assert.False(vatIncluded)
            ' The first start must leave the customer database file on disk.
            Assert.True(IO.File.Exists(CustomerRepository.DatabasePath))

            Using robot As New Robot
                robot.OnWindow(Of InvoiceForm)(Sub(main) main.Close())
                InvoiceForm.Main()
                robot.Finish()
            End Using
               End Sub)
    End Sub
End Class
