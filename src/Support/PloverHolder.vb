Namespace Global.Support
Friend NotInheritable Class PloverHolder
    ''' <summary>
    ''' The value the control keeps in its Tag.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Object
        Return control.Tag
    End Function

    Friend Shared Function Apply(ByVal control As Control) As Object
        Return Invoke(control)
    End Function

    Friend Shared Function Run(ByVal control As Control) As Object
        Return Invoke(control)
    End Function
End Class
End Namespace
