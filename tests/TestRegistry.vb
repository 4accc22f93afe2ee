Imports Microsoft.Win32

''' <summary>
''' Keeps the user's settings: the screens write their remembered values to the registry.
''' </summary>
Public Module TestRegistry

    ''' <summary>Runs a step and puts back the values it found, or removes the ones it made.</summary>
    Public Sub KeepingRegistryValues(ByVal subKey As String, ByVal stepToRun As Action, ByVal ParamArray valueNames() As String)
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(subKey)
        Dim old As Object() = Array.ConvertAll(valueNames, Function(name) key.GetValue(name))
        Try
            stepToRun()
        Finally
            key = Registry.CurrentUser.CreateSubKey(subKey)
            For i As Integer = 0 To valueNames.Length - 1
                If old(i) Is Nothing Then key.DeleteValue(valueNames(i), False) Else key.SetValue(valueNames(i), old(i))
            Next
            key.Close()
        End Try
    End Sub

End Module
