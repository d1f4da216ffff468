Namespace Global.Support
''' <summary>
''' Gives only the top-level message, so text from any inner exception is not included.
''' </summary>
Friend NotInheritable Class ExceptionMessageReader
    ''' <summary>
    ''' The exception's message.
    ''' </summary>
    Friend Shared Function Invoke(ByVal ex As Exception) As String
        ' A Nothing exception throws a NullReferenceException here instead of returning an empty
        ' text.
        Return ex.Message
    End Function
End Class
End Namespace
