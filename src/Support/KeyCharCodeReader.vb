Namespace Global.Support
Friend NotInheritable Class KeyCharCodeReader
    ''' <summary>
    ''' The key's character code as a whole number (the code from the key press, unchanged).
    ''' </summary>
    Friend Shared Function Invoke(ByVal code As Integer) As Integer
        Return code
    End Function
End Class
End Namespace
