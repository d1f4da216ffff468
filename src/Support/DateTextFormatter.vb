Namespace Global.Support
Friend NotInheritable Class DateTextFormatter
    ''' <summary>
    ''' The date formatted with the given format and provider.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Date, ByVal style As String, ByVal provider As IFormatProvider) As String
        Return value.ToString(style, provider)
    End Function
End Class
End Namespace
