<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The state a test starts from, and the records it needs.
''' </summary>
Friend Module Given
    ''' <summary>
    ''' The settings of a new user with a new database file, who has seen the tutorial unless
    ''' told otherwise, and no window left from an earlier test.
    ''' </summary>
    Friend Sub NewUser(Optional tutorialSeen As Boolean = True)
        Application.OpenForms.Cast(Of Form)().ToList().ForEach(Sub(window) window.Close())
        Application.DoEvents()
        For Each key As String In {"DefaultNote", "DefaultVatRate", "VatIncluded", "UpdatePrices", "ShowNetPrice", "UpdateAddress", "SystemDate", StringTable.GetString168(), StringTable.GetString884()}
            ConfigStore.Save(key, "")
        Next
        ConfigStore.Save("DatabasePath", IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db"))
        If tutorialSeen Then ConfigStore.Save(StringTable.GetString168(), StringTable.GetString169())
        CustomerRepository.OpenDatabase()
    End Sub

    Friend Function Customer(name As String, address As String, dueDays As Integer) As String
        CustomerRepository.ExecuteSql("INSERT INTO customer (Name, Address, DueDays) VALUES (@p0, @p1, @p2)", name, address, dueDays)
        Return CustomerRepository.GetTable("SELECT CustomerID FROM customer WHERE Name=@p0", name).Rows(0)(0).ToString
    End Function

    Friend Function Product(code As String, description As String, unit As String, price As Decimal, Optional discount As Decimal = 0D) As String
        CustomerRepository.ExecuteSql("INSERT INTO product (ProductCode, Description, Unit, Price, Discount, DiscountAmount) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", code, description, unit, price, discount, price * discount)
        Return AppSettings.Lookup(code)
    End Function

    ''' <summary>
    ''' The cell of a grid's column in the row where that column holds the value.
    ''' </summary>
    Friend Function Cell(grid As DataGridView, column As String, value As String) As DataGridViewCell
        Return grid.Rows.Cast(Of DataGridViewRow)().First(Function(row) CStr(row.Cells(column).Value) = value).Cells(column)
    End Function

    ''' <summary>
    ''' Lets the program handle its messages until the condition holds, five seconds at most.
    ''' </summary>
    Friend Sub Wait(condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(5)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop Until condition() OrElse Now > deadline
    End Sub

    ''' <summary>
    ''' Clicks a cell of the grid, as the mouse does.
    ''' </summary>
    Friend Sub Click(grid As DataGridView, column As String, row As Integer)
        grid.CurrentCell = grid(column, row)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns(column).Index, row)})
    End Sub

    ''' <summary>
    ''' Types text into a cell of the grid and leaves it; True when the grid let the cell go.
    ''' </summary>
    Friend Function Type(grid As DataGridView, column As String, row As Integer, text As String) As Boolean
        grid.CurrentCell = grid(column, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        Return grid.EndEdit()
    End Function

    ''' <summary>
    ''' The main window, shown as the program shows it, with a line of a new product at each
    ''' price.
    ''' </summary>
    Friend Function Invoice(ParamArray prices() As Decimal) As InvoiceForm
        Dim form As New InvoiceForm
        form.Show()
        Wait(Function() form.SaleCodeBox.Text <> "")
        For i As Integer = 0 To prices.Length - 1
            Product("P" & i, "Item " & i, "pcs", prices(i))
            form.ItemGrid.Rows.Add()
            Type(form.ItemGrid, "ProductCode", i, "P" & i)
        Next
        Return form
    End Function
End Module

''' <summary>
''' Runs every test on one thread, where all the windows of the test run live.
''' </summary>
Friend Module Ui
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)

    Sub New()
        Dim loopThread As New Threading.Thread(Sub()
                                                   For Each item As Action In work.GetConsumingEnumerable()
                                                       item()
                                                   Next
                                               End Sub) With {.IsBackground = True}
        loopThread.SetApartmentState(Threading.ApartmentState.STA)
        loopThread.Start()
    End Sub

    Friend Sub Run(test As Action)
        Dim failure As Exception = Nothing
        Using done As New Threading.ManualResetEventSlim
            work.Add(Sub()
                         Try
                             test()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub
End Module
