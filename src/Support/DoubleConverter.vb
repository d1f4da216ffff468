Namespace Global.Support
''' <summary>
''' Converts text to a Double; the six other methods pass the text to Invoke unchanged, so all seven
''' give the same value or raise the same exception.
''' </summary>
Friend NotInheritable Class DoubleConverter
    ''' <summary>
    ''' The text as a Double (CDbl: throws on text that is not a number).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Double
        ' CDbl reads the text with the current culture's decimal separator, so "1.5" gives 1.5
        ' only where the period is that separator; empty text throws InvalidCastException.
        Return CDbl(text)
    End Function

    Friend Shared Function Apply(ByVal text As String) As Double
        Return Invoke(text)
    End Function

    Friend Shared Function [Call](ByVal text As String) As Double
        Return Invoke(text)
    End Function

    Friend Shared Function Evaluate(ByVal text As String) As Double
        Return Invoke(text)
    End Function

    Friend Shared Function Execute(ByVal text As String) As Double
        Return Invoke(text)
    End Function

    Friend Shared Function InvokeShared(ByVal text As String) As Double
        Return Invoke(text)
    End Function

    Friend Shared Function Run(ByVal text As String) As Double
        Return Invoke(text)
    End Function
End Class
End Namespace
