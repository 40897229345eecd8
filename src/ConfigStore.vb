''' <summary>
''' The user's settings, kept with SaveSetting and GetSetting under the product's name.
''' </summary>
Public Module ConfigStore
    Public Function Load(key As String) As String
        Return GetSetting(Application.ProductName, "Settings", key, "")
    End Function

    Public Sub Save(key As String, value As String)
        SaveSetting(Application.ProductName, "Settings", key, value)
    End Sub
End Module
