''' <summary>
''' Shows every product, ordered by ProductCode, in a grid with two uses. With PickMode off the grid
''' is editable and OK saves the table; with PickMode on it is read-only, the new button is hidden,
''' and OK or a double-click copies the current row's ProductID, ProductCode and Description cells
''' into ItemCode, ItemName and ItemUnit. ItemCode, when set before loading, picks which row starts
''' selected.
''' </summary>
Public Class ItemListForm
    Friend ItemCode As String = ""
    Friend ItemName As String
    Friend ItemUnit As String
    Friend PickMode As Boolean
    Private products As DataTable

    Private Sub ItemListForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        products = CustomerRepository.GetTable("SELECT * FROM product ORDER BY ProductCode")
        ' New rows get 0 in these three columns instead of starting empty.
        For Each amount As String In {"Price", "Discount", "DiscountAmount"}
            products.Columns(amount).DefaultValue = 0D
        Next
        productGrid.DataSource = products
        productGrid.Columns("ProductID").ReadOnly = True
        productGrid.ReadOnly = PickMode
        newButton.Visible = Not PickMode
        If PickMode Then okButton.Text = "Choose"
        For Each row As DataGridViewRow In productGrid.Rows
            ' A row is selected only when its ProductID text equals ItemCode; with no match the
            ' grid keeps its default current cell.
            If row.Cells("ProductID").Value.ToString = ItemCode Then productGrid.CurrentCell = row.Cells("ProductCode")
        Next
    End Sub

    ''' <summary>
    ''' In pick mode hands the current product to the caller; otherwise saves the list.
    ''' </summary>
    Private Sub okButton_Click(sender As Object, e As EventArgs) Handles okButton.Click
        If PickMode Then
            ' With no current row the form stays open and the three Friend fields keep their
            ' earlier values.
            If productGrid.CurrentRow Is Nothing Then Exit Sub
            ItemCode = productGrid.CurrentRow.Cells("ProductID").Value.ToString
            ItemName = productGrid.CurrentRow.Cells("ProductCode").Value.ToString
            ItemUnit = productGrid.CurrentRow.Cells("Description").Value.ToString
        Else
            ' Both commits push a pending cell or row edit into products, so the last typed value
            ' is saved too.
            productGrid.EndEdit()
            BindingContext(products).EndCurrentEdit()
            CustomerRepository.SaveTable(products)
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds an empty product at the end of the list for the user to fill in.
    ''' </summary>
    Private Sub newButton_Click(sender As Object, e As EventArgs) Handles newButton.Click
        products.Rows.Add(products.NewRow())
        productGrid.CurrentCell = productGrid.Rows(productGrid.RowCount - 1).Cells("ProductCode")
    End Sub

    Private Sub productGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles productGrid.CellDoubleClick
        ' Outside pick mode a double-click does nothing here.
        If PickMode Then okButton.PerformClick()
    End Sub

    Private Sub closeButton_Click(sender As Object, e As EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub
End Class
