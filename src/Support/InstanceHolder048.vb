Namespace Global.Support
Friend NotInheritable Class InstanceHolder048
    ''' <summary>
    ''' The flag as text (CStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Byte) As String
        Return CStr(value)
    End Function

    Friend Shared Function Run(ByVal value As Byte) As String
        Return Invoke(value)
    End Function
End Class
End Namespace
