Namespace Global.Support
Friend NotInheritable Class LateBoundEqualsOperator
    ''' <summary>
    ''' The result of Visual Basic's = on two values (text comparison when textCompare is True),
    ''' as an Object, the way a late-bound comparison gives it before the checks are joined.
    ''' </summary>
    Friend Shared Function Invoke(ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Object
        Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(left, right, textCompare)
    End Function
End Class
End Namespace
