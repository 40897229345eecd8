''' <summary>
''' Tests the product list window and how invoice lines take products, either picked through the
''' grid's button column or typed as a code. Line reads one row of the item grid as text in a fixed
''' column order, so a whole line can be compared at once.
''' </summary>
Public Class ProductTests
    Private Shared Function Line(form As InvoiceForm, row As Integer) As String()
        Return {"ProductID", "ProductCode", "Description", "Unit", "Quantity", "Price", "Discount", "DiscountAmount", "Amount"}.Select(Function(column) CStr(form.ItemGrid(column, row).Value)).ToArray()
    End Function

    <Fact>
    Public Sub TheProductListIsEditedAndSaved()
        Ui.Run(Sub()
                   Given.NewUser()
                   Given.Product("A1", "Apel", "kg", 10D)
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       robot.OnWindow(Of ItemListForm)(Sub(list)
                                                           ' Edits go through the grid's DataTable, the way
                                                           ' typing in the grid would change it.
                                                           Dim products As DataTable = CType(list.productGrid.DataSource, DataTable)
                                                           products.Rows(0)("Price") = 12.5D
                                                           list.newButton.PerformClick()
                                                           ' The values follow the table's column order: the ID
                                                           ' is left empty, then code, description, unit,
                                                           ' price, discount and discount amount.
                                                           CType(list.productGrid.CurrentRow.DataBoundItem, DataRowView).Row.ItemArray = {Nothing, "B2", "Beras", "sak", 50D, 0.1D, 5D}
                                                           list.okButton.PerformClick()
                                                       End Sub)
                       form.ProductMenu.PerformClick()
                       robot.Finish()
                   End Using
                   Dim saved As DataTable = CustomerRepository.GetTable("SELECT ProductCode, Price, Discount FROM product ORDER BY ProductID")
                   ' A1's price changed to 12.5 and B2 was added; each row joins code, price and
                   ' discount with spaces.
                   Assert.Equal({"A1 12.5 0", "B2 50 0.1"}, saved.Rows.Cast(Of DataRow).Select(Function(row) String.Join(" ", row.ItemArray)))
               End Sub)
    End Sub

    <Fact>
    Public Sub PickingFromTheEmptyRowAddsALineWithTheProduct()
        Ui.Run(Sub()
                   Given.NewUser()
                   Given.Product("A1", "Apel", "kg", 10D)
                   Dim id As String = Given.Product("B2", "Beras", "sak", 50D, 0.1D)
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       robot.OnWindow(Of ItemListForm)(Sub(list)
                                                           list.productGrid.CurrentCell = Given.Cell(list.productGrid, "ProductCode", "B2")
                                                           list.okButton.PerformClick()
                                                       End Sub)
                       ' Given.Click raises the cell click the button column reacts to, opening
                       ' the product list whose handler picks B2.
                       Given.Click(form.ItemGrid, "ButtonColumn", 0)
                       robot.Finish()
                       ' Price 50 with discount 0.1 gives a discount amount of 5 and an amount of
                       ' 50 - 5 = 45 at the default quantity of 1.
                       Assert.Equal({id, "B2", "Beras", "sak", "1", "50", "0.1", "5", "45"}, Line(form, 0))
                       ' Picking from the empty row added a line and left a new empty row, so
                       ' there are two rows.
                       Assert.Equal(2, form.ItemGrid.RowCount)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TypingACodeFillsTheLineAndAnUnknownCodeIsRefused()
        Ui.Run(Sub()
                   Given.NewUser()
                   Dim id As String = Given.Product("A1", "Apel", "kg", 10D)
                   Using form As InvoiceForm = Given.Invoice()
                       ' Adds row 0 to type into.
                       form.ItemGrid.Rows.Add()
                       Assert.True(Given.Type(form.ItemGrid, "ProductCode", 0, "A1"))
                       ' Amount 10 is quantity 1 times price 10 with no discount.
                       Assert.Equal({id, "A1", "Apel", "kg", "1", "10", "0", "0", "10"}, Line(form, 0))
                       ' An unknown code makes EndEdit fail, and the cell stays in edit mode.
                       Assert.False(Given.Type(form.ItemGrid, "ProductCode", 0, "ZZ"))
                       Assert.True(form.ItemGrid.IsCurrentCellInEditMode)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ACodeTypedIntoTheNewRowGetsItsAmountWhenEnterLeavesIt()
        Ui.Run(Sub()
                   Given.NewUser()
                   Given.Product("P1", "Item", "pcs", 2500D)
                   Using form As InvoiceForm = Given.Invoice()
                       ' Unlike Given.Type, this types into row 0 without adding a row first, and
                       ' commits with Enter rather than EndEdit.
                       form.ItemGrid.CurrentCell = form.ItemGrid("ProductCode", 0)
                       form.ItemGrid.BeginEdit(True)
                       form.ItemGrid.EditingControl.Text = "P1"
                       ' ProcessDataGridViewKey is called by reflection so that Enter is handled
                       ' the way the grid handles a key press.
                       GetType(DataGridView).GetMethod("ProcessDataGridViewKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.ItemGrid, {New KeyEventArgs(Keys.Enter)})
                       ' The subtotal changes only after the grid has handled the key, so messages
                       ' are pumped until it leaves 0.00.
                       Given.Wait(Function() form.SubTotalBox.Text <> "0.00")
                       ' One unit at 2500 gives an amount of 2500, and the subtotal is shown with
                       ' a thousands separator and two decimals.
                       Assert.Equal({"P1", "2500", "2,500.00"}, {CStr(form.ItemGrid("ProductCode", 0).Value), CStr(form.ItemGrid("Amount", 0).Value), form.SubTotalBox.Text})
                   End Using
               End Sub)
    End Sub
End Class
