Namespace Global.Support
Friend NotInheritable Class DateFormatter
    ''' <summary>
    ''' The date written in the given format (Format).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Date, ByVal format As String) As String
        Return Strings.Format(value, format)
    End Function
End Class
End Namespace
