Namespace Global.Support
Friend NotInheritable Class SelfHolder134
    ''' <summary>
    ''' The value as text (ToString): a database null gives "".
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As String
        Return value.ToString()
    End Function

    Friend Shared Function Execute(ByVal value As Object) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Object) As String
        Return Invoke(value)
    End Function
End Class
End Namespace
