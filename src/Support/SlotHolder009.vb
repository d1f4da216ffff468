Namespace Global.Support
Friend NotInheritable Class SlotHolder009
    ''' <summary>
    ''' The number as text, with no leading space (CStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Long) As String
        Return CStr(value)
    End Function

    Friend Shared Function Apply(ByVal value As Long) As String
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Long) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Execute(ByVal value As Long) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Long) As String
        Return Invoke(value)
    End Function
End Class
End Namespace
