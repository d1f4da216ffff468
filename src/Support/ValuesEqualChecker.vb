Namespace Global.Support
Friend NotInheritable Class ValuesEqualChecker
    ''' <summary>
    ''' Whether the two values are equal by Visual Basic's = (text comparison when textCompare is True).
    ''' </summary>
    Friend Shared Function Invoke(ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Boolean
        Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(left, right, textCompare)
    End Function
End Class
End Namespace
