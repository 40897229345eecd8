''' <summary>
''' The program's texts, SQL and setting keys, one shared function an id.
''' </summary>
Namespace Global.App.Resources
    ''' <summary>
    ''' Holds no state: each function returns one fixed literal, so calls can come in any order.
    ''' Several ids return equal text, for example GetString655 and GetString663, GetString658 and
    ''' GetString660, or GetString36 and GetString766. Editing one of these leaves its twin
    ''' unchanged.
    ''' </summary>
    Public Class StringTable
        Public Shared Function GetString9() As String
            Return "Contact"
        End Function
        Public Shared Function GetString36() As String
            Return "Microsoft Sans Serif"
        End Function
        Public Shared Function GetString48() As String
            Return "FileMenuItem"
        End Function
        Public Shared Function GetString56() As String
            Return "SeparatorAfterRestore"
        End Function
        Public Shared Function GetString57() As String
            Return "ExitMenu"
        End Function
        Public Shared Function GetString58() As String
            Return "Exit"
        End Function
        Public Shared Function GetString65() As String
            Return "ItemGrid"
        End Function
        Public Shared Function GetString66() As String
            ' A .NET custom numeric format with digit grouping and exactly two decimals, so 1234.5
            ' prints as 1,234.50 and 0 as 0.00. The grouping and decimal characters come from the
            ' formatting culture, so another culture may swap them.
            Return "#,##0.00"
        End Function
        Public Shared Function GetString72() As String
            Return "BackupMenu"
        End Function
        Public Shared Function GetString74() As String
            Return "RestoreMenu"
        End Function
        Public Shared Function GetString75() As String
            Return "Restore"
        End Function
        Public Shared Function GetString84() As String
            Return "MainMenu"
        End Function
        Public Shared Function GetString91() As String
            Return "Reset"
        End Function
        Public Shared Function GetString94() As String
            Return "Information"
        End Function
        Public Shared Function GetString102() As String
            Return "OkButton"
        End Function
        Public Shared Function GetString104() As String
            Return "CustomerIdLabel"
        End Function
        Public Shared Function GetString109() As String
            Return ""
        End Function
        Public Shared Function GetString113() As String
            ' Column holding a code format's name, the part shown before GetString829 in the
            ' format menu.
            Return "FormatName"
        End Function
        Public Shared Function GetString115() As String
            ' Column holding a format's number pattern. In CodeFormatTests the pattern 000 turns
            ' counter value 42 into 042.
            Return "Pattern"
        End Function
        Public Shared Function GetString137() As String
            Return "DueDateLabel"
        End Function
        Public Shared Function GetString142() As String
            ' Opens a quoted literal and leaves it open, so the appended text must hold the
            ' document key and then close the quote, as GetString828 does. With key GetString712
            ' the whole query reads SELECT * FROM codeformat WHERE DocKey='SI' ORDER BY FormatID.
            Return "SELECT * FROM codeformat WHERE DocKey='"
        End Function
        Public Shared Function GetString146() As String
            ' Column of the format's id. Ordering by it puts older formats first, which is why the
            ' preset invoice format heads the menu in CodeFormatTests.
            Return "FormatID"
        End Function
        Public Shared Function GetString168() As String
            Return "FirstRunHelp"
        End Function
        Public Shared Function GetString169() As String
            ' A single zero digit. GetString841 returns the same text.
            Return "0"
        End Function
        Public Shared Function GetString219() As String
            Return "SaleCodeLabel"
        End Function
        Public Shared Function GetString261() As String
            Return ","
        End Function
        Public Shared Function GetString341() As String
            ' A comma and a dot can each be the decimal point, depending on culture. Number text
            ' placed into SQL, as after GetString870, must use the dot, because a comma there
            ' separates items and breaks the statement.
            Return "."
        End Function
        Public Shared Function GetString475() As String
            ' One single quote, the character that closes the literal left open by GetString142,
            ' GetString658, GetString660 and GetString826.
            Return "'"
        End Function
        Public Shared Function GetString502() As String
            ' Zero-padded year, month and day of fixed width, so text in this form sorts in the
            ' same order as the dates it holds. The dashes are printed as they are.
            Return "yyyy-MM-dd"
        End Function
        Public Shared Function GetString560() As String
            Return "Note"
        End Function
        Public Shared Function GetString567() As String
            Return "Vat"
        End Function
        Public Shared Function GetString585() As String
            Return "Name"
        End Function
        Public Shared Function GetString586() As String
            Return "Address"
        End Function
        Public Shared Function GetString587() As String
            Return "DueDays"
        End Function
        Public Shared Function GetString589() As String
            Return "ProductID"
        End Function
        Public Shared Function GetString590() As String
            Return "ProductCode"
        End Function
        Public Shared Function GetString592() As String
            Return "Unit"
        End Function
        Public Shared Function GetString605() As String
            Return "MenuSeparator"
        End Function
        Public Shared Function GetString606() As String
            Return "CustomerID"
        End Function
        Public Shared Function GetString610() As String
            Return "Phone"
        End Function
        Public Shared Function GetString612() As String
            Return "NewButton"
        End Function
        Public Shared Function GetString635() As String
            ' Two single quotes. Inside a quoted SQL literal this pair stands for one quote, so a
            ' name containing an apostrophe must have it doubled to keep the literal closed where
            ' it should be.
            Return "''"
        End Function
        Public Shared Function GetString639() As String
            Return "CustomerNameBox"
        End Function
        Public Shared Function GetString643() As String
            Return "CustomerNameLabel"
        End Function
        Public Shared Function GetString645() As String
            Return "DeliveryAddressLabel"
        End Function
        Public Shared Function GetString647() As String
            Return "PurchaseOrderLabel"
        End Function
        Public Shared Function GetString648() As String
            Return "Days"
        End Function
        Public Shared Function GetString649() As String
            Return "DiscountLabel"
        End Function
        Public Shared Function GetString654() As String
            ' Starts with a space, so text appended directly after other text leaves a space
            ' before the dash.
            Return " - Customer"
        End Function
        Public Shared Function GetString655() As String
            ' No quote follows the equals sign, so the appended id must be a bare number.
            ' GetString663 returns the same query.
            Return "SELECT * FROM customer WHERE CustomerID="
        End Function
        Public Shared Function GetString656() As String
            Return "NPWP"
        End Function
        Public Shared Function GetString657() As String
            Return "Please enter the customer name."
        End Function
        Public Shared Function GetString658() As String
            ' Finds customers with exactly the appended name. That name must have any quote
            ' doubled as in GetString635 and be followed by a closing GetString475. GetString659
            ' is the matching message.
            Return "SELECT * FROM customer WHERE Name='"
        End Function
        Public Shared Function GetString659() As String
            Return "A customer with this name already exists."
        End Function
        Public Shared Function GetString660() As String
            ' Same opening as GetString658. Followed by a name and GetString661, it looks for
            ' customers sharing that name while leaving out one id, so a customer edited without
            ' renaming does not match itself.
            Return "SELECT * FROM customer WHERE Name='"
        End Function
        Public Shared Function GetString661() As String
            ' Closes the name literal and excludes one id. For the name Alpha and id 7 the full
            ' query reads SELECT * FROM customer WHERE Name='Alpha' AND CustomerID<>7.
            Return "' AND CustomerID<>"
        End Function
        Public Shared Function GetString662() As String
            Return "Another customer already has this name."
        End Function
        Public Shared Function GetString663() As String
            Return "SELECT * FROM customer WHERE CustomerID="
        End Function
        Public Shared Function GetString664() As String
            Return "Code"
        End Function
        Public Shared Function GetString665() As String
            Return "Description"
        End Function
        Public Shared Function GetString666() As String
            Return "Unit"
        End Function
        Public Shared Function GetString668() As String
            Return "Discount"
        End Function
        Public Shared Function GetString695() As String
            Return "SaleDateLabel"
        End Function
        Public Shared Function GetString697() As String
            Return "SaleNoteLabel"
        End Function
        Public Shared Function GetString712() As String
            ' Document key of invoice code formats. CodeFormatTests inserts and expects codeformat
            ' rows with DocKey SI.
            Return "SI"
        End Function
        Public Shared Function GetString713() As String
            Return "Customer"
        End Function
        Public Shared Function GetString714() As String
            Return "Invoice No."
        End Function
        Public Shared Function GetString715() As String
            Return "SaleCodeBox"
        End Function
        Public Shared Function GetString716() As String
            Return "Invoice Date"
        End Function
        Public Shared Function GetString717() As String
            ' Day first, then month, then four-digit year. In .NET custom date formats the slash
            ' stands for the culture's date separator, so output under another culture can show a
            ' different character there.
            Return "dd/MM/yyyy"
        End Function
        Public Shared Function GetString718() As String
            Return "SaleDatePicker"
        End Function
        Public Shared Function GetString719() As String
            Return "ButtonColumn"
        End Function
        Public Shared Function GetString720() As String
            Return "Description"
        End Function
        Public Shared Function GetString721() As String
            Return "Quantity"
        End Function
        Public Shared Function GetString722() As String
            Return "Qty"
        End Function
        Public Shared Function GetString723() As String
            Return "Price"
        End Function
        Public Shared Function GetString724() As String
            Return "Unit Price"
        End Function
        Public Shared Function GetString725() As String
            Return "Discount"
        End Function
        Public Shared Function GetString726() As String
            ' A percent format: the value is multiplied by 100 before printing, and it keeps up to
            ' two decimals only when they are needed, so 0.125 prints as 12.5% and 0.1 as 10%.
            Return "0.##%"
        End Function
        Public Shared Function GetString727() As String
            ' Names the per-unit discount that GetString876 subtracts from the price when it
            ' computes Amount.
            Return "DiscountAmount"
        End Function
        Public Shared Function GetString728() As String
            Return "Amount"
        End Function
        Public Shared Function GetString729() As String
            Return "Amount"
        End Function
        Public Shared Function GetString730() As String
            Return "Delivery Address"
        End Function
        Public Shared Function GetString731() As String
            Return "DeliveryAddressBox"
        End Function
        Public Shared Function GetString732() As String
            Return "Due In"
        End Function
        Public Shared Function GetString733() As String
            Return "Note"
        End Function
        Public Shared Function GetString734() As String
            Return "SaleNoteBox"
        End Function
        Public Shared Function GetString735() As String
            Return "PO No."
        End Function
        Public Shared Function GetString736() As String
            Return "CustomerPoBox"
        End Function
        Public Shared Function GetString737() As String
            Return "AdditionalDiscountLabel"
        End Function
        Public Shared Function GetString738() As String
            Return "Grand Total"
        End Function
        Public Shared Function GetString739() As String
            Return "TaxTotalLabel"
        End Function
        Public Shared Function GetString740() As String
            Return "VAT"
        End Function
        Public Shared Function GetString741() As String
            Return "VatRateLabel"
        End Function
        Public Shared Function GetString742() As String
            Return "VAT Rate"
        End Function
        Public Shared Function GetString743() As String
            Return "VatTotalLabel"
        End Function
        Public Shared Function GetString744() As String
            Return "Total"
        End Function
        Public Shared Function GetString745() As String
            Return "Discount"
        End Function
        Public Shared Function GetString746() As String
            Return "SubtotalLabel"
        End Function
        Public Shared Function GetString747() As String
            Return "Subtotal"
        End Function
        Public Shared Function GetString748() As String
            Return "VatCodeLabel"
        End Function
        Public Shared Function GetString749() As String
            Return "Tax Note"
        End Function
        Public Shared Function GetString750() As String
            Return "TaxNoteBox"
        End Function
        Public Shared Function GetString751() As String
            Return "TaxIncludedCheckBox"
        End Function
        Public Shared Function GetString752() As String
            Return "VAT included"
        End Function
        Public Shared Function GetString753() As String
            Return "DetailTabControl"
        End Function
        Public Shared Function GetString754() As String
            Return "ItemsTabPage"
        End Function
        Public Shared Function GetString755() As String
            Return "Items"
        End Function
        Public Shared Function GetString756() As String
            Return "CodeFormatButton"
        End Function
        Public Shared Function GetString757() As String
            Return "CustomerIdButton"
        End Function
        Public Shared Function GetString758() As String
            Return "DueDayBox"
        End Function
        Public Shared Function GetString759() As String
            Return "NotesTabPage"
        End Function
        Public Shared Function GetString760() As String
            Return "Tax"
        End Function
        Public Shared Function GetString761() As String
            Return "SaleValueLabel"
        End Function
        Public Shared Function GetString762() As String
            Return "Sale Value"
        End Function
        Public Shared Function GetString763() As String
            Return "SaleValueBox"
        End Function
        Public Shared Function GetString764() As String
            Return "VatBox"
        End Function
        Public Shared Function GetString765() As String
            Return "VatTotalBox"
        End Function
        Public Shared Function GetString766() As String
            Return "Microsoft Sans Serif"
        End Function
        Public Shared Function GetString767() As String
            Return "File"
        End Function
        Public Shared Function GetString768() As String
            Return "SettingsMenuItem"
        End Function
        Public Shared Function GetString769() As String
            Return "Settings"
        End Function
        Public Shared Function GetString770() As String
            Return "FormatCodeMenu"
        End Function
        Public Shared Function GetString771() As String
            Return "Format Code"
        End Function
        Public Shared Function GetString772() As String
            Return "Separator4"
        End Function
        Public Shared Function GetString773() As String
            Return "CustomerMenu"
        End Function
        Public Shared Function GetString774() As String
            Return "Customer"
        End Function
        Public Shared Function GetString775() As String
            Return "ProductMenu"
        End Function
        Public Shared Function GetString776() As String
            Return "Product"
        End Function
        Public Shared Function GetString777() As String
            Return "DatabaseMenu"
        End Function
        Public Shared Function GetString778() As String
            Return "Database"
        End Function
        Public Shared Function GetString779() As String
            Return "Backup"
        End Function
        Public Shared Function GetString780() As String
            Return "ResetMenu"
        End Function
        Public Shared Function GetString781() As String
            Return "Reset"
        End Function
        Public Shared Function GetString782() As String
            Return "PrintMenu"
        End Function
        Public Shared Function GetString783() As String
            Return "Print"
        End Function
        Public Shared Function GetString784() As String
            Return "PrintDeliveryOrderMenu"
        End Function
        Public Shared Function GetString785() As String
            Return "Delivery Order"
        End Function
        Public Shared Function GetString786() As String
            Return "PrintDeliveryOrder2Menu"
        End Function
        Public Shared Function GetString787() As String
            Return "Delivery Order 2"
        End Function
        Public Shared Function GetString788() As String
            Return "Separator2"
        End Function
        Public Shared Function GetString789() As String
            Return "PrintInvoiceMenu"
        End Function
        Public Shared Function GetString790() As String
            Return "Invoice"
        End Function
        Public Shared Function GetString791() As String
            Return "PrintInvoiceDiscountMenu"
        End Function
        Public Shared Function GetString792() As String
            Return "Invoice with Discount"
        End Function
        Public Shared Function GetString793() As String
            Return "PrintCustom1Menu"
        End Function
        Public Shared Function GetString794() As String
            Return "Custom 1"
        End Function
        Public Shared Function GetString795() As String
            Return "PrintCustom2Menu"
        End Function
        Public Shared Function GetString796() As String
            Return "Custom 2"
        End Function
        Public Shared Function GetString797() As String
            Return "PrintCustom3Menu"
        End Function
        Public Shared Function GetString798() As String
            Return "Custom 3"
        End Function
        Public Shared Function GetString799() As String
            Return "PrintCustom4Menu"
        End Function
        Public Shared Function GetString800() As String
            Return "Custom 4"
        End Function
        Public Shared Function GetString801() As String
            Return "Separator3"
        End Function
        Public Shared Function GetString802() As String
            Return "PrintReceiptMenu"
        End Function
        Public Shared Function GetString803() As String
            Return "Receipt"
        End Function
        Public Shared Function GetString804() As String
            Return "HelpMenu"
        End Function
        Public Shared Function GetString805() As String
            Return "Help"
        End Function
        Public Shared Function GetString806() As String
            Return "TutorialMenu"
        End Function
        Public Shared Function GetString807() As String
            Return "Tutorial"
        End Function
        Public Shared Function GetString808() As String
            Return "AboutMenu"
        End Function
        Public Shared Function GetString809() As String
            Return "About"
        End Function
        Public Shared Function GetString810() As String
            Return "ContactUsMenu"
        End Function
        Public Shared Function GetString811() As String
            Return "Contact Us"
        End Function
        Public Shared Function GetString812() As String
            Return "SpecialUpdateMenu"
        End Function
        Public Shared Function GetString813() As String
            Return "Special Update"
        End Function
        Public Shared Function GetString814() As String
            Return "Print"
        End Function
        Public Shared Function GetString815() As String
            Return "New"
        End Function
        Public Shared Function GetString816() As String
            Return "Label10"
        End Function
        Public Shared Function GetString817() As String
            Return "DP / SO"
        End Function
        Public Shared Function GetString818() As String
            Return "SalesOrderTextBox"
        End Function
        Public Shared Function GetString819() As String
            Return "SaleVatTotalBox"
        End Function
        Public Shared Function GetString820() As String
            Return "AdditionalDiscountBox"
        End Function
        Public Shared Function GetString821() As String
            Return "SaleTotalBox"
        End Function
        Public Shared Function GetString822() As String
            Return "SubTotalBox"
        End Function
        Public Shared Function GetString823() As String
            ' Key under which WinForms designer resource files store a form's own icon.
            Return "$this.Icon"
        End Function
        Public Shared Function GetString824() As String
            Return "InvoiceForm"
        End Function
        Public Shared Function GetString825() As String
            Return "Invoice"
        End Function
        Public Shared Function GetString826() As String
            Return "SELECT * FROM sales WHERE SaleCode='"
        End Function
        Public Shared Function GetString827() As String
            Return "No free invoice number was found. Please enter the number."
        End Function
        Public Shared Function GetString828() As String
            ' Closes the DocKey literal opened by GetString142 and sorts the formats by id.
            Return "' ORDER BY FormatID"
        End Function
        Public Shared Function GetString829() As String
            ' Separator with a space on each side. CodeFormatTests expects menu entries such as
            ' Cash : 000, with the format name before it and the pattern after.
            Return " : "
        End Function
        Public Shared Function GetString830() As String
            ' Ends in a space, so text appended directly stays one space apart.
            Return "Version "
        End Function
        Public Shared Function GetString831() As String
            Return "2"
        End Function
        Public Shared Function GetString832() As String
            ' SQLite rejects ADD COLUMN for a column that already exists, so this statement
            ' succeeds only once per database. The column is read back under the name
            ' GetString864.
            Return "ALTER TABLE sales ADD COLUMN SalesOrder NUMERIC"
        End Function
        Public Shared Function GetString833() As String
            ' Same rule as GetString832: SQLite refuses a second run on one database. The column
            ' is read back under the name GetString865.
            Return "ALTER TABLE sales ADD COLUMN TaxNote TEXT"
        End Function
        Public Shared Function GetString834() As String
            Return "PRAGMA user_version = 2"
        End Function
        Public Shared Function GetString835() As String
            Return "About "
        End Function
        Public Shared Function GetString836() As String
            ' Same path as GetString875. The paths begin with a slash, so joining them to a folder
            ' string needs no separator in between.
            Return "/Reports/DeliveryOrder2.txt"
        End Function
        Public Shared Function GetString837() As String
            ' Same path as GetString880, and likewise GetString838 to GetString840 match
            ' GetString881 to GetString883.
            Return "/Reports/Custom1.txt"
        End Function
        Public Shared Function GetString838() As String
            Return "/Reports/Custom2.txt"
        End Function
        Public Shared Function GetString839() As String
            Return "/Reports/Custom3.txt"
        End Function
        Public Shared Function GetString840() As String
            Return "/Reports/Custom4.txt"
        End Function
        Public Shared Function GetString841() As String
            Return "0"
        End Function
        Public Shared Function GetString842() As String
            ' CodeFormatTests expects this text as the title of the code format window.
            Return "Invoice Code Formats"
        End Function
        Public Shared Function GetString843() As String
            Return "Delete all data and start again?"
        End Function
        Public Shared Function GetString844() As String
            Return "Are you sure? The data cannot be brought back except from a backup."
        End Function
        Public Shared Function GetString845() As String
            Return "The data has been deleted. The program will now restart."
        End Function
        Public Shared Function GetString846() As String
            Return "Please choose a customer."
        End Function
        Public Shared Function GetString847() As String
            Return "Please enter the invoice number."
        End Function
        Public Shared Function GetString848() As String
            Return "Please enter at least one line."
        End Function
        Public Shared Function GetString849() As String
            Return "The quantity cannot be zero."
        End Function
        Public Shared Function GetString850() As String
            ' A per-unit discount above the price would make the Amount in GetString876 negative.
            ' For quantity 2, price 100 and discount 120, it gives 2 * (100 - 120) = -40.
            Return "The discount cannot be above the price."
        End Function
        Public Shared Function GetString851() As String
            ' By the same reasoning, an additional discount above the subtotal would leave a sale
            ' total below zero.
            Return "The additional discount cannot be above the subtotal."
        End Function
        Public Shared Function GetString852() As String
            ' Has no filter, so it returns every saved sale, one row per sale.
            Return "SELECT * FROM sales"
        End Function
        Public Shared Function GetString853() As String
            ' Sales column names. The same names appear in the select lists of GetString872 and
            ' GetString876, which read these fields back.
            Return "SaleCode"
        End Function
        Public Shared Function GetString854() As String
            Return "SaleDate"
        End Function
        Public Shared Function GetString855() As String
            Return "CustomerName"
        End Function
        Public Shared Function GetString856() As String
            Return "DeliveryAddress"
        End Function
        Public Shared Function GetString857() As String
            Return "SubTotal"
        End Function
        Public Shared Function GetString858() As String
            Return "AdditionalDiscount"
        End Function
        Public Shared Function GetString859() As String
            Return "SaleTotal"
        End Function
        Public Shared Function GetString860() As String
            Return "VatIncluded"
        End Function
        Public Shared Function GetString861() As String
            Return "SaleValue"
        End Function
        Public Shared Function GetString862() As String
            Return "VatTotal"
        End Function
        Public Shared Function GetString863() As String
            Return "SaleVatTotal"
        End Function
        Public Shared Function GetString864() As String
            Return "SalesOrder"
        End Function
        Public Shared Function GetString865() As String
            Return "TaxNote"
        End Function
        Public Shared Function GetString866() As String
            ' Key that links sales to saleline in both report queries. As a number, it is appended
            ' bare to GetString867 and GetString868.
            Return "SaleID"
        End Function
        Public Shared Function GetString867() As String
            ' Deletes every line of one sale. The id follows the equals sign without quotes.
            Return "DELETE FROM saleline WHERE SaleID="
        End Function
        Public Shared Function GetString868() As String
            Return "SELECT * FROM saleline WHERE SaleID="
        End Function
        Public Shared Function GetString869() As String
            ' Line position within a sale, the only sort key of both report queries.
            Return "LineNo"
        End Function
        Public Shared Function GetString870() As String
            ' The price text comes between this and GetString871, then the product id, for example
            ' UPDATE product SET Price=12.5 WHERE ProductID=3. Both numbers are bare, and the
            ' price needs a dot as its decimal point.
            Return "UPDATE product SET Price="
        End Function
        Public Shared Function GetString871() As String
            Return " WHERE ProductID="
        End Function
        Public Shared Function GetString872() As String
            ' The inner join to saleline yields no rows for a sale without lines. The left join to
            ' product keeps lines whose product row is missing, with ProductCode and Unit coming
            ' back null.
            Return "SELECT s.SaleCode, s.SaleDate, s.CustomerName, s.DeliveryAddress, s.SalesOrder, s.Note, l.LineNo, p.ProductCode, l.Description, l.Quantity, p.Unit FROM sales s JOIN saleline l ON l.SaleID = s.SaleID LEFT JOIN product p ON p.ProductID = l.ProductID ORDER BY l.LineNo"
        End Function
        Public Shared Function GetString873() As String
            Return "Delivery Order"
        End Function
        Public Shared Function GetString874() As String
            Return "/Reports/DeliveryOrder.txt"
        End Function
        Public Shared Function GetString875() As String
            Return "/Reports/DeliveryOrder2.txt"
        End Function
        Public Shared Function GetString876() As String
            ' Amount is quantity times price less the per-unit discount amount. For quantity 3,
            ' price 10000 and discount amount 500, it gives 3 * 9500 = 28500. The sale-level
            ' totals come from the sales side of the join, so they repeat on every line row.
            Return "SELECT s.SaleCode, s.SaleDate, s.CustomerName, s.DeliveryAddress, s.DueDays, s.SalesOrder, s.Note, s.TaxNote, l.LineNo, p.ProductCode, l.Description, l.Quantity, p.Unit, l.Price, l.Discount, l.DiscountAmount, l.Quantity * (l.Price - l.DiscountAmount) AS Amount, s.SubTotal, s.AdditionalDiscount, s.SaleTotal, s.Vat, s.SaleValue, s.VatTotal, s.SaleVatTotal FROM sales s JOIN saleline l ON l.SaleID = s.SaleID LEFT JOIN product p ON p.ProductID = l.ProductID ORDER BY l.LineNo"
        End Function
        Public Shared Function GetString877() As String
            Return "Invoice"
        End Function
        Public Shared Function GetString878() As String
            Return "/Reports/Invoice.txt"
        End Function
        Public Shared Function GetString879() As String
            Return "/Reports/InvoiceDiscount.txt"
        End Function
        Public Shared Function GetString880() As String
            Return "/Reports/Custom1.txt"
        End Function
        Public Shared Function GetString881() As String
            Return "/Reports/Custom2.txt"
        End Function
        Public Shared Function GetString882() As String
            Return "/Reports/Custom3.txt"
        End Function
        Public Shared Function GetString883() As String
            Return "/Reports/Custom4.txt"
        End Function
        Public Shared Function GetString884() As String
            ' Used as a lookup name for a stored value, so changing the text would stop values
            ' already saved under the old name from being found.
            Return "LastInvoiceLayout"
        End Function
        Public Shared Function GetString885() As String
            Return "Receipt"
        End Function
        Public Shared Function GetString886() As String
            Return "/Reports/Receipt.txt"
        End Function
    End Class
End Namespace
