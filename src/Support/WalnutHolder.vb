Namespace Global.Support
Friend NotInheritable Class WalnutHolder
    ''' <summary>
    ''' The current local date and time.
    ''' </summary>
    Friend Shared Function Invoke() As Date
        Return DateAndTime.Now
    End Function

    Friend Shared Function Apply() As Date
        Return Invoke()
    End Function

    Friend Shared Function Execute() As Date
        Return Invoke()
    End Function

    Friend Shared Function InvokeStatic() As Date
        Return Invoke()
    End Function

    Friend Shared Function Run() As Date
        Return Invoke()
    End Function
End Class
End Namespace
