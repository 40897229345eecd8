''' <summary>
''' Lists all customers by name for browsing and editing, and in pick mode lets the caller choose
''' one. The caller sets PickMode and SelectedCode before showing the form. Loading shows the choose
''' button only in pick mode and puts the current row on the matching customer. New and edit open
''' CustomerEditForm and reload the list only when its save succeeded. Choosing by button or
''' double-click writes the row's CustomerID into SelectedCode, which the caller reads after the
''' dialog closes.
''' </summary>
Public Class CustomerListForm
    Friend SelectedCode As String
    Friend PickMode As Boolean

    Private Sub CustomerListForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        chooseButton.Visible = PickMode
        LoadCustomers()
    End Sub

    ''' <summary>
    ''' Lists every customer, with the current row on SelectedCode.
    ''' </summary>
    Private Sub LoadCustomers()
        customerGrid.DataSource = CustomerRepository.GetTable("SELECT * FROM customer ORDER BY Name")
        For Each row As DataGridViewRow In customerGrid.Rows
            If row.Cells("CustomerID").Value.ToString = SelectedCode Then customerGrid.CurrentCell = row.Cells("Name")
        Next
    End Sub

    Private Sub newButton_Click(sender As Object, e As EventArgs) Handles newButton.Click
        EditCustomer(False)
    End Sub

    Private Sub editButton_Click(sender As Object, e As EventArgs) Handles editButton.Click
        If customerGrid.CurrentRow IsNot Nothing Then EditCustomer(True)
    End Sub

    Private Sub EditCustomer(isEditMode As Boolean)
        Using editor As New CustomerEditForm
            editor.IsEditMode = isEditMode
            If isEditMode Then editor.CustomerId = customerGrid.CurrentRow.Cells("CustomerID").Value.ToString
            editor.ShowDialog()
            If editor.SaveSucceeded Then LoadCustomers()
        End Using
    End Sub

    Private Sub chooseButton_Click(sender As Object, e As EventArgs) Handles chooseButton.Click, customerGrid.CellDoubleClick
        ' A double-click outside pick mode, or with no current row, does nothing.
        If Not PickMode OrElse customerGrid.CurrentRow Is Nothing Then Exit Sub
        SelectedCode = customerGrid.CurrentRow.Cells("CustomerID").Value.ToString
        Me.Close()
    End Sub

    Private Sub closeButton_Click(sender As Object, e As EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub
End Class
