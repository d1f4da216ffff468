Namespace Global.Support
Friend NotInheritable Class RowanHolder
    ''' <summary>
    ''' The leading number in the text (Val: 0 for empty or non-numeric text).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Double
        Return Conversion.Val(text)
    End Function

    Friend Shared Function [Call](ByVal text As String) As Double
        Return Invoke(text)
    End Function

    Friend Shared Function Execute(ByVal text As String) As Double
        Return Invoke(text)
    End Function

    Friend Shared Function InvokeStatic(ByVal text As String) As Double
        Return Invoke(text)
    End Function
End Class
End Namespace
