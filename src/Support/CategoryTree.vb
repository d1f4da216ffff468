Namespace Global.Support
Friend NotInheritable Class CategoryTree
    ''' <summary>
    ''' Whether the text is Nothing or empty.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Boolean
        Return String.IsNullOrEmpty(text)
    End Function
End Class
End Namespace
