Namespace Global.Support
''' <summary>
''' Apply, Attach, Execute and Run each forward to Invoke, so all five return the same focus result.
''' </summary>
Friend NotInheritable Class Holder043
    ''' <summary>
    ''' Moves the focus to the control: True when it got it.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Boolean
        ' Focus gives False when the control can't take focus, such as when it is disabled or
        ' hidden.
        Return control.Focus()
    End Function

    Friend Shared Function Apply(ByVal control As Control) As Boolean
        Return Invoke(control)
    End Function

    Friend Shared Function Attach(ByVal control As Control) As Boolean
        Return Invoke(control)
    End Function

    Friend Shared Function Execute(ByVal control As Control) As Boolean
        Return Invoke(control)
    End Function

    Friend Shared Function Run(ByVal control As Control) As Boolean
        Return Invoke(control)
    End Function
End Class
End Namespace
