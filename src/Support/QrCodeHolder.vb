Namespace Global.Support
Friend NotInheritable Class QrCodeHolder
    ''' <summary>
    ''' The first length characters of the text (Left).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal length As Integer) As String
        Return Strings.Left(text, length)
    End Function

    Friend Shared Function Run(ByVal text As String, ByVal length As Integer) As String
        Return Invoke(text, length)
    End Function
End Class
End Namespace
