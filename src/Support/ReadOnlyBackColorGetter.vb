Namespace Global.Support
Friend NotInheritable Class ReadOnlyBackColorGetter
    ''' <summary>
    ''' The background colour of a field that cannot be edited (the system's control colour).
    ''' </summary>
    Friend Shared Function Invoke() As Color
        Return SystemColors.Control
    End Function
End Class
End Namespace
