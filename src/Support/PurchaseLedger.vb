Namespace Global.Support
Friend NotInheritable Class PurchaseLedger
    ''' <summary>
    ''' The KeyCode of the key the event is about.
    ''' </summary>
    Friend Shared Function Invoke(ByVal e As KeyEventArgs) As Keys
        Return e.KeyCode
    End Function

    Friend Shared Function Apply(ByVal e As KeyEventArgs) As Keys
        Return Invoke(e)
    End Function

    Friend Shared Function Attach(ByVal e As KeyEventArgs) As Keys
        Return Invoke(e)
    End Function

    Friend Shared Function Execute(ByVal e As KeyEventArgs) As Keys
        Return Invoke(e)
    End Function

    Friend Shared Function Run(ByVal e As KeyEventArgs) As Keys
        Return Invoke(e)
    End Function
End Class
End Namespace
