<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The state a test starts from, and the records it needs.
''' </summary>
Friend Module Given
    ''' <summary>
    ''' The settings of a new user with a new database file, who has seen the tutorial unless
    ''' told otherwise.
    ''' </summary>
    Friend Sub NewUser(Optional tutorialSeen As Boolean = True)
        Try
            DeleteSetting(Application.ProductName)
        Catch ex As ArgumentException
        End Try
        ConfigStore.Save("DatabasePath", IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db"))
        If tutorialSeen Then ConfigStore.Save(StringTable.GetString168(), StringTable.GetString169())
        CustomerRepository.Process()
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
    ''' The main window, shown as the program shows it.
    ''' </summary>
    Friend Function Invoice() As InvoiceForm
        Dim form As New InvoiceForm
        form.Show()
        Application.DoEvents()
        Return form
    End Function
End Module
