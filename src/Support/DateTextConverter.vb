Namespace Global.Support
Friend NotInheritable Class DateTextConverter
    ''' <summary>
    ''' The date as text (CStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Date) As String
        Return CStr(value)
    End Function
End Class
End Namespace
