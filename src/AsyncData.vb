''' <summary>
''' The update check: the first line of the update list is the newest version.
''' </summary>
Public Module AsyncData
    Public Function CheckUpdateAsync() As Task(Of Boolean)
        Return CheckUpdateAsync(CustomerRepository.UpdateAddress, CustomerRepository.UpdateAvailable)
    End Function

    ''' <summary>
    ''' Reads the update list at a file path or URL and sets available when it lists a newer
    ''' version. True when the program is current; False when it is not or the list can't be read.
    ''' </summary>
    Public Function CheckUpdateAsync(address As String, ByRef available As Boolean) As Task(Of Boolean)
        available = False
        Dim newest As Version
        Try
            Dim list As String
            If IO.File.Exists(address) Then list = IO.File.ReadAllText(address) Else list = New Net.WebClient().DownloadString(address)
            newest = New Version(Trim(Split(list, vbLf)(0)))
        Catch ex As Exception
            Return Task.FromResult(False)
        End Try
        available = newest > My.Application.Info.Version
        Return Task.FromResult(Not available)
    End Function
End Module
