''' <summary>
''' Edits the codeformat rows for one document key. ReportKey filters the query and fills DocKey on
''' new rows, ReportTitle becomes the caption, and OK commits pending edits and saves the whole
''' table.
''' </summary>
Public Class ReportSettingsForm
    Friend ReportKey As String
    Friend ReportTitle As String
    Private formats As DataTable

    Private Sub ReportSettingsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = ReportTitle
        formats = CustomerRepository.GetTable("SELECT * FROM codeformat WHERE DocKey=@p0 ORDER BY FormatID", ReportKey)
        ' DocKey is hidden below, so new rows can only get their key from this default; Counter
        ' starts at 0.
        formats.Columns("DocKey").DefaultValue = ReportKey
        formats.Columns("Counter").DefaultValue = 0
        formatGrid.DataSource = formats
        formatGrid.Columns("FormatID").Visible = False
        formatGrid.Columns("DocKey").Visible = False
    End Sub

    ''' <summary>
    ''' Adds an empty code format of the report's document key for the user to fill in.
    ''' </summary>
    Private Sub newButton_Click(sender As Object, e As EventArgs) Handles newButton.Click
        formats.Rows.Add(formats.NewRow())
        formatGrid.CurrentCell = formatGrid.Rows(formatGrid.RowCount - 1).Cells("FormatName")
    End Sub

    Private Sub okButton_Click(sender As Object, e As EventArgs) Handles okButton.Click
        ' Both commits push a pending cell or row edit into formats before it is saved.
        formatGrid.EndEdit()
        BindingContext(formats).EndCurrentEdit()
        CustomerRepository.SaveTable(formats)
        Me.Close()
    End Sub

    Private Sub closeButton_Click(sender As Object, e As EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub
End Class
