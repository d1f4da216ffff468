Namespace Global.Support
Friend NotInheritable Class TextHolder
    ''' <summary>
    ''' A text that callers share; empty until one is set.
    ''' </summary>
    Friend Shared Value As String = ""
End Class
End Namespace
