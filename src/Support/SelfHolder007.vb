Namespace Global.Support
''' <summary>
''' All six other functions forward to Invoke, so every name gives identical text for the same
''' number.
''' </summary>
Friend NotInheritable Class SelfHolder007
    ''' <summary>
    ''' The number as text, with no leading space (CStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Integer) As String
        ' There is no padding or grouping: 7 gives "7", not "07", 1234 gives "1234", and -15 gives
        ' "-15".
        Return CStr(value)
    End Function

    Friend Shared Function Apply(ByVal value As Integer) As String
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Integer) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Execute(ByVal value As Integer) As String
        Return Invoke(value)
    End Function

    Friend Shared Function InvokeShared(ByVal value As Integer) As String
        Return Invoke(value)
    End Function

    Friend Shared Function InvokeStatic(ByVal value As Integer) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Integer) As String
        Return Invoke(value)
    End Function
End Class
End Namespace
