''' <summary>
''' Checks the invoice form's line and total arithmetic on forms from Given.Invoice. Edits are made
''' through Given.Type or through protected handlers reached by reflection, and results are read
''' back from the grid and total boxes.
''' </summary>
Public Class TotalsTests
    <Fact>
    Public Sub EditingALineRecomputesItsAmountAndTheTotals()
        Ui.Run(Sub()
                   Given.NewUser()
                   Using form As InvoiceForm = Given.Invoice(10D, 5D)
                       Assert.True(Given.Type(form.ItemGrid, "Quantity", 0, "3"))
                       ' The expected 35.00 is 3 × 10 for the first line plus 5 from the second.
                       Assert.Equal("35.00", form.SubTotalBox.Text)
                       Assert.True(Given.Type(form.ItemGrid, "Discount", 0, "20%"))
                       ' The discount amount is per unit: 20% of 10 is 2, so the amount is 3 × (10
                       ' − 2) = 24.
                       Assert.Equal({0.2D, 2D, 24D}, {form.ItemGrid("Discount", 0).Value, form.ItemGrid("DiscountAmount", 0).Value, form.ItemGrid("Amount", 0).Value})
                       Dim errors As New List(Of Exception)
                       AddHandler form.ItemGrid.DataError, Sub(grid, args) errors.Add(args.Exception)
                       ' An empty discount must be refused without raising DataError; CancelEdit
                       ' drops the rejected edit so later steps start clean.
                       Assert.False(Given.Type(form.ItemGrid, "Discount", 0, ""))
                       form.ItemGrid.CancelEdit()
                       Assert.Empty(errors)
                       Assert.True(Given.Type(form.ItemGrid, "Price", 1, "7.5"))
                       ' 24 from the first line plus 7.5 gives 31.50.
                       Assert.Equal("31.50", form.SubTotalBox.Text)
                       Assert.False(Given.Type(form.ItemGrid, "Quantity", 1, "two"))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesALineFromTheTotals()
        Ui.Run(Sub()
                   Given.NewUser()
                   Using form As InvoiceForm = Given.Invoice(10D, 5D)
                       form.ItemGrid.CurrentCell = form.ItemGrid("Quantity", 0)
                       ' OnKeyDown is protected, so it is invoked by reflection to press Delete on
                       ' the grid.
                       GetType(DataGridView).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.ItemGrid, {New KeyEventArgs(Keys.Delete)})
                       ' With row 0 deleted, P1 is now the first line and only its 5.00 is left.
                       Assert.Equal({"P1", "5.00"}, {CStr(form.ItemGrid("ProductCode", 0).Value), form.SubTotalBox.Text})
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TheAdditionalDiscountComesOffAndVatIsAddedOrIncluded()
        Ui.Run(Sub()
                   Given.NewUser()
                   Using form As InvoiceForm = Given.Invoice(150D)
                       form.AdditionalDiscountBox.Text = "30"
                       form.VatBox.Text = "20%"
                       ' 30 off 150 leaves 120; adding 20% VAT gives 24 and 144.
                       Assert.Equal({"150.00", "120.00", "120.00", "24.00", "144.00"}, {form.SubTotalBox.Text, form.SaleTotalBox.Text, form.SaleValueBox.Text, form.VatTotalBox.Text, form.SaleVatTotalBox.Text})
                       form.TaxIncludedCheckBox.Checked = True
                       ' With VAT included, 120 is the gross: 120 / 1.2 = 100 net and 20 VAT.
                       Assert.Equal({"120.00", "100.00", "20.00", "120.00"}, {form.SaleTotalBox.Text, form.SaleValueBox.Text, form.VatTotalBox.Text, form.SaleVatTotalBox.Text})
                       form.AdditionalDiscountBox.Text = "200"
                       ' OnLeave is invoked directly so the leave handling runs without moving
                       ' focus; the 200 discount is cut to the 150 subtotal.
                       GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.AdditionalDiscountBox, {EventArgs.Empty})
                       Assert.Equal({"150.00", "0.00"}, {form.AdditionalDiscountBox.Text, form.SaleTotalBox.Text})
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangingTheDateRecomputesTheCode()
        Ui.Run(Sub()
                   Given.NewUser()
                   Using form As InvoiceForm = Given.Invoice()
                       form.SaleDatePicker.Value = New Date(2025, 3, 5)
                       ' The code takes its yyMM part from the sale date.
                       Assert.Equal("INV/2503/0001", form.SaleCodeBox.Text)
                   End Using
               End Sub)
    End Sub
End Class
