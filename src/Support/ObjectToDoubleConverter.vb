Namespace Global.Support
Friend NotInheritable Class ObjectToDoubleConverter
    ''' <summary>
    ''' The value as a Double (CDbl); Nothing gives 0.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Double
        Return CDbl(value)
    End Function
End Class
End Namespace
