''' <summary>
''' The update check: the first line of the update list is the newest version.
''' </summary>
Public Module AsyncData
    Public Function CheckUpdateAsync() As Task(Of Boolean)
        Return CheckUpdateAsync(CustomerRepository.UpdateAddress, CustomerRepository.UpdateAvailable)
    End Function

    ''' <summary>
    ''' Reads the update list at a file path or URL away from the window, and sets
    ''' UpdateAvailable, the available passed in, to whether it lists a newer version. True when
    ''' the program is current; False when it is not or the list can't be read.
    ''' </summary>
    Public Async Function CheckUpdateAsync(address As String, available As Boolean) As Task(Of Boolean)
        Dim newest As Version
        Try
            newest = Await Task.Run(Function()
                                        Dim list As String
                                        If IO.File.Exists(address) Then list = IO.File.ReadAllText(address) Else list = New Net.WebClient().DownloadString(address)
                                        Return New Version(Trim(Split(list, vbLf)(0)))
                                    End Function)
        Catch ex As Exception
            CustomerRepository.UpdateAvailable = False
            Return False
        End Try
        CustomerRepository.UpdateAvailable = newest > My.Application.Info.Version
        Return Not CustomerRepository.UpdateAvailable
    End Function
End Module
