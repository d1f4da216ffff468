Namespace Global.Support
Friend NotInheritable Class TextToIntegerConverter
    ''' <summary>
    ''' The text as an Integer (CInt: rounds, throws on text that is not a number).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Integer
        Return CInt(text)
    End Function
End Class
End Namespace
