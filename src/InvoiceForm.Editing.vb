' Runs the editing side of the invoice form. It picks a free sale code, fills and checks the item
' grid, keeps the line amounts, subtotal, tax and grand totals in step, and opens the other
' dialogs from the menus. The numbering fields (_counter, _numberPattern, _codePrefix,
' _codeSuffix, _prefixTemplate) are set through SelectNumber or rebuilt on a date change, and
' FindNextNumber then probes the database from _counter. A grid edit passes through
' MarkCellEditing, ValidateCell and FormatCellValue, which calls SumLineAmounts, which in turn
' calls ComputeTaxAndTotals. Option Compare Text makes every string =, <> and < in this file
' case-insensitive, column-name checks included.
Option Compare Text

Imports App.Resources

Partial Public Class InvoiceForm
    Inherits Form

    ''' <summary>
    ''' Tries candidate codes until the database reports one unused. On success _counter is not
    ''' advanced: the box holds _counter + 1 and _counter keeps its old value.
    ''' </summary>
    Private Sub FindNextNumber()
        Dim found As Boolean = False
        Dim attempts As Integer = 0

        While Not found
            ' Example: prefix "S-", pattern "0000", suffix "" and _counter 41 give "S-0042". If
            ' that code is taken, the next pass tries "S-0043".
            SaleCodeBox.Text = _codePrefix & Format(_counter + 1, _numberPattern) & _codeSuffix
            ' Single quotes in the candidate are doubled before it is placed between the two query
            ' fragments, so a quote in a prefix or suffix does not end the literal early.
            _query = StringTable.GetString826() & Replace(SaleCodeBox.Text, "'", "''") & StringTable.GetString475()

            ' _itemTable is a shared field, so this overwrites whatever table ShowNumberMenu last
            ' loaded into it.
            _itemTable = CustomerRepository.GetTable(_query)

            ' No matching row means the candidate is free. The loop ends with SaleCodeBox already
            ' showing it.
            If _itemTable.Rows.Count = 0 Then
                found = True
            Else
                ' Moving the counter makes the next pass build the following number.
                _counter += 1
                attempts += 1

                ' Gives up after 11 taken candidates. _counter is left advanced by 11, so the
                ' next call starts from there.
                If attempts > 10 Then
                    MsgBox(StringTable.GetString827(), MsgBoxStyle.Information, StringTable.GetString94())
                    Exit Sub
                End If
            End If
        End While
    End Sub

    ''' <summary>
    ''' Builds a new menu on each mouse-down from the numbering formats stored for _documentKey,
    ''' then shows it at the pointer.
    ''' </summary>
    Private Sub ShowNumberMenu(sender As Object, e As MouseEventArgs) Handles CodeFormatButton.MouseDown
        Dim query As String
        Dim i As Integer
        Dim numberMenu As New ContextMenuStrip
        ' The menu is disposed once it has closed and its click has been handled.
        AddHandler numberMenu.Closed, Sub() BeginInvoke(New MethodInvoker(AddressOf numberMenu.Dispose))

        ' _documentKey has its quotes doubled the same way as in FindNextNumber before it goes
        ' into the query.
        query = StringTable.GetString142() & Replace(_documentKey, "'", "''") & StringTable.GetString828()

        _itemTable = CustomerRepository.GetTable(query)

        For i = 0 To _itemTable.Rows.Count - 1
            ' Each item's caption is two columns of the row joined by a separator string. A query
            ' that returns no rows shows an empty menu.
            Dim item As ToolStripItem = numberMenu.Items.Add(_itemTable.Rows(i)(StringTable.GetString113()).ToString() & StringTable.GetString829() & _itemTable.Rows(i)(StringTable.GetString115()).ToString())
            ' The Tag holds the format identifier that OnNumberMenuItemClicked reads back when the
            ' item is chosen.
            item.Tag = _itemTable.Rows(i)(StringTable.GetString146()).ToString()
            AddHandler item.Click, AddressOf OnNumberMenuItemClicked
        Next i

        ' e.Location is relative to the button, which matches the control passed to Show, so the
        ' menu opens where the pointer was pressed.
        numberMenu.Show(CodeFormatButton, e.Location)
    End Sub

    Private Sub OnNumberMenuItemClicked(sender As Object, e As EventArgs)
        Dim menuItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        ' The choice is kept in _formatId as well as being applied at once.
        _formatId = menuItem.Tag.ToString()

        SelectNumber(_formatId)
    End Sub

    Private Sub SelectNumber(selected As String)
        ' The form's numbering fields, the sale date and the code box are handed to LoadCodeFormat
        ' for the chosen format.
        CustomerRepository.LoadCodeFormat(_documentKey, selected, _prefixTemplate, _numberPattern, _counter, SaleDatePicker.Value, _codePrefix, _codeSuffix, SaleCodeBox.Text)
        ' FindNextNumber reads _counter, _codePrefix, _numberPattern and _codeSuffix, so it has to
        ' run after LoadCodeFormat.
        FindNextNumber()
    End Sub

    ''' <summary>
    ''' Also runs again from ShowOptionsDialog after the options are saved, so every step here must
    ''' be safe to repeat.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        ' False is passed here, where the Help menu's ShowUpdateCheck passes True.
        CheckForUpdateAsync(False)
        CustomerRepository.VersionText = StringTable.GetString830() & My.Application.Info.Version.ToString()
        CustomerRepository.OpenDatabase()

        ' When the stored database version is below the threshold, one upgrade statement is run
        ' before the form uses the database.
        If CustomerRepository.DbVersion < StringTable.GetString831() Then
            _query = StringTable.GetString832()
            _query = StringTable.GetString833()
            CustomerRepository.ExecuteSql(StringTable.GetString834())
        End If

        ' When the database path matches that value, the options dialog opens. If it is saved,
        ' that dialog calls this method again.
        If CustomerRepository.DatabasePath = StringTable.GetString109() Then
            ShowOptionsDialog(sender, e)
        End If

        AboutMenu.Text = StringTable.GetString835() & Application.ProductName

        ' The DateIsPast flag is only ever set here, never cleared.
        If CustomerRepository.SystemDate.AddDays(-5) < Today Then
            CustomerRepository.DateIsPast = True
        End If

        ' Each optional print menu is shown only when its matching file exists under the startup
        ' folder.
        PrintDeliveryOrder2Menu.Visible = My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString836())
        PrintCustom1Menu.Visible = My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString837())
        PrintCustom2Menu.Visible = My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString838())
        PrintCustom3Menu.Visible = My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString839())
        PrintCustom4Menu.Visible = My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString840())

        ' Turned off so that a data source cannot add columns; the code below relies on the
        ' designer's named columns.
        ItemGrid.AutoGenerateColumns = False
        ItemGrid.Columns(StringTable.GetString721()).DefaultCellStyle.Format = CustomerRepository.QuantityFormat
        ItemGrid.Columns(StringTable.GetString723()).DefaultCellStyle.Format = CustomerRepository.AmountFormat
        ' This column and the one below are shown in turn. ShowNetPrice shows this one and hides
        ' the other, and the reverse when it is off.
        ItemGrid.Columns(StringTable.GetString725()).DefaultCellStyle.Format = AppSettings.NetPriceFormat
        ItemGrid.Columns(StringTable.GetString725()).Visible = AppSettings.ShowNetPrice
        ItemGrid.Columns(StringTable.GetString727()).DefaultCellStyle.Format = CustomerRepository.AmountFormat
        ItemGrid.Columns(StringTable.GetString727()).Visible = Not AppSettings.ShowNetPrice
        ItemGrid.Columns(StringTable.GetString728()).DefaultCellStyle.Format = CustomerRepository.AmountFormat
        SaleDatePicker.CustomFormat = CustomerRepository.DateFormat

        DueDayBox.DisplayFormat = StringTable.GetString841()
        SubTotalBox.DisplayFormat = CustomerRepository.AmountFormat
        AdditionalDiscountBox.DisplayFormat = CustomerRepository.AmountFormat
        SaleTotalBox.DisplayFormat = CustomerRepository.AmountFormat
        VatBox.DisplayFormat = AppSettings.RateFormat
        SaleValueBox.DisplayFormat = CustomerRepository.AmountFormat
        VatTotalBox.DisplayFormat = CustomerRepository.AmountFormat
        SaleVatTotalBox.DisplayFormat = CustomerRepository.AmountFormat
        SalesOrderTextBox.DisplayFormat = CustomerRepository.AmountFormat
    End Sub

    Private Sub ResetNumbering(sender As Object, e As EventArgs) Handles SaleDatePicker.ValueChanged
        ' A new date rebuilds the code from the template and the current counter. No database
        ' check is made here, unlike FindNextNumber.
        CustomerRepository.BuildCode(_prefixTemplate, _numberPattern, SaleDatePicker.Value, _codePrefix, _codeSuffix, _counter, SaleCodeBox.Text)
        _isSaved = False
    End Sub

    Private Sub PickCustomer(sender As Object, e As EventArgs) Handles CustomerIdButton.Click
        ' The current customer code is passed in so the list can open on it.
        My.Forms.CustomerListForm.SelectedCode = CStr(CustomerIdButton.Tag)
        My.Forms.CustomerListForm.PickMode = True
        My.Forms.CustomerListForm.ShowDialog()
        ' The returned code is applied only if it differs from that sentinel value. Otherwise the
        ' customer fields stay as they were.
        If My.Forms.CustomerListForm.SelectedCode <> StringTable.GetString169() Then
            CustomerIdButton.Tag = My.Forms.CustomerListForm.SelectedCode
            AppSettings.Lookup(My.Forms.CustomerListForm.SelectedCode, CustomerNameBox.Text, DeliveryAddressBox.Text, StringTable.GetString109(), DueDayBox.Amount)
            _isSaved = False
        End If
        ' Disposing the default instance makes the next My.Forms access build a fresh form, so no
        ' picker state carries over to the next call.
        My.Forms.CustomerListForm.Dispose()
    End Sub

    Private Sub PickProductOnCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles ItemGrid.CellClick
        Dim price As Decimal
        Dim unit As String = StringTable.GetString109()
        Dim discount, discountAmount As Decimal

        ' Reacts only to clicks in the picker-button column. Clicks on other cells do nothing.
        If ItemGrid.Columns(e.ColumnIndex).Name = StringTable.GetString719() Then
            ' For an existing row the picker opens on the row's current item code.
            If Not ItemGrid.CurrentRow.IsNewRow Then
                My.Forms.ItemListForm.ItemCode = ItemGrid(StringTable.GetString589(), ItemGrid.CurrentRow.Index).Value.ToString()
            End If
            My.Forms.ItemListForm.PickMode = True
            My.Forms.ItemListForm.ShowDialog()
            ' A pick made from the new row first adds a real row, sets it up and gives it quantity
            ' 1, so the line amount below has a quantity to multiply.
            If ItemGrid.CurrentRow.IsNewRow Then
                ItemGrid.Rows.Add()
                CustomerRepository.InitNewRow(ItemGrid)
                ItemGrid(StringTable.GetString721(), ItemGrid.CurrentRow.Index).Value = 1
            End If
            ItemGrid(StringTable.GetString589(), ItemGrid.CurrentRow.Index).Value = My.Forms.ItemListForm.ItemCode
            ItemGrid(StringTable.GetString590(), ItemGrid.CurrentRow.Index).Value = My.Forms.ItemListForm.ItemName
            ItemGrid(StringTable.GetString720(), ItemGrid.CurrentRow.Index).Value = My.Forms.ItemListForm.ItemUnit
            My.Forms.ItemListForm.Dispose()

            ' The picked code looks up the unit, price, discount and discount amount, which fill
            ' the row's pricing columns.
            AppSettings.Lookup(ItemGrid(StringTable.GetString589(), ItemGrid.CurrentRow.Index).Value.ToString(), StringTable.GetString109(), StringTable.GetString109(), unit, price, discount, discountAmount)
            ItemGrid(StringTable.GetString592(), ItemGrid.CurrentRow.Index).Value = unit
            ItemGrid(StringTable.GetString723(), ItemGrid.CurrentRow.Index).Value = price
            ItemGrid(StringTable.GetString725(), ItemGrid.CurrentRow.Index).Value = discount
            ItemGrid(StringTable.GetString727(), ItemGrid.CurrentRow.Index).Value = discountAmount
            ' Line amount = quantity column × (price column − discount-amount column). For example
            ' 3 × (10 − 2) = 24.
            ItemGrid(StringTable.GetString728(), ItemGrid.CurrentRow.Index).Value = CDec(ItemGrid(StringTable.GetString721(), ItemGrid.CurrentRow.Index).Value) * (CDec(ItemGrid(StringTable.GetString723(), ItemGrid.CurrentRow.Index).Value) - CDec(ItemGrid(StringTable.GetString727(), ItemGrid.CurrentRow.Index).Value))
            SumLineAmounts(True)
        End If
    End Sub

    Private Sub DeleteRowOnKey(sender As Object, e As KeyEventArgs) Handles ItemGrid.KeyDown
        ' The uncommitted new row is skipped because the grid cannot remove it.
        If e.KeyCode = Keys.Delete AndAlso ItemGrid.CurrentRow.Index <> ItemGrid.NewRowIndex Then
            ItemGrid.Rows.Remove(ItemGrid.CurrentRow)
            SumLineAmounts(True)
        End If
    End Sub

    Private Sub ValidateCell(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles ItemGrid.CellValidating
        Dim productId As String
        Dim productCode As String = StringTable.GetString109()
        Dim description As String = StringTable.GetString109()
        Dim unit As String = StringTable.GetString109()
        Dim price, discount, discountAmount As Decimal
        Dim columnName As String = ItemGrid.Columns(e.ColumnIndex).Name

        If columnName = StringTable.GetString721() OrElse columnName = StringTable.GetString723() OrElse columnName = StringTable.GetString725() OrElse columnName = StringTable.GetString727() Then
            ' Numeric columns refuse text that is not a number, and the cancel keeps the editor
            ' open.
            If Not IsNumeric(e.FormattedValue.ToString()) Then
                If ItemGrid.Columns(e.ColumnIndex).Name = StringTable.GetString725() Then
                    ' The discount column also accepts a number followed by one extra character,
                    ' e.g. "15%" is accepted because "15" is numeric. Math.Max stops an empty
                    ' entry from asking for length −1; an empty entry then fails IsNumeric and is
                    ' refused.
                    If Not IsNumeric(Strings.Left(e.FormattedValue.ToString(), Math.Max(0, e.FormattedValue.ToString().Length - 1))) Then
                        e.Cancel = True
                        Return
                    End If
                Else
                    e.Cancel = True
                    Return
                End If
            End If
        ElseIf columnName = StringTable.GetString590() AndAlso _isEditing Then
            ' Only after a real edit (_isEditing) is the typed text in the name column looked up
            ' as a product. An unknown product refuses the edit.
            productId = AppSettings.Lookup(e.FormattedValue.ToString())
            ' A lookup result equal to that value means no product matched.
            If productId = StringTable.GetString109() Then
                e.Cancel = True
                Return
            End If
            AppSettings.Lookup(productId, productCode, description, unit, price, discount, discountAmount)
            ItemGrid(StringTable.GetString589(), ItemGrid.CurrentRow.Index).Value = productId
            ItemGrid(StringTable.GetString590(), ItemGrid.CurrentRow.Index).Value = productCode
            ItemGrid(StringTable.GetString720(), ItemGrid.CurrentRow.Index).Value = description
            ' Quantity gets 1 only if the cell is empty, so a quantity already typed is kept.
            If IsNothing(ItemGrid(StringTable.GetString721(), ItemGrid.CurrentRow.Index).Value) Then
                ItemGrid(StringTable.GetString721(), ItemGrid.CurrentRow.Index).Value = 1
            End If
            ItemGrid(StringTable.GetString592(), ItemGrid.CurrentRow.Index).Value = unit
            ItemGrid(StringTable.GetString723(), ItemGrid.CurrentRow.Index).Value = price
            ItemGrid(StringTable.GetString725(), ItemGrid.CurrentRow.Index).Value = discount
            ItemGrid(StringTable.GetString727(), ItemGrid.CurrentRow.Index).Value = discountAmount
        End If
    End Sub

    Private Sub MarkCellEditing(sender As Object, e As DataGridViewCellCancelEventArgs) Handles ItemGrid.CellBeginEdit
        ' This flag lets ValidateCell run its product lookup. FormatCellValue clears it when the
        ' edit ends.
        _isEditing = True
        ' Mono's grid parses the edited text with the converter of the cell's value before
        ' ValidateCell sees it, so a number is held as text while its cell is edited.
        If TypeOf ItemGrid.CurrentCell.Value Is Decimal Then ItemGrid.CurrentCell.Value = CStr(ItemGrid.CurrentCell.Value)
    End Sub

    Private Sub FormatCellValue(sender As Object, e As DataGridViewCellEventArgs) Handles ItemGrid.CellEndEdit
        ' Mono commits a row typed into the new row only after this event, so such a row is
        ' formatted once, when it has been committed. A row still uncommitted or gone by then
        ' is left alone.
        If e.RowIndex >= ItemGrid.RowCount OrElse ItemGrid.Rows(e.RowIndex).IsNewRow Then
            ' The repost passes Nothing as sender, so the deferred call can never post again. Each
            ' ended edit is retried once at most.
            If sender Is ItemGrid Then BeginInvoke(New DataGridViewCellEventHandler(AddressOf FormatCellValue), Nothing, e)
            Return
        End If
        Dim columnName As String = ItemGrid.Columns(e.ColumnIndex).Name

        ' Each edited numeric column is turned back from the text set in MarkCellEditing into a
        ' Decimal.
        If columnName = StringTable.GetString721() Then
            ItemGrid(StringTable.GetString721(), e.RowIndex).Value = CDec(ItemGrid(StringTable.GetString721(), e.RowIndex).Value)
        ElseIf columnName = StringTable.GetString723() Then
            ItemGrid(StringTable.GetString723(), e.RowIndex).Value = CDec(ItemGrid(StringTable.GetString723(), e.RowIndex).Value)
        ElseIf columnName = StringTable.GetString725() Then
            If IsNumeric(ItemGrid(StringTable.GetString725(), e.RowIndex).Value) Then
                ItemGrid(StringTable.GetString725(), e.RowIndex).Value = CDec(ItemGrid(StringTable.GetString725(), e.RowIndex).Value)
            Else
                ' Text that is not numeric, such as a number with a trailing character accepted by
                ' ValidateCell, goes to ParseDiscount.
                ItemGrid(StringTable.GetString725(), e.RowIndex).Value = CustomerRepository.ParseDiscount(ItemGrid(StringTable.GetString725(), e.RowIndex).Value)
            End If
            ' The discount amount comes from price × discount. For example 200 × 0.1 = 20.
            ItemGrid(StringTable.GetString727(), e.RowIndex).Value = CDec(ItemGrid(StringTable.GetString723(), e.RowIndex).Value) * CDec(ItemGrid(StringTable.GetString725(), e.RowIndex).Value)
        ElseIf columnName = StringTable.GetString727() Then
            ItemGrid(StringTable.GetString727(), e.RowIndex).Value = CDec(ItemGrid(StringTable.GetString727(), e.RowIndex).Value)
        End If

        ' Whichever column was edited, the line amount is recomputed with the same formula as
        ' PickProductOnCellClick, then the subtotal is refreshed.
        ItemGrid(StringTable.GetString728(), e.RowIndex).Value = CDec(ItemGrid(StringTable.GetString721(), e.RowIndex).Value) * (CDec(ItemGrid(StringTable.GetString723(), e.RowIndex).Value) - CDec(ItemGrid(StringTable.GetString727(), e.RowIndex).Value))
        SumLineAmounts(True)
        ' Cleared only after the row is updated, so ValidateCell's product lookup stays active
        ' until the edit is complete.
        _isEditing = False
        _isSaved = False
    End Sub

    Private Sub PaintCenteredIcon(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles ItemGrid.CellPainting
        ' Row −1 is the header, and only the button column gets the icon.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = ButtonColumn.Index Then
            ' The cell's normal background and border are painted first, and the icon is drawn on
            ' top.
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim icon As Image = IconSet.EditIcon
            Dim iconWidth As Integer = icon.Width
            Dim iconHeight As Integer = icon.Height
            ' Centring example: a cell 30 wide at left 100 and an icon 16 wide give x = 100 + 7 =
            ' 107.
            Dim x As Integer = CInt(e.CellBounds.Left + (e.CellBounds.Width - iconWidth) / 2)
            Dim y As Integer = CInt(e.CellBounds.Top + (e.CellBounds.Height - iconHeight) / 2)
            e.Graphics.DrawImage(icon, New Rectangle(x, y, iconWidth, iconHeight))
            ' Marking the event handled stops the grid from painting the cell again over the icon.
            e.Handled = True
        End If
    End Sub

    Private Sub RecalculateTotals(sender As Object, e As EventArgs) Handles AdditionalDiscountBox.TextChanged
        ' False keeps the stored subtotal, because only the extra discount changed and the line
        ' amounts did not.
        SumLineAmounts(False)
        _isSaved = False
    End Sub

    Private Sub ClampDiscountToMaximum(sender As Object, e As EventArgs) Handles AdditionalDiscountBox.Leave
        ' The discount is capped at the subtotal before the totals are recalculated.
        If AdditionalDiscountBox.Amount > SubTotalBox.Amount Then
            AdditionalDiscountBox.Amount = SubTotalBox.Amount
        End If
        SumLineAmounts(False)
    End Sub

    Private Sub ShowOptionsDialog(sender As Object, e As EventArgs) Handles SettingsMenuItem.Click
        My.Forms.OptionsForm.ShowDialog()
        ' Reapplies database setup and all display formats when the options were saved.
        If My.Forms.OptionsForm.Saved Then
            OnFormLoad(sender, e)
        End If
        My.Forms.OptionsForm.Dispose()
    End Sub

    Private Sub ShowReportSettings(sender As Object, e As EventArgs) Handles FormatCodeMenu.Click
        ' The key and title have to be set before ShowDialog, because the dialog reads them when
        ' it opens.
        My.Forms.ReportSettingsForm.ReportKey = StringTable.GetString712()
        My.Forms.ReportSettingsForm.ReportTitle = StringTable.GetString842()
        My.Forms.ReportSettingsForm.ShowDialog()
        My.Forms.ReportSettingsForm.Dispose()
    End Sub

    Private Sub ShowCustomerList(sender As Object, e As EventArgs) Handles CustomerMenu.Click
        My.Forms.CustomerListForm.PickMode = False
        My.Forms.CustomerListForm.ShowDialog()
        My.Forms.CustomerListForm.Dispose()
    End Sub

    Private Sub ShowItemEditor(sender As Object, e As EventArgs) Handles ProductMenu.Click
        My.Forms.ItemListForm.PickMode = False
        My.Forms.ItemListForm.ShowDialog()
        My.Forms.ItemListForm.Dispose()
    End Sub

    Private Sub ShowBackup(sender As Object, e As EventArgs) Handles BackupMenu.Click
        ' The backup and restore menus open the same maintenance form, with FullMode True or
        ' False.
        My.Forms.MaintenanceForm.FullMode = True
        My.Forms.MaintenanceForm.ShowDialog()
        My.Forms.MaintenanceForm.Dispose()
    End Sub

    Private Sub ShowRestore(sender As Object, e As EventArgs) Handles RestoreMenu.Click
        My.Forms.MaintenanceForm.FullMode = False
        My.Forms.MaintenanceForm.ShowDialog()
        My.Forms.MaintenanceForm.Dispose()
    End Sub

    Private Sub ConfirmAndResetApplication(sender As Object, e As EventArgs) Handles ResetMenu.Click
        ' AndAlso asks the second question only if the first one gets Yes. Both must be answered
        ' Yes.
        If MsgBox(StringTable.GetString843(), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable.GetString91()) = MsgBoxResult.Yes AndAlso MsgBox(StringTable.GetString844(), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            My.Forms.MaintenanceForm.FullMode = True
            My.Forms.MaintenanceForm.ShowDialog()
            My.Forms.MaintenanceForm.Dispose()
            ' The maintenance form is shown in full mode before the database is reset.
            AppMaintenance.ResetDatabase()
            MsgBox(StringTable.GetString845(), MsgBoxStyle.Information, StringTable.GetString94())
            ' Restart starts a new instance of the application, and ExitThread then ends this
            ' thread's message loop.
            Application.Restart()
            Application.ExitThread()
        End If
    End Sub

    Private Sub ShowHelpDialog(sender As Object, e As EventArgs) Handles TutorialMenu.Click
        My.Forms.HelpForm.ShowDialog()
        My.Forms.HelpForm.Dispose()
    End Sub

    Private Sub ShowAboutDialog(sender As Object, e As EventArgs) Handles AboutMenu.Click
        My.Forms.PrintForm.ShowDialog()
        My.Forms.PrintForm.Dispose()
    End Sub

    Private Sub ShowContactDialog(sender As Object, e As EventArgs) Handles ContactUsMenu.Click
        My.Forms.PreferencesForm.ShowDialog()
        My.Forms.PreferencesForm.Dispose()
    End Sub

    Private Sub ShowUpdateCheck(sender As Object, e As EventArgs) Handles SpecialUpdateMenu.Click
        ' True is passed here, where OnFormLoad passes False.
        CheckForUpdateAsync(True)
    End Sub

    Private Sub CloseForm(sender As Object, e As EventArgs) Handles ExitMenu.Click
        Close()
    End Sub

    Private Sub OnTaxInputChanged(sender As Object, e As EventArgs) Handles VatBox.TextChanged
        ComputeTaxAndTotals()
    End Sub

    Private Sub OnTaxModeChanged(sender As Object, e As EventArgs) Handles TaxIncludedCheckBox.CheckedChanged
        ComputeTaxAndTotals()
    End Sub

    Private Sub ClearSavedAfterTaxNoteEdit(sender As Object, e As EventArgs) Handles TaxNoteBox.TextChanged
        _isSaved = False
    End Sub

    Private Sub ClearSavedAfterCustomerPoEdit(sender As Object, e As EventArgs) Handles CustomerPoBox.TextChanged
        _isSaved = False
    End Sub

    Private Sub ClearSavedAfterSalesOrderEdit(sender As Object, e As EventArgs) Handles SalesOrderTextBox.TextChanged
        _isSaved = False
    End Sub

    ''' <summary>
    ''' This handler and its neighbours only clear _isSaved, so any typing in these fields marks the
    ''' invoice as changed.
    ''' </summary>
    Private Sub ClearSavedAfterSaleCodeEdit(sender As Object, e As EventArgs) Handles SaleCodeBox.TextChanged
        _isSaved = False
    End Sub

    Private Sub ClearSavedAfterDeliveryAddressEdit(sender As Object, e As EventArgs) Handles DeliveryAddressBox.TextChanged
        _isSaved = False
    End Sub

    Private Sub ClearSavedAfterDueDaysEdit(sender As Object, e As EventArgs) Handles DueDayBox.TextChanged
        _isSaved = False
    End Sub

    Private Sub ClearSavedAfterNoteEdit(sender As Object, e As EventArgs) Handles SaleNoteBox.TextChanged
        _isSaved = False
    End Sub

    Private Sub SumLineAmounts(refreshTotal As Boolean)
        ' The add-row placeholder is left out of the count. For example, RowCount 4 with adding
        ' allowed sums rows 0 to 2.
        If ItemGrid.AllowUserToAddRows Then
            _rowCount = ItemGrid.RowCount - 1
        Else
            _rowCount = ItemGrid.RowCount
        End If

        Dim i As Integer
        Dim total As Decimal

        ' With refreshTotal False the subtotal box keeps its value and only the derived totals are
        ' recomputed.
        If refreshTotal Then
            For i = 0 To _rowCount - 1
                total += CDec(ItemGrid(StringTable.GetString728(), i).Value)
            Next i
            SubTotalBox.Amount = total
        End If

        ' The sale total is the subtotal less the extra discount. ClampDiscountToMaximum caps the
        ' discount when the field is left.
        SaleTotalBox.Amount = SubTotalBox.Amount - AdditionalDiscountBox.Amount
        ComputeTaxAndTotals()
    End Sub

    Private Sub ComputeTaxAndTotals()
        ' VatBox holds the rate as a fraction, so 0.1 means ten percent.
        If TaxIncludedCheckBox.Checked Then
            ' Tax-included mode divides the tax out of the total. For example 110 / 1.1 = 100, tax
            ' 10, and the grand total stays 110.
            SaleValueBox.Amount = SaleTotalBox.Amount / (1D + VatBox.Amount)
            VatTotalBox.Amount = SaleTotalBox.Amount - SaleValueBox.Amount
            SaleVatTotalBox.Amount = SaleTotalBox.Amount
        Else
            ' Tax-excluded mode adds the tax on top. For example 100 gives tax 10 and a grand
            ' total of 110.
            SaleValueBox.Amount = SaleTotalBox.Amount
            VatTotalBox.Amount = SaleTotalBox.Amount * VatBox.Amount
            SaleVatTotalBox.Amount = SaleTotalBox.Amount + VatTotalBox.Amount
        End If

        _isSaved = False
    End Sub

End Class
