Namespace Global.Support
''' <summary>
''' The text of an error, as the message boxes of the invoice list and the invoice data window show it.
''' </summary>
Friend NotInheritable Class ExceptionMessage
    Friend Shared Function Invoke(ByVal ex As Exception) As String
        Return ExceptionMessageReader.Invoke(ex)
    End Function
End Class
End Namespace
