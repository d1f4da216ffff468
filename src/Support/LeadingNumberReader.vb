Namespace Global.Support
Friend NotInheritable Class LeadingNumberReader
    ''' <summary>
    ''' The leading number in the value (Val: 0 for empty or non-numeric text).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Double
        Return Val(value)
    End Function
End Class
End Namespace
