Namespace Global.Support
Friend NotInheritable Class ReportExporter
    ''' <summary>
    ''' The length of the text (String.Length).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Integer
        Return text.Length
    End Function

    Friend Shared Function Execute(ByVal text As String) As Integer
        Return Invoke(text)
    End Function
End Class
End Namespace
