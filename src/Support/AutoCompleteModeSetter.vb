Namespace Global.Support
Friend NotInheritable Class AutoCompleteModeSetter
    ''' <summary>
    ''' Sets the text box's AutoCompleteMode.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal box As TextBox, ByVal mode As AutoCompleteMode)
        box.AutoCompleteMode = mode
    End Sub
End Class
End Namespace
