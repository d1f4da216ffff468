Namespace Global.Support
Friend NotInheritable Class SharedHolder029
    ''' <summary>
    ''' The date written in the given format (Format).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Date, ByVal format As String) As String
        Return Strings.Format(value, format)
    End Function

    Friend Shared Function Execute(ByVal value As Date, ByVal format As String) As String
        Return Invoke(value, format)
    End Function

    Friend Shared Function InvokeStatic(ByVal value As Date, ByVal format As String) As String
        Return Invoke(value, format)
    End Function
End Class
End Namespace
