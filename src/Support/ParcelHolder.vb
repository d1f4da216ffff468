Namespace Global.Support
Friend NotInheritable Class ParcelHolder
    ''' <summary>
    ''' The background colour of a field that cannot be edited (the system's control colour).
    ''' </summary>
    Friend Shared Function Invoke() As Color
        Return SystemColors.Control
    End Function

    Friend Shared Function [Call]() As Color
        Return Invoke()
    End Function

    Friend Shared Function Run() As Color
        Return Invoke()
    End Function
End Class
End Namespace
