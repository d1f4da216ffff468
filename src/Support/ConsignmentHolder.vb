Namespace Global.Support
Friend NotInheritable Class ConsignmentHolder
    ''' <summary>
    ''' The exception's message.
    ''' </summary>
    Friend Shared Function Invoke(ByVal ex As Exception) As String
        Return ex.Message
    End Function

    Friend Shared Function Apply(ByVal ex As Exception) As String
        Return Invoke(ex)
    End Function

    Friend Shared Function Run(ByVal ex As Exception) As String
        Return Invoke(ex)
    End Function
End Class
End Namespace
