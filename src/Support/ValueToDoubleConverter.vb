Namespace Global.Support
Friend NotInheritable Class ValueToDoubleConverter
    ''' <summary>
    ''' The value as a Double (CDbl: throws on empty or non-numeric text).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Double
        Return CDbl(value)
    End Function
End Class
End Namespace
