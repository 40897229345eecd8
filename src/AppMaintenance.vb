''' <summary>
''' Deletes the database file; the next start creates it anew from schema.sql.
''' </summary>
Public Module AppMaintenance
    Public Sub ResetDatabase()
        CustomerRepository.Reset()
        IO.File.Delete(CustomerRepository.DatabasePath)
    End Sub
End Module
