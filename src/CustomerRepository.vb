''' <summary>
''' The SQLite database file: its one connection, the adapter of the last table read so that
''' the table can be saved, the invoice numbering and the printing of reports.
''' </summary>
Public Module CustomerRepository
    Public QuantityFormat As String = "#,##0.##"
    Public AmountFormat As String = "#,##0.00"
    Public DateFormat As String = "dd/MM/yyyy"

    Public DatabasePath As String
    Public DbVersion As Integer
    Public VersionText As String
    Public ReportQuery As String
    Public UpdateAvailable As Boolean
    Public DateIsPast As Boolean

    Private _connection As SqliteConnection
    Private _adapter As SqliteDataAdapter

    ''' <summary>
    ''' Opens the database file named in the settings, or data.db in the product's folder under
    ''' the user's application data, and creates a missing file from schema.sql.
    ''' </summary>
    Public Sub OpenDatabase()
        Reset()
        DatabasePath = ConfigStore.Load("DatabasePath")
        If DatabasePath = "" Then DatabasePath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Application.ProductName, "data.db")
        Dim isNew As Boolean = Not IO.File.Exists(DatabasePath)
        If isNew Then IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(DatabasePath)))
        _connection = New SqliteConnection("Data Source=" & DatabasePath)
        If isNew Then ExecuteSql(IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "schema.sql")))
        DbVersion = CInt(GetTable("PRAGMA user_version").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' The latest start date kept in the settings; today when the clock has moved on.
    ''' </summary>
    Public ReadOnly Property SystemDate As Date
        Get
            Dim kept As String = ConfigStore.Load("SystemDate")
            If kept <> "" AndAlso CDate(kept) > Today Then Return CDate(kept)
            ConfigStore.Save("SystemDate", Format(Today, "yyyy-MM-dd"))
            Return Today
        End Get
    End Property

    Public ReadOnly Property UpdateAddress As String
        Get
            Return ConfigStore.Load("UpdateAddress")
        End Get
    End Property

    Public Sub Open()
        If _connection.State <> ConnectionState.Open Then _connection.Open()
    End Sub

    Public Sub Reset()
        If _connection IsNot Nothing Then _connection.Close()
    End Sub

    ''' <summary>
    ''' Reads a query into a table through an adapter with a command builder, and keeps the
    ''' adapter for SaveTable and GetSavedTable. Values go in as the parameters @p0, @p1, ...
    ''' </summary>
    Public Function GetTable(query As String, ParamArray values() As Object) As DataTable
        _adapter = New SqliteDataAdapter(query, _connection)
        For i As Integer = 0 To values.Length - 1
            _adapter.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Dim builder As New SqliteCommandBuilder(_adapter) With {.ConflictOption = ConflictOption.OverwriteChanges}
        Return GetSavedTable()
    End Function

    Public Sub SaveTable(table As DataTable)
        _adapter.Update(table)
    End Sub

    ''' <summary>
    ''' Reads the query of the last GetTable again, with what has been saved since.
    ''' </summary>
    Public Function GetSavedTable() As DataTable
        Dim table As New DataTable
        _adapter.Fill(table)
        Return table
    End Function

    Public Sub ExecuteSql(sql As String, ParamArray values() As Object)
        Open()
        Using command As New SqliteCommand(sql, _connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    Public Function ToDbValue(text As String) As Object
        If text = "" Then Return DBNull.Value
        Return text
    End Function

    ''' <summary>
    ''' Moves the current cell onto the row just added above the grid's new-row placeholder.
    ''' </summary>
    Public Sub InitNewRow(grid As DataGridView)
        grid.CurrentCell = grid(grid.CurrentCell.ColumnIndex, grid.NewRowIndex - 1)
    End Sub

    Public Function DefaultFormatId(key As String) As String
        Dim formats As DataTable = GetTable("SELECT FormatID FROM codeformat WHERE DocKey=@p0 ORDER BY FormatID", key)
        If formats.Rows.Count = 0 Then Return ""
        Return formats.Rows(0)(0).ToString
    End Function

    ''' <summary>
    ''' Loads code format id of a document key and builds the next code from it for a date.
    ''' </summary>
    Public Sub LoadCodeFormat(key As String, id As String, ByRef template As String, ByRef pattern As String, ByRef counter As Integer, saleDate As Date, ByRef prefix As String, ByRef suffix As String, ByRef code As String)
        Dim format As DataRow = GetTable("SELECT * FROM codeformat WHERE DocKey=@p0 AND FormatID=@p1", key, id).Rows(0)
        template = format("Prefix").ToString
        pattern = format("Pattern").ToString
        suffix = format("Suffix").ToString
        counter = CInt(format("Counter"))
        BuildCode(template, pattern, saleDate, prefix, suffix, counter, code)
    End Sub

    ''' <summary>
    ''' The prefix is the date in the prefix's date format; the code joins it to the counter
    ''' plus one in the pattern and the suffix.
    ''' </summary>
    Public Sub BuildCode(template As String, pattern As String, saleDate As Date, ByRef prefix As String, suffix As String, counter As Integer, ByRef code As String)
        prefix = Format(saleDate, template)
        code = prefix & Format(counter + 1, pattern) & suffix
    End Sub

    ''' <summary>
    ''' A discount typed with one trailing character such as "10%": 10 % is the rate 0.1.
    ''' </summary>
    Public Function ParseDiscount(value As String) As Decimal
        Return CDec(Strings.Left(value, value.Length - 1)) / 100D
    End Function

    ''' <summary>
    ''' Keeps the number between the prefix and the suffix of a saved code as the counter of
    ''' its code format.
    ''' </summary>
    Public Sub SaveCounter(key As String, id As String, code As String, prefix As String, suffix As String)
        Dim number As String = Mid(code, prefix.Length + 1, Math.Max(0, code.Length - prefix.Length - suffix.Length))
        ExecuteSql("UPDATE codeformat SET Counter=@p0 WHERE DocKey=@p1 AND FormatID=@p2", CInt(Val(number)), key, id)
    End Sub

    Public Sub PrintReport(layoutPath As String, title As String, parameters As Object)
        Dim preview As New ReportPreview(GetTable(ReportQuery), layoutPath, title)
        preview.Show()
    End Sub
End Module
