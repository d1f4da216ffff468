Namespace Global.Support
Friend NotInheritable Class FlagTextConverter
    ''' <summary>
    ''' The flag as text (CStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Byte) As String
        Return CStr(value)
    End Function
End Class
End Namespace
