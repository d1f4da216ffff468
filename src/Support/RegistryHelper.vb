Imports Microsoft.Win32

Namespace Global.Support
''' <summary>
''' Named text values under a key path of the current user's registry hive.
''' </summary>
Friend NotInheritable Class RegistryHelper
    ''' <summary>
    ''' The stored value, or defaultValue when the key or the value is absent.
    ''' </summary>
    Friend Shared Function ReadValue(ByVal keyPath As String, ByVal name As String, ByVal defaultValue As String) As String
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(keyPath)
            If key Is Nothing Then Return defaultValue
            Return CStr(key.GetValue(name, defaultValue))
        End Using
    End Function

    ''' <summary>
    ''' Stores the value, creating the key path when it is absent.
    ''' </summary>
    Friend Shared Sub WriteValue(ByVal keyPath As String, ByVal name As String, ByVal value As String)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(keyPath)
            key.SetValue(name, value)
        End Using
    End Sub
End Class
End Namespace
