Namespace Global.Support
Friend NotInheritable Class GuaranteeHolder
    ''' <summary>
    ''' The date as text (CStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Date) As String
        Return CStr(value)
    End Function

    Friend Shared Function Apply(ByVal value As Date) As String
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Date) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Execute(ByVal value As Date) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Date) As String
        Return Invoke(value)
    End Function
End Class
End Namespace
