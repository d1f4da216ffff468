Namespace Global.Support
Friend NotInheritable Class StaffRoster
    ''' <summary>
    ''' The amount as text, in the shortest form (CStr), ready to be spelled out.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Double) As String
        Return CStr(value)
    End Function

    Friend Shared Function AmountToWords(ByVal value As Double) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Apply(ByVal value As Double) As String
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Double) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Evaluate(ByVal value As Double) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Execute(ByVal value As Double) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Double) As String
        Return Invoke(value)
    End Function
End Class
End Namespace
