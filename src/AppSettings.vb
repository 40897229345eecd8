''' <summary>
''' The settings that shape a new invoice, and the look-ups of customers and products.
''' </summary>
Public Module AppSettings
    ''' <summary>
    ''' The % in these formats multiplies by 100 before display, so a stored fraction of 0.125 shows
    ''' as 12.5% and 0.1 as 10%.
    ''' </summary>
    Public NetPriceFormat As String = "0.##%"
    Public RateFormat As String = "0.##%"

    Public ReadOnly Property DefaultNote As String
        Get
            Return ConfigStore.Load("DefaultNote")
        End Get
    End Property

    Public ReadOnly Property DefaultVatRate As Decimal
        Get
            Dim rate As String = ConfigStore.Load("DefaultVatRate")
            ' ConfigStore.Load gives "" for a key never saved, which falls back to 0.1. Other text
            ' goes through CDec, and text that is not a number throws.
            If rate = "" Then Return 0.1D
            Return CDec(rate)
        End Get
    End Property

    Public ReadOnly Property VatIncluded As Boolean
        Get
            ' Only the exact text "True" turns this on, so a missing setting reads as False.
            ' UpdatePrices below follows the same rule.
            Return ConfigStore.Load("VatIncluded") = "True"
        End Get
    End Property

    Public ReadOnly Property UpdatePrices As Boolean
        Get
            Return ConfigStore.Load("UpdatePrices") = "True"
        End Get
    End Property

    Public ReadOnly Property ShowNetPrice As Boolean
        Get
            ' Unlike the flags above, anything but "False", including a missing setting, reads as
            ' True.
            Return ConfigStore.Load("ShowNetPrice") <> "False"
        End Get
    End Property

    ''' <summary>
    ''' Refuses a save, with a message, while the clock stands over 5 days behind the latest
    ''' start date.
    ''' </summary>
    Public Function CheckDate(saleDate As Date) As Boolean
        ' DateIsPast is set in the invoice form's load, not here. While it stays False, each call
        ' shows the message and refuses.
        If Not CustomerRepository.DateIsPast Then
            MsgBox("The computer's date is behind the last date this program was started on " & Format(CustomerRepository.SystemDate, CustomerRepository.DateFormat) & ". Please correct the date.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Return True
    End Function

    Public Sub Lookup(customerId As String, ByRef name As String, ByRef address As String, ByRef npwp As String, ByRef dueDays As Decimal)
        ' An unknown id leaves the table empty, and Rows(0) then throws.
        Dim customer As DataRow = CustomerRepository.GetTable("SELECT * FROM customer WHERE CustomerID=@p0", customerId).Rows(0)
        name = customer("Name").ToString
        address = customer("Address").ToString
        npwp = customer("NPWP").ToString
        dueDays = CDec(customer("DueDays"))
    End Sub

    Public Sub Lookup(productId As String, ByRef code As String, ByRef description As String, ByRef unit As String, ByRef price As Decimal, ByRef discount As Decimal, ByRef discountAmount As Decimal)
        Dim products As DataTable = CustomerRepository.GetTable("SELECT * FROM product WHERE ProductID=@p0", productId)
        ' When no product matches, the call returns early and every ByRef argument keeps the value
        ' the caller passed in.
        If products.Rows.Count = 0 Then Return
        code = products.Rows(0)("ProductCode").ToString
        description = products.Rows(0)("Description").ToString
        unit = products.Rows(0)("Unit").ToString
        price = CDec(products.Rows(0)("Price"))
        discount = CDec(products.Rows(0)("Discount"))
        discountAmount = CDec(products.Rows(0)("DiscountAmount"))
    End Sub

    ''' <summary>
    ''' The id of the product with this code, "" when there is none.
    ''' </summary>
    Public Function Lookup(productCode As String) As String
        Dim products As DataTable = CustomerRepository.GetTable("SELECT ProductID FROM product WHERE ProductCode=@p0", productCode)
        ' When several products share the code, the first row the query returns wins.
        If products.Rows.Count = 0 Then Return ""
        Return products.Rows(0)(0).ToString
    End Function
End Module
