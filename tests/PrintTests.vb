''' <summary>
''' Prints the main window's invoice in each layout and checks the save rules behind printing.
''' Invoice adds one customer and sets it on the invoice by Tag and name, on top of Given.Invoice's
''' lines of new products. Previews describes each open ReportPreview as its title, row count and
''' column count. Tests check that list together with the sales, saleline and codeformat tables.
''' </summary>
Public Class PrintTests
    ''' <summary>
    ''' An invoice for a customer with lines at the prices given.
    ''' </summary>
    Private Shared Function Invoice(ParamArray prices() As Decimal) As InvoiceForm
        Dim id As String = Given.Customer("Toko Maju", "Jl. Merdeka 1", 30)
        Dim form As InvoiceForm = Given.Invoice(prices)
        ' The Tag carries the customer ID the save uses; setting it directly skips the customer
        ' list.
        form.CustomerIdButton.Tag = id
        form.CustomerNameBox.Text = "Toko Maju"
        Return form
    End Function

    Private Shared Function Previews() As String()
        ' For example, "Invoice:2:16" is a preview titled Invoice with 2 rows and 16 columns.
        Return Application.OpenForms.OfType(Of ReportPreview)().Select(Function(preview) preview.Text & ":" & preview.Grid.Rows.Count & ":" & preview.Grid.Columns.Count).ToArray()
    End Function

    <Fact>
    Public Sub EachLayoutPrintsTheSavedInvoice()
        Ui.Run(Sub()
                   Given.NewUser()
                   Using form As InvoiceForm = Invoice(10D, 5D)
                       form.PrintDeliveryOrderMenu.PerformClick()
                       form.PrintInvoiceMenu.PerformClick()
                       form.PrintInvoiceDiscountMenu.PerformClick()
                       form.PrintReceiptMenu.PerformClick()
                       ' OK opens a fifth preview with the same layout as the discount invoice, as
                       ' the last expected entry shows.
                       form.OkButton.PerformClick()
                       Assert.Equal({"Delivery Order:2:9", "Invoice:2:16", "Invoice:2:18", "Receipt:2:5", "Invoice:2:18"}, Previews())
                       Dim sale As DataRow = CustomerRepository.GetTable("SELECT * FROM sales").Rows(0)
                       ' Lines at 10 and 5 give a subtotal of 15, and 15 plus the default 10% VAT
                       ' gives 16.5. The code is INV/, today's year and month, and counter 0001.
                       Assert.Equal({"INV/" & Format(Today, "yyMM") & "/0001", "Toko Maju", "15", "16.5"}, {sale("SaleCode"), sale("CustomerName"), sale("SubTotal"), sale("SaleVatTotal")}.Select(Function(value) CStr(value)))
                       ' Two lines and a counter of 1 show that the repeated prints saved one
                       ' sale, not one per print.
                       Assert.Equal(2, CustomerRepository.GetTable("SELECT * FROM saleline").Rows.Count)
                       Assert.Equal("1", CStr(CustomerRepository.GetTable("SELECT Counter FROM codeformat").Rows(0)(0)))
                       form.NewButton.PerformClick()
                       Given.Wait(Function() form.SaleCodeBox.Text <> "")
                       ' The next invoice takes counter 0002 and starts with a single row.
                       Assert.Equal({"INV/" & Format(Today, "yyMM") & "/0002", "1"}, {form.SaleCodeBox.Text, CStr(form.ItemGrid.RowCount)})
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EachRuleOfTheSaveRefusesWithItsMessage()
        Ui.Run(Sub()
                   Given.NewUser()
                   Using form As InvoiceForm = Invoice(10D, 5D), robot As New Robot
                       ' Seven answers, one for the message box of each refused print below.
                       For Each answer As Integer In Enumerable.Range(1, 7)
                           robot.Answer()
                       Next
                       ' DateIsPast False causes the first refusal, whose message is only counted;
                       ' the other six are compared in order.
                       CustomerRepository.DateIsPast = False
                       form.PrintInvoiceMenu.PerformClick()
                       CustomerRepository.DateIsPast = True
                       ' A customer ID of 0 causes the second refusal.
                       form.CustomerIdButton.Tag = "0"
                       form.PrintInvoiceMenu.PerformClick()
                       ' Each step repairs the previous fault before adding the next, so every
                       ' print fails on a single rule.
                       form.CustomerIdButton.Tag = Given.Customer("Toko Lain", "", 7)
                       form.SaleCodeBox.Text = " "
                       form.PrintInvoiceMenu.PerformClick()
                       form.SaleCodeBox.Text = "INV-1"
                       Given.Type(form.ItemGrid, "Quantity", 1, "0")
                       form.PrintInvoiceMenu.PerformClick()
                       Given.Type(form.ItemGrid, "Quantity", 1, "1")
                       ' A discount amount of 11 on a line priced 10 is larger than the line.
                       form.ItemGrid("DiscountAmount", 0).Value = 11D
                       form.PrintInvoiceMenu.PerformClick()
                       form.ItemGrid("DiscountAmount", 0).Value = 0D
                       ' An additional discount of 16 exceeds the subtotal of 15.
                       form.AdditionalDiscountBox.Text = "16"
                       form.PrintInvoiceMenu.PerformClick()
                       ' An invoice with no lines at all is the last rule.
                       form.ItemGrid.Rows.Clear()
                       form.PrintInvoiceMenu.PerformClick()
                       robot.Finish()
                       Assert.Equal(7, robot.Messages.Count)
                       Assert.Equal({StringTable.GetString846(), StringTable.GetString847(), StringTable.GetString849(), StringTable.GetString850(), StringTable.GetString851(), StringTable.GetString848()}, robot.Messages.Skip(1))
                   End Using
                   ' No preview opened and no sale was saved.
                   Assert.Empty(Previews())
                   Assert.Equal(0, CustomerRepository.GetTable("SELECT * FROM sales").Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub PricesAreWrittenBackWhenTheSettingIsOn()
        Ui.Run(Sub()
                   Given.NewUser()
                   ' Stored in configuration before the invoice window is created.
                   ConfigStore.Save("UpdatePrices", "True")
                   Using form As InvoiceForm = Invoice(10D)
                       Given.Type(form.ItemGrid, "Price", 0, "12")
                       form.PrintInvoiceMenu.PerformClick()
                   End Using
                   ' The product's stored price is now the edited 12 instead of 10.
                   Assert.Equal("12", CStr(CustomerRepository.GetTable("SELECT Price FROM product").Rows(0)(0)))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnOptionalLayoutShowsItsMenuOnlyWhileItsFileExists()
        Ui.Run(Sub()
                   Given.NewUser()
                   ' StartupPath joined with an optional layout's file name; the file lists two
                   ' columns.
                   Dim layout As String = Application.StartupPath & StringTable.GetString837()
                   IO.File.WriteAllLines(layout, {"SaleCode", "Description"})
                   Try
                       Using form As InvoiceForm = Invoice(10D)
                           ' Only the first optional menu is available, because only its file
                           ' exists.
                           Assert.Equal({True, False}, {form.PrintCustom1Menu.Available, form.PrintCustom2Menu.Available})
                           form.PrintCustom1Menu.PerformClick()
                           ' One line and 2 columns, matching the two names in the layout file.
                           Assert.Equal({"Invoice:1:2"}, Previews())
                       End Using
                   Finally
                       ' Deleted in Finally so a failed assertion cannot leave the file behind,
                       ' where it would make the menu available in later tests.
                       IO.File.Delete(layout)
                   End Try
               End Sub)
    End Sub
End Class
