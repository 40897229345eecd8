' Checks the invoice form, writes its header row and then its line rows through
' CustomerRepository, and prints reports chosen from menu items. ExportReport, LoadView and
' OnPrintReceiptClick share one pattern: call ValidateAndSave unless _isSaved is already True, and
' print only when that succeeds. They differ only in the report query, report name and file path
' they set. LoadView stores its index in ConfigStore, and OnOkButtonClick reads it back to reprint
' the same layout. Option Compare Text makes every = and <> string comparison in this file
' case-insensitive.
Option Compare Text

Imports App.Resources

Partial Public Class InvoiceForm
    Inherits Form

    ''' <summary>
    ''' Returns False at the first failed check, after showing a message and focusing the control
    ''' involved, and before anything is written. On success the header row is saved first, and its
    ''' key is read back and used as the parent key of every line row.
    ''' </summary>
    Private Function ValidateAndSave() As Boolean
        If Not (AppSettings.CheckDate(SaleDatePicker.Value.Date)) Then
            Return False
        Else
            CustomerRepository.Reset()
            ' EndEdit commits a cell still being edited, so the totals and row checks below see
            ' its value.
            ItemGrid.EndEdit()
            ' Totals are recomputed before the checks because the discount check below compares
            ' against SubTotalBox.
            SumLineAmounts(True)
            ' If the customer button's tag matches either of these two strings, nothing is saved.
            If CustomerIdButton.Tag.ToString = StringTable.GetString169() Or CustomerIdButton.Tag.ToString = StringTable.GetString109() Then
                MsgBox(StringTable.GetString846(), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, StringTable.GetString94())
                CustomerIdButton.Focus()
                Return False
            End If

            If Trim(SaleCodeBox.Text) = StringTable.GetString109() Then
                MsgBox(StringTable.GetString847(), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, StringTable.GetString94())
                SaleCodeBox.Focus()
                Return False
            End If
            ' Row checks and the line save use _rowCount rather than ItemGrid.Rows.Count, so grid
            ' rows at index _rowCount or above are neither checked nor saved.
            If _rowCount = 0 Then
                MsgBox(StringTable.GetString848(), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, StringTable.GetString94())
                ItemGrid.Focus()
                Return False
            End If

            For i As Integer = 0 To _rowCount - 1 Step 1
                ' A row fails if its GetString721 cell is zero, or if its GetString727 value
                ' exceeds its GetString723 value. For example, 15 against 10 stops at that row,
                ' and the cursor then goes to the GetString725 cell.
                If CDec(ItemGrid.Rows(i).Cells(StringTable.GetString721()).Value) = 0 Then
                    ItemGrid.CurrentCell = ItemGrid.Rows(i).Cells(StringTable.GetString721())

                    MsgBox(StringTable.GetString849(), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, StringTable.GetString94())

                    Return False
                ElseIf CDec(ItemGrid.Rows(i).Cells(StringTable.GetString727()).Value) > CDec(ItemGrid.Rows(i).Cells(StringTable.GetString723()).Value) Then
                    ItemGrid.CurrentCell = ItemGrid.Rows(i).Cells(StringTable.GetString725())
                    MsgBox(StringTable.GetString850(), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, StringTable.GetString94())

                    Return False
                End If
            Next i
            ' A discount equal to the subtotal passes; only a larger one is refused. For example,
            ' 100 against 100 passes, while 100.01 against 100 fails.
            If AdditionalDiscountBox.Amount > SubTotalBox.Amount Then
                MsgBox(StringTable.GetString851(), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, StringTable.GetString94())
                AdditionalDiscountBox.Focus()
                Return False
            End If
            CustomerRepository.Reset()
            CustomerRepository.Open()

            Dim row As DataRow
            Dim query As String = StringTable.GetString852()
            _itemTable = CustomerRepository.GetTable(query)
            If _itemTable.Rows.Count = 0 Then row = _itemTable.NewRow Else row = _itemTable.Rows(0)

            row.Item(StringTable.GetString853()) = SaleCodeBox.Text
            ' The date is stored as text in the GetString502 pattern. CInt on the tag throws if
            ' the tag is not numeric.
            row.Item(StringTable.GetString854()) = Format(SaleDatePicker.Value, StringTable.GetString502())
            row.Item(StringTable.GetString606()) = CInt(CustomerIdButton.Tag)
            ' Only the free-text fields pass through ToDbValue; the amounts and the check box
            ' value are stored directly.
            row.Item(StringTable.GetString855()) = CustomerRepository.ToDbValue(CustomerNameBox.Text)
            row.Item(StringTable.GetString856()) = CustomerRepository.ToDbValue(DeliveryAddressBox.Text)
            row.Item(StringTable.GetString587()) = DueDayBox.Amount
            row.Item(StringTable.GetString857()) = SubTotalBox.Amount
            row.Item(StringTable.GetString858()) = AdditionalDiscountBox.Amount
            row.Item(StringTable.GetString859()) = SaleTotalBox.Amount
            row.Item(StringTable.GetString567()) = VatBox.Amount

            row.Item(StringTable.GetString860()) = TaxIncludedCheckBox.Checked
            row.Item(StringTable.GetString861()) = SaleValueBox.Amount
            row.Item(StringTable.GetString862()) = VatTotalBox.Amount

            row.Item(StringTable.GetString863()) = SaleVatTotalBox.Amount
            row.Item(StringTable.GetString864()) = SalesOrderTextBox.Amount
            row.Item(StringTable.GetString560()) = CustomerRepository.ToDbValue(SaleNoteBox.Text)
            row.Item(StringTable.GetString865()) = CustomerRepository.ToDbValue(TaxNoteBox.Text)
            If _itemTable.Rows.Count = 0 Then
                _itemTable.Rows.Add(row)
            End If
            CustomerRepository.SaveTable(_itemTable)
            ' The record key is read from the table the repository returns after saving, not from
            ' the row built above, so it reflects what the save produced.
            _itemTable = CustomerRepository.GetSavedTable()
            _currentRecordId = _itemTable.Rows(0).Item(StringTable.GetString866()).ToString
            ' The key is appended directly to the SQL text. This statement runs before the line
            ' rows are loaded and added.
            CustomerRepository.ExecuteSql(StringTable.GetString867() + _currentRecordId)
            query = StringTable.GetString868() & _currentRecordId
            CustomerRepository.Open()
            _itemTable = CustomerRepository.GetTable(query)
            For i As Integer = 0 To _rowCount - 1 Step 1
                row = _itemTable.NewRow
                row.Item(StringTable.GetString866()) = _currentRecordId
                ' Each line row gets the header key and its grid index as its position. For
                ' example, three rows get 0, 1 and 2.
                row.Item(StringTable.GetString869()) = i
                row.Item(StringTable.GetString589()) = ItemGrid.Rows(i).Cells(StringTable.GetString589()).Value
                row.Item(StringTable.GetString720()) = ItemGrid.Rows(i).Cells(StringTable.GetString720()).Value
                row.Item(StringTable.GetString721()) = ItemGrid.Rows(i).Cells(StringTable.GetString721()).Value
                row.Item(StringTable.GetString723()) = ItemGrid.Rows(i).Cells(StringTable.GetString723()).Value
                row.Item(StringTable.GetString725()) = ItemGrid.Rows(i).Cells(StringTable.GetString725()).Value
                row.Item(StringTable.GetString727()) = ItemGrid.Rows(i).Cells(StringTable.GetString727()).Value

                _itemTable.Rows.Add(row)
            Next i
            CustomerRepository.SaveTable(_itemTable)
            ' The counter is saved only after both the header and the line tables have been saved.
            CustomerRepository.SaveCounter(_documentKey, _formatId, SaleCodeBox.Text, _codePrefix, _codeSuffix)

            If AppSettings.UpdatePrices Then
                ' This loop ends at Rows.Count - 2, skipping the grid's last row, and does not use
                ' _rowCount. The decimal's text has GetString261 replaced by GetString341 before
                ' it is concatenated into the SQL.
                For i As Integer = 0 To ItemGrid.Rows.Count - 2 Step 1
                    CustomerRepository.ExecuteSql(StringTable.GetString870() + Replace(CDec(ItemGrid.Rows(i).Cells(StringTable.GetString723()).Value).ToString, StringTable.GetString261(), StringTable.GetString341(), Compare:=CompareMethod.Text) & StringTable.GetString871() & ItemGrid.Rows(i).Cells(StringTable.GetString589()).Value.ToString)
                Next i
            End If
            CustomerRepository.Reset()

        End If
        Return True
    End Function
    ''' <summary>
    ''' reportType 0 or 1 selects the report file. Any other value leaves reportPath at
    ''' GetString109, and PrintReport is still called.
    ''' </summary>
    Private Sub ExportReport(reportType As Byte)
        Dim reportName As String
        ' _isSaved is True once a save has succeeded, so later outputs skip saving again. An edit,
        ' OnPrintMenuClick or a new invoice sets it back to False, which makes the next output save
        ' first.
        If Not _isSaved Then _isSaved = ValidateAndSave()
        If _isSaved Then
            Dim reportPath As String = StringTable.GetString109()
            CustomerRepository.ReportQuery = StringTable.GetString872()
            reportName = StringTable.GetString873()
            Select Case reportType
                Case 0
                    reportPath = Application.StartupPath & StringTable.GetString874()
                Case 1
                    reportPath = Application.StartupPath & StringTable.GetString875()
            End Select
            CustomerRepository.PrintReport(reportPath, reportName, Nothing)
        End If
    End Sub
    Private Sub OnPrintDeliveryOrderClick(sender As Object, e As EventArgs) Handles PrintDeliveryOrderMenu.Click
        ExportReport(0)
    End Sub
    Private Sub OnPrintDeliveryOrder2Click(sender As Object, e As EventArgs) Handles PrintDeliveryOrder2Menu.Click
        ExportReport(1)
    End Sub
    ''' <summary>
    ''' viewIndex 0 to 5 selects the report file; other values keep the default path. The index is
    ''' stored even when no case matches.
    ''' </summary>
    Private Sub LoadView(viewIndex As Byte)
        Dim reportName As String
        If Not _isSaved Then _isSaved = ValidateAndSave()
        If _isSaved Then
            Dim reportPath As String = StringTable.GetString109()

            CustomerRepository.ReportQuery = StringTable.GetString876()
            reportName = StringTable.GetString877()
            Select Case viewIndex
                Case 0
                    reportPath = Application.StartupPath & StringTable.GetString878()
                Case 1
                    reportPath = Application.StartupPath & StringTable.GetString879()
                Case 2
                    reportPath = Application.StartupPath & StringTable.GetString880()
                Case 3
                    reportPath = Application.StartupPath & StringTable.GetString881()
                Case 4
                    reportPath = Application.StartupPath & StringTable.GetString882()
                Case 5
                    reportPath = Application.StartupPath & StringTable.GetString883()
            End Select
            ' The chosen view index is stored so that OnOkButtonClick reopens the same
            ' layout.
            ConfigStore.Save(StringTable.GetString884(), viewIndex.ToString)
            CustomerRepository.PrintReport(reportPath, reportName, Nothing)
        End If
    End Sub
    Private Sub OnLoadView0Click(sender As Object, e As EventArgs) Handles PrintInvoiceMenu.Click
        LoadView(0)
    End Sub
    Private Sub OnLoadView1Click(sender As Object, e As EventArgs) Handles PrintInvoiceDiscountMenu.Click
        LoadView(1)
    End Sub

    Private Sub OnLoadView2Click(sender As Object, e As EventArgs) Handles PrintCustom1Menu.Click
        LoadView(2)
    End Sub

    Private Sub OnLoadView3Click(sender As Object, e As EventArgs) Handles PrintCustom2Menu.Click
        LoadView(3)
    End Sub

    Private Sub OnPrintMenuClick(sender As Object, e As EventArgs) Handles PrintMenu.Click
        ' Clearing the flag makes the next print call go through ValidateAndSave again.
        _isSaved = False
    End Sub

    Private Sub OnLoadView4Click(sender As Object, e As EventArgs) Handles PrintCustom3Menu.Click
        LoadView(4)
    End Sub

    Private Sub OnLoadView5Click(sender As Object, e As EventArgs) Handles PrintCustom4Menu.Click
        LoadView(5)
    End Sub

    Private Sub OnPrintReceiptClick(sender As Object, e As EventArgs) Handles PrintReceiptMenu.Click
        If Not _isSaved Then _isSaved = ValidateAndSave()
        If _isSaved Then
            ' The receipt uses the same report query as LoadView but its own name and file.
            CustomerRepository.ReportQuery = StringTable.GetString876()
            Dim reportName As String = StringTable.GetString885()
            CustomerRepository.PrintReport(Application.StartupPath & StringTable.GetString886(), reportName, Nothing)
        End If
    End Sub
    Private Sub OnOkButtonClick(sender As Object, e As EventArgs) Handles OkButton.Click

        Dim savedView As String = ConfigStore.Load(StringTable.GetString884())
        ' A stored value matching GetString109 falls back to view 0. Otherwise CByte converts the
        ' stored text and throws unless it is a whole number from 0 to 255.
        If savedView = StringTable.GetString109() Then
            LoadView(0)
        Else
            LoadView(CByte(savedView))
        End If
    End Sub

    Private Sub OnNewButtonClick(sender As Object, e As EventArgs) Handles NewButton.Click
        ' The form is rebuilt from scratch, so the load logic runs again and resets the fields it
        ' sets, including _isSaved. The controls taken off are disposed.
        Dim oldControls As Control() = Me.Controls.Cast(Of Control)().ToArray()
        ' Clear only detaches the controls; the loop below disposes them.
        Me.Controls.Clear()
        For Each oldControl As Control In oldControls
            oldControl.Dispose()
        Next
        InitializeComponent()
        ' Both load handlers are called directly because Load does not fire again on a form that
        ' is already showing. LoadDefaultsAsync is an Async Sub and is not awaited, so Refresh
        ' runs as soon as it reaches its first Await.
        OnFormLoad(sender, e)
        LoadDefaultsAsync(sender, e)
        Me.Refresh()

    End Sub

    Private Sub CloseDatabaseOnClosed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The repository is reset when the form closes, whatever state the last save or print left
        ' it in.
        CustomerRepository.Reset()
    End Sub

    Private Async Sub CheckForUpdateAsync(needsDialog As Boolean)
        ' The second check, which passes the repository's address and flag, runs only when the
        ' first returns False and needsDialog is True. PrintForm is shown only when that second
        ' check also returns False.
        If Not (Await AsyncData.CheckUpdateAsync()) AndAlso needsDialog Then
            If Not (Await AsyncData.CheckUpdateAsync(CustomerRepository.UpdateAddress, CustomerRepository.UpdateAvailable)) Then
                My.Forms.PrintForm.ShowDialog()
                My.Forms.PrintForm.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Because this is an Async Sub, everything after the first Await runs once the update check
    ''' completes, and callers cannot wait for it.
    ''' </summary>
    Private Async Sub LoadDefaultsAsync(sender As Object, e As EventArgs) Handles MyBase.Load
        Await AsyncData.CheckUpdateAsync(CustomerRepository.UpdateAddress, CustomerRepository.UpdateAvailable)
        ' _updateShown keeps this dialog to once per form instance.
        If CustomerRepository.UpdateAvailable And Not _updateShown Then
            My.Forms.PrintForm.ShowDialog()
            My.Forms.PrintForm.Dispose()
            _updateShown = True
        End If
        ' _formatId is set here and used later by SaveCounter when an invoice is saved.
        _formatId = CustomerRepository.DefaultFormatId(_documentKey)
        SelectNumber(_formatId)
        SaleNoteBox.Text = AppSettings.DefaultNote
        VatBox.Amount = AppSettings.DefaultVatRate
        TaxIncludedCheckBox.Checked = AppSettings.VatIncluded
        _isSaved = False
        ' The help dialog and menu highlighting appear unless the stored value matches
        ' GetString169, compared case-insensitively.
        If ConfigStore.Load(StringTable.GetString168()) <> StringTable.GetString169() Then
            HelpMenu.Select()
            My.Forms.HelpForm.ShowDialog()
            My.Forms.HelpForm.Dispose()
            HelpMenu.ShowDropDown()
            TutorialMenu.Select()
        End If
    End Sub
End Class
