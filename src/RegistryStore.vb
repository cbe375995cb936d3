Imports Microsoft.Win32

''' <summary>
''' Values live under Application.CommonAppDataRegistry, so they are machine-wide and tied to the
''' application's company, product name and version.
''' </summary>
Public NotInheritable Class RegistryStore

    Private Shared Function BuildKeyPath(ByVal keyName As String) As String
        Return keyName
    End Function

    Public Shared Sub SetRegistryValue(ByVal keyName As String, ByVal valueName As String, ByVal value As String)
        Dim key As RegistryKey
        Dim keyPath As String = BuildKeyPath(keyName)
        ' CreateSubKey opens the key or creates it. A Nothing result makes the write a silent
        ' no-op.
        key = Application.CommonAppDataRegistry.CreateSubKey(keyPath)
        If key Is Nothing Then
            Return
        End If

        Try
            key.SetValue(valueName, value)
        Finally
            key.Close()
        End Try
    End Sub

    ''' <summary>
    ''' With useDefault True the registry is not read and defaultValue is returned. A missing key
    ''' also returns it, and a non-string value such as a DWORD returns Nothing.
    ''' </summary>
    Public Shared Function GetRegistryValue(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As String, ByVal useDefault As Boolean) As String
        If defaultValue Is Nothing Then
            defaultValue = String.Empty
        End If

        Dim key As RegistryKey
        Dim keyPath As String = BuildKeyPath(keyName)
        key = Application.CommonAppDataRegistry.OpenSubKey(keyPath)
        If key IsNot Nothing AndAlso Not useDefault Then
            Dim value As Object = key.GetValue(valueName, defaultValue)
            key.Close()
            If value IsNot Nothing Then
                If Not TypeOf value Is String Then
                    Return Nothing
                End If
                Return CStr(value)
            End If
            Return Nothing
        End If

        Return defaultValue
    End Function

End Class
