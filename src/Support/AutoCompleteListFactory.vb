Namespace Global.Support
Friend NotInheritable Class AutoCompleteListFactory
    ''' <summary>
    ''' A new, empty list of suggestions for a text box.
    ''' </summary>
    Friend Shared Function Execute() As AutoCompleteStringCollection
        Return New AutoCompleteStringCollection()
    End Function
End Class
End Namespace
