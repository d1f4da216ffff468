Namespace Global.Support
Friend NotInheritable Class ValueFormatter
    ''' <summary>
    ''' The value formatted with the format text.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object, ByVal format As String) As String
        Return Strings.Format(value, format)
    End Function
End Class
End Namespace
