Namespace Global.Support
''' <summary>
''' The user-facing texts that the windows look up by name.
''' </summary>
Friend NotInheritable Class LocRM
    Private Shared ReadOnly Texts As New Dictionary(Of String, String) From {
        {"tcAppQuit", "Do you want to quit the program?"},
        {"tcConfirmation", "Confirmation"}
    }

    ''' <summary>
    ''' The text with the given name, or Nothing when there is none.
    ''' </summary>
    Friend Shared Function GetString(ByVal name As String) As String
        Dim text As String = Nothing
        Texts.TryGetValue(name, text)
        Return text
    End Function
End Class
End Namespace
