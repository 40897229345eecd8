''' <summary>
''' Drives the customer list and customer editor windows from the main invoice window, then checks
''' the customer table. Each test runs on the Ui thread after Given.NewUser gives it a fresh
''' database. It queues Robot handlers for the windows it expects in the order they should open,
''' clicks whatever opens the first one, and calls Finish. Fill types a name, address and due days
''' into an editor and presses OK. Names reads the stored names back in CustomerID order, so the
''' assertions check both content and insertion order.
''' </summary>
Public Class CustomerTests
    ''' <summary>
    ''' Every field is set before OK is clicked, because the click is what makes the editor act on
    ''' the values.
    ''' </summary>
    Private Shared Sub Fill(editor As CustomerEditForm, name As String, address As String, dueDays As Integer)
        editor.customerNameTextBox.Text = name
        editor.addressTextBox.Text = address
        editor.dueDayUpDown2.Value = dueDays
        editor.okButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Ordering by CustomerID makes the array follow insertion order, so a row updated in place
    ''' keeps its position.
    ''' </summary>
    Private Shared Function Names() As String()
        Return CustomerRepository.GetTable("SELECT Name FROM customer ORDER BY CustomerID").Rows.Cast(Of DataRow).Select(Function(row) row(0).ToString).ToArray()
    End Function

    <Fact>
    Public Sub NewAddsACustomerAndTheListShowsIt()
        Ui.Run(Sub()
                   Given.NewUser()
                   Dim listed As String = ""
                   ' The handlers are queued before CustomerMenu is clicked because that click
                   ' opens the list. The list is expected twice: once to press New, and again
                   ' after the editor closes so its current row can be read.
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       robot.OnWindow(Of CustomerListForm)(Sub(list) list.newButton.PerformClick()) _
                            .OnWindow(Of CustomerEditForm)(Sub(editor) Fill(editor, "Toko Maju", "Jl. Merdeka 1", 30)) _
                            .OnWindow(Of CustomerListForm)(Sub(list)
                                                               ' Reading the current row checks that the list
                                                               ' points at the customer just added once the editor
                                                               ' has closed.
                                                               listed = list.customerGrid.CurrentRow.Cells("Name").Value.ToString
                                                               list.Close()
                                                           End Sub)
                       form.CustomerMenu.PerformClick()
                       robot.Finish()
                   End Using
                   ' Checked after the Using block, so the windows are disposed and the robot
                   ' finished before the table is read.
                   Assert.Equal({"Toko Maju"}, Names())
                   Assert.Equal("Toko Maju", listed)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditChangesTheChosenCustomer()
        Ui.Run(Sub()
                   Given.NewUser()
                   ' Two customers make the choice matter: only Toko Lama may change, and Toko
                   ' Baru's row and position must stay.
                   Given.Customer("Toko Lama", "Jl. A", 7)
                   Given.Customer("Toko Baru", "Jl. B", 14)
                   Dim shownAddress As String = ""
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       robot.OnWindow(Of CustomerListForm)(Sub(list)
                                                               ' Given.Cell finds the row by its Name, so the test
                                                               ' does not depend on how the grid orders its rows.
                                                               list.customerGrid.CurrentCell = Given.Cell(list.customerGrid, "Name", "Toko Lama")
                                                               list.editButton.PerformClick()
                                                           End Sub) _
                            .OnWindow(Of CustomerEditForm)(Sub(editor)
                                                               ' Read before Fill overwrites it, to show that the
                                                               ' editor loaded the chosen customer's stored
                                                               ' address.
                                                               shownAddress = editor.addressTextBox.Text
                                                               Fill(editor, "Toko Lama Jaya", "Jl. C", 21)
                                                           End Sub) _
                            .OnWindow(Of CustomerListForm)(Sub(list) list.Close())
                       form.CustomerMenu.PerformClick()
                       robot.Finish()
                   End Using
                   Assert.Equal("Jl. A", shownAddress)
                   ' The edited name is still first in CustomerID order, which shows the row was
                   ' updated rather than inserted again with a new ID.
                   Assert.Equal({"Toko Lama Jaya", "Toko Baru"}, Names())
               End Sub)
    End Sub

    <Fact>
    Public Sub PickingACustomerFillsTheInvoiceAndClosingKeepsIt()
        Ui.Run(Sub()
                   Given.NewUser()
                   Given.Customer("Toko Satu", "Jl. Satu", 7)
                   ' Only the second customer's ID is kept; the first customer exists so that
                   ' picking the right row is actually tested.
                   Dim id As String = Given.Customer("Toko Dua", "Jl. Dua 2", 30)
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       robot.OnWindow(Of CustomerListForm)(Sub(list)
                                                               list.customerGrid.CurrentCell = Given.Cell(list.customerGrid, "Name", "Toko Dua")
                                                               list.chooseButton.PerformClick()
                                                           End Sub) _
                            .OnWindow(Of CustomerListForm)(Sub(list) list.closeButton.PerformClick())
                       ' The first click opens the list, where Choose fills the invoice with the
                       ' name, the delivery address, the due days as text, and the customer ID in
                       ' the button's Tag.
                       form.CustomerIdButton.PerformClick()
                       Assert.Equal({"Toko Dua", "Jl. Dua 2", "30", id}, {form.CustomerNameBox.Text, form.DeliveryAddressBox.Text, form.DueDayBox.Text, CStr(form.CustomerIdButton.Tag)})
                       ' A second click opens the list again; leaving it with Close must keep the
                       ' chosen customer on the invoice, as the last assertion checks.
                       form.CustomerIdButton.PerformClick()
                       robot.Finish()
                       Assert.Equal({"Toko Dua", id}, {form.CustomerNameBox.Text, CStr(form.CustomerIdButton.Tag)})
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyOrTakenNameIsRefused()
        Ui.Run(Sub()
                   Given.NewUser()
                   ' Addresses are empty because only the name rules are under test.
                   Dim id As String = Given.Customer("Toko Ada", "", 7)
                   Given.Customer("Toko Lain", "", 7)
                   Using robot As New Robot
                       ' The first dialog, a new customer, gets a blank name, then the taken name
                       ' Toko Ada, then Cancel. The second, editing Toko Ada, gets the other
                       ' customer's name, then Cancel. Each refused save is followed by Answer to
                       ' dismiss its message box.
                       robot.OnWindow(Of CustomerEditForm)(Sub(editor) Fill(editor, " ", "", 7)).Answer() _
                            .OnWindow(Of CustomerEditForm)(Sub(editor) Fill(editor, "Toko Ada", "", 7)).Answer() _
                            .OnWindow(Of CustomerEditForm)(Sub(editor) editor.cancelButton.PerformClick()) _
                            .OnWindow(Of CustomerEditForm)(Sub(editor) Fill(editor, "Toko Lain", "", 7)).Answer() _
                            .OnWindow(Of CustomerEditForm)(Sub(editor) editor.cancelButton.PerformClick())
                       ' ShowDialog blocks until Cancel closes the editor, which is why every
                       ' handler is queued beforehand.
                       Using editor As New CustomerEditForm
                           editor.ShowDialog()
                           Assert.False(editor.SaveSucceeded)
                       End Using
                       ' In edit mode the editor works on Toko Ada's row, so giving it Toko Lain,
                       ' another row's name, must also be refused.
                       Using editor As New CustomerEditForm With {.IsEditMode = True, .CustomerId = id}
                           editor.ShowDialog()
                           Assert.False(editor.SaveSucceeded)
                       End Using
                       robot.Finish()
                       ' Three messages, one per refused save, in the order the saves were tried.
                       Assert.Equal({StringTable.GetString657(), StringTable.GetString659(), StringTable.GetString662()}, robot.Messages)
                   End Using
                   ' Both names are unchanged and in ID order, so neither a refused save nor a
                   ' cancel wrote to the table.
                   Assert.Equal({"Toko Ada", "Toko Lain"}, Names())
               End Sub)
    End Sub
End Class
