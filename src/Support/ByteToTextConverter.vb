Namespace Global.Support
Friend NotInheritable Class ByteToTextConverter
    ''' <summary>
    ''' The number as text (CStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Byte) As String
        Return CStr(value)
    End Function
End Class
End Namespace
