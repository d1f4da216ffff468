Namespace Global.Support
Friend NotInheritable Class LeadingNumberParser
    ''' <summary>
    ''' The leading number in the text (Val: 0 for empty or non-numeric text).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Double
        Return Conversion.Val(text)
    End Function
End Class
End Namespace
