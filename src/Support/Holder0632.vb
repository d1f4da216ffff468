Namespace Global.Support
Friend NotInheritable Class Holder0632
    ''' <summary>
    ''' The text in capitals (UCase); Nothing gives "".
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As String
        Return Strings.UCase(text)
    End Function
End Class
End Namespace
