''' <summary>
''' Stand-in for the report renderer: a read-only preview window with the report's title and
''' rows, showing the columns that the layout file names, one column name a line.
''' </summary>
Public Class ReportPreview
    Inherits Form

    Friend ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoGenerateColumns = False}

    Public Sub New(table As DataTable, layoutPath As String, title As String)
        Text = title
        Size = New Size(900, 500)
        For Each column As String In IO.File.ReadAllLines(layoutPath)
            If Trim(column) <> "" Then Grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = Trim(column), .HeaderText = Trim(column), .DataPropertyName = Trim(column)})
        Next
        Grid.DataSource = table
        Controls.Add(Grid)
    End Sub
End Class
