Option Compare Text
Imports App.Resources

''' <summary>
''' Customer add/edit dialog: the caller sets CustomerId and IsEditMode before showing it, and reads
''' SaveSucceeded after it closes.
''' </summary>
Public Class CustomerEditForm
    Friend CustomerId As String
    Friend IsEditMode As Boolean
    Friend SaveSucceeded As Boolean
    Private sql As String
    Dim table As DataTable
    Private Sub CustomerEditForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = Application.ProductName & StringTable.GetString654()
        ' Reset on every load, so a cancelled or closed dialog always reports False to the caller.
        SaveSucceeded = False
        If Not IsEditMode Then
            ' New customers get a due-day default of 7; edit mode overwrites it from the stored
            ' row below.
            dueDayUpDown2.Value = 7
            Exit Sub
        End If

        'ข้อมูลเก่ำ
        sql = StringTable.GetString655() & CustomerId
        ' The query is built by appending CustomerId directly, and Rows(0) assumes at least one
        ' match; an empty result throws here.
        table = CustomerRepository.GetTable(sql)
        customerNameTextBox.Text = table.Rows(0)(StringTable.GetString585()).ToString
        addressTextBox.Text = table.Rows(0)(StringTable.GetString586()).ToString
        npwpTextBox.Text = table.Rows(0)(StringTable.GetString656()).ToString
        phoneTextBox.Text = table.Rows(0)(StringTable.GetString610()).ToString
        contactTextBox.Text = table.Rows(0)(StringTable.GetString9()).ToString
        ' CByte accepts only 0–255, and the UpDown rejects values outside its own Minimum/Maximum,
        ' so an out-of-range stored value raises an exception.
        dueDayUpDown2.Value = CByte(table.Rows(0)(StringTable.GetString587()).ToString)
    End Sub

    Private Sub okButton_Click(sender As Object, e As EventArgs) Handles okButton.Click
        CustomerRepository.Reset()
        ' Option Compare Text makes this comparison case-insensitive, and Trim means
        ' whitespace-only names are treated the same as the compared value.
        If Trim(customerNameTextBox.Text) = StringTable.GetString109() Then
            MsgBox(StringTable.GetString657(), MsgBoxStyle.Information, StringTable.GetString94())
            customerNameTextBox.Focus()
            Exit Sub
        End If

        CustomerRepository.Open()
        If Not IsEditMode Then
            'เชคว่ำซ้ำหรือไม่
            sql = StringTable.GetString658() & Replace(customerNameTextBox.Text, StringTable.GetString475(), StringTable.GetString635()) & StringTable.GetString475()
            table = CustomerRepository.GetTable(sql)
            ' Rows.Count converts to Boolean, so any nonzero count means a matching name exists
            ' and the insert is abandoned.
            If table.Rows.Count Then
                MsgBox(StringTable.GetString659(), MsgBoxStyle.Information, StringTable.GetString94())
                customerNameTextBox.Focus()
                Exit Sub
            End If
            ' The new row is created from the duplicate-check table, so it takes that query's
            ' columns, and the same table is later passed to SaveTable.
            Dim row As DataRow = table.NewRow

            row(StringTable.GetString585()) = customerNameTextBox.Text
            row(StringTable.GetString586()) = CustomerRepository.ToDbValue(addressTextBox.Text)
            row(StringTable.GetString656()) = CustomerRepository.ToDbValue(npwpTextBox.Text)
            row(StringTable.GetString610()) = CustomerRepository.ToDbValue(phoneTextBox.Text)
            row(StringTable.GetString9()) = CustomerRepository.ToDbValue(contactTextBox.Text)
            row(StringTable.GetString587()) = dueDayUpDown2.Value

            table.Rows.Add(row)

        Else
            ' This query combines the new name with CustomerId, and any returned row blocks the
            ' update.
            sql = StringTable.GetString660() & Replace(customerNameTextBox.Text, StringTable.GetString475(), StringTable.GetString635()) & StringTable.GetString661() & CustomerId
            table = CustomerRepository.GetTable(sql)
            If table.Rows.Count Then
                MsgBox(StringTable.GetString662(), MsgBoxStyle.Information, StringTable.GetString94())
                customerNameTextBox.Focus()
                Exit Sub
            End If

            sql = StringTable.GetString663() & CustomerId
            table = CustomerRepository.GetTable(sql)
            ' The reloaded row is edited in place, so SaveTable receives it as a modified row
            ' rather than a new one.
            Dim row As DataRow = table.Rows(0)

            row(StringTable.GetString585()) = customerNameTextBox.Text
            row(StringTable.GetString586()) = CustomerRepository.ToDbValue(addressTextBox.Text)
            row(StringTable.GetString656()) = CustomerRepository.ToDbValue(npwpTextBox.Text)
            row(StringTable.GetString610()) = CustomerRepository.ToDbValue(phoneTextBox.Text)
            row(StringTable.GetString9()) = CustomerRepository.ToDbValue(contactTextBox.Text)
            row(StringTable.GetString587()) = dueDayUpDown2.Value

        End If

        CustomerRepository.SaveTable(table)
        ' The saved table must be read after SaveTable; its first row supplies the code that
        ' CustomerListForm selects.
        table = CustomerRepository.GetSavedTable
        My.Forms.CustomerListForm.SelectedCode = table.Rows(0)(StringTable.GetString606()).ToString

        ' Set only after a successful save and before Close, so the caller sees True.
        SaveSucceeded = True
        Me.Close()
    End Sub

    Private Sub cancelButton_Click(sender As Object, e As EventArgs) Handles cancelButton.Click
        Me.Close()
    End Sub
End Class
