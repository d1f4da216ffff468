Namespace Global.Support
Friend NotInheritable Class Holder48
    ''' <summary>
    ''' The text as an Integer (CInt: rounds, throws on text that is not a number).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Integer
        Return CInt(text)
    End Function

    Friend Shared Function Apply(ByVal text As String) As Integer
        Return Invoke(text)
    End Function

    Friend Shared Function InvokeStatic(ByVal text As String) As Integer
        Return Invoke(text)
    End Function

    Friend Shared Function Run(ByVal text As String) As Integer
        Return Invoke(text)
    End Function
End Class
End Namespace
