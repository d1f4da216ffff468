Partial Friend NotInheritable Class Common
    ''' <summary>
    ''' The program's user-facing texts, looked up by name (LocRM), under the name that the normal-2
    ''' receipt reads them by.
    ''' </summary>
    Friend Shared ReadOnly gResourcesUI As New Support.LocRM()
End Class
