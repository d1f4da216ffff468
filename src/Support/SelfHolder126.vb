Namespace Global.Support
Friend NotInheritable Class SelfHolder126
    ''' <summary>
    ''' A new, empty list of suggestions for a text box.
    ''' </summary>
    Friend Shared Function Execute() As AutoCompleteStringCollection
        Return New AutoCompleteStringCollection()
    End Function

    Friend Shared Function InvokeStatic() As AutoCompleteStringCollection
        Return Execute()
    End Function
End Class
End Namespace
