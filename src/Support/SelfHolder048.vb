Namespace Global.Support
Friend NotInheritable Class SelfHolder048
    ''' <summary>
    ''' The number as text (CStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Byte) As String
        Return CStr(value)
    End Function

    Friend Shared Function InvokeShared(ByVal value As Byte) As String
        Return Invoke(value)
    End Function
End Class
End Namespace
