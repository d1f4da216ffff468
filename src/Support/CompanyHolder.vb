Namespace Global.Support
Friend NotInheritable Class CompanyHolder
    ''' <summary>
    ''' The control's left edge (Left).
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Integer
        Return control.Left
    End Function

    Friend Shared Function Attach(ByVal control As Control) As Integer
        Return Invoke(control)
    End Function
End Class
End Namespace
