Imports Microsoft.Win32

Namespace Global.Support
''' <summary>
''' Per-user program settings by section and key, kept where Visual Basic's GetSetting and
''' SaveSetting keep them: under the current user's "VB and VBA Program Settings" key.
''' </summary>
Friend NotInheritable Class SettingsStore
    Private Shared Function SectionPath(ByVal section As String) As String
        Return "Software\VB and VBA Program Settings\" & Application.ProductName & "\" & section
    End Function

    ''' <summary>
    ''' The stored value, or defaultValue when the section or key has none.
    ''' </summary>
    Friend Shared Function ReadValue(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        Using sectionKey As RegistryKey = Registry.CurrentUser.OpenSubKey(SectionPath(section))
            If sectionKey Is Nothing Then Return defaultValue
            Return CStr(sectionKey.GetValue(key, defaultValue))
        End Using
    End Function

    Friend Shared Sub WriteValue(ByVal section As String, ByVal key As String, ByVal value As String)
        Using sectionKey As RegistryKey = Registry.CurrentUser.CreateSubKey(SectionPath(section))
            sectionKey.SetValue(key, value)
        End Using
    End Sub

    Friend Shared Sub Write(ByVal section As String, ByVal key As String, ByVal value As String)
        WriteValue(section, key, value)
    End Sub
End Class
End Namespace
