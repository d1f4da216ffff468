Namespace Global.Support
Friend NotInheritable Class AutoCompleteItemAdder
    ''' <summary>
    ''' Adds the text to the list of suggestions.
    ''' </summary>
    Friend Shared Function Invoke(ByVal items As AutoCompleteStringCollection, ByVal text As String) As Integer
        Return items.Add(text)
    End Function
End Class
End Namespace
