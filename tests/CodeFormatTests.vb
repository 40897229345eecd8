''' <summary>
''' Drives the invoice form as a user would and checks how invoice code formats number sales. Each
''' test starts from a fresh user through Given.NewUser and runs inside Ui.Run. CashFormat adds a
''' second invoice format beside the preset one, whose menu entry reads Invoice : 0000. NumberMenu
''' presses the format button and finds the menu that opens. The assertions read the text box and
''' then the codeformat and sales tables through CustomerRepository.
''' </summary>
Public Class CodeFormatTests
    ''' <summary>
    ''' The stored prefix is a .NET date format in which quoted parts are literal and yyyy is the
    ''' year, so it prints as CS-, then the current year, then a dash.
    ''' </summary>
    Private Shared ReadOnly CashPrefix As String = "CS-" & Today.Year & "-"

    ''' <summary>
    ''' Presses the button beside the sale code and returns the menu of code formats it opens.
    ''' </summary>
    Private Shared Function NumberMenu(form As InvoiceForm) As ContextMenuStrip
        ' OnMouseDown is protected, so it is invoked through reflection. This runs the button's
        ' mouse-down handling as a left press at point (5, 5) without a real mouse.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.CodeFormatButton, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        ' Reads a private static list inside ToolStripManager that holds weak references to the
        ' tool strips the framework keeps track of.
        Dim strips As List(Of WeakReference) = CType(GetType(ToolStripManager).GetField("toolstrips", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), List(Of WeakReference))
        ' Takes the last visible context menu that is still alive. Last throws when no menu is
        ' visible, which fails the test if the button opened nothing.
        Return strips.Select(Function(strip) TryCast(strip.Target, ContextMenuStrip)).Last(Function(menu) menu IsNot Nothing AndAlso menu.Visible)
    End Function

    Private Shared Sub CashFormat()
        ' In SQL each pair of single quotes is one quote, so the stored Prefix is 'CS-'yyyy'-'.
        ' With Counter 41 and Pattern 000, the next code is the prefix, then 042, then /K.
        CustomerRepository.ExecuteSql("INSERT INTO codeformat (DocKey, FormatName, Pattern, Prefix, Suffix, Counter) VALUES ('SI', 'Cash', '000', '''CS-''yyyy''-''', '/K', 41)")
    End Sub

    <Fact>
    Public Sub ChoosingAFormatSetsTheCodeAndTheSaveKeepsItsNumber()
        Ui.Run(Sub()
                   Given.NewUser()
                   CashFormat()
                   Dim id As String = Given.Customer("Toko Maju", "", 7)
                   Using form As InvoiceForm = Given.Invoice(10D)
                       Dim menu As ContextMenuStrip = NumberMenu(form)
                       ' Entries follow FormatID order: the preset format first, then Cash. Each
                       ' entry is the format name, a colon and the pattern.
                       Assert.Equal({"Invoice : 0000", "Cash : 000"}, menu.Items.Cast(Of ToolStripItem).Select(Function(item) item.Text))
                       menu.Items(1).PerformClick()
                       ' The counter goes from 41 to 42 and is padded to three digits by the
                       ' pattern 000.
                       Assert.Equal(CashPrefix & "042/K", form.SaleCodeBox.Text)
                       form.CustomerIdButton.Tag = id
                       ' The customer is set through the button's Tag before the print click,
                       ' which is the step that saves the sale.
                       form.PrintInvoiceMenu.PerformClick()
                   End Using
                   ' Ordered by FormatID. The preset format keeps 0, while Cash stores the 42 it
                   ' handed out.
                   Assert.Equal({"0", "42"}, CustomerRepository.GetTable("SELECT Counter FROM codeformat ORDER BY FormatID").Rows.Cast(Of DataRow).Select(Function(row) CStr(row(0))))
               End Sub)
    End Sub

    <Fact>
    Public Sub ANumberAlreadySavedIsSkipped()
        Ui.Run(Sub()
                   Given.NewUser()
                   CashFormat()
                   ' Only SaleCode is filled, which is enough for that number to count as taken.
                   CustomerRepository.ExecuteSql("INSERT INTO sales (SaleCode) VALUES (@p0)", CashPrefix & "042/K")
                   Using form As InvoiceForm = Given.Invoice()
                       NumberMenu(form).Items(1).PerformClick()
                       ' 042 already exists in sales, so the form moves on to the next counter
                       ' value.
                       Assert.Equal(CashPrefix & "043/K", form.SaleCodeBox.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TheFormatCodeWindowAddsAnInvoiceFormat()
        Ui.Run(Sub()
                   Given.NewUser()
                   Dim title As String = ""
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       ' The handler is registered before the FormatCodeMenu click below, because
                       ' that click opens the window the handler acts on.
                       robot.OnWindow(Of ReportSettingsForm)(Sub(formats)
                                                                 title = formats.Text
                                                                 formats.newButton.PerformClick()
                                                                 Dim added As DataRow = CType(formats.formatGrid.CurrentRow.DataBoundItem, DataRowView).Row
                                                                 added("FormatName") = "Cash"
                                                                 added("Pattern") = "000"
                                                                 formats.okButton.PerformClick()
                                                             End Sub)
                       form.FormatCodeMenu.PerformClick()
                       robot.Finish()
                   End Using
                   Assert.Equal(StringTable.GetString842(), title)
                   ' The added row gets FormatID 2, after the preset format. It takes DocKey SI
                   ' and starts with Counter 0.
                   Assert.Equal({"SI", "Cash", "0"}, CustomerRepository.GetTable("SELECT DocKey, FormatName, Counter FROM codeformat WHERE FormatID = 2").Rows(0).ItemArray.Select(Function(value) CStr(value)))
               End Sub)
    End Sub
End Class
