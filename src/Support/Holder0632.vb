Namespace Global.Support
Friend NotInheritable Class Holder0632
    ''' <summary>
    ''' The text without leading and trailing spaces (Trim).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As String
        Return Strings.Trim(text)
    End Function
End Class
End Namespace
