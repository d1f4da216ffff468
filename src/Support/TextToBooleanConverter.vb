Namespace Global.Support
Friend NotInheritable Class TextToBooleanConverter
    ''' <summary>
    ''' The text as a Boolean.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Boolean
        Return CBool(text)
    End Function
End Class
End Namespace
