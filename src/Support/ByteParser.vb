Namespace Global.Support
Friend NotInheritable Class ByteParser
    ''' <summary>
    ''' The text as a Byte (CByte: throws outside 0 to 255).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Byte
        Return CByte(text)
    End Function
End Class
End Namespace
