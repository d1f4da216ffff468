Namespace Global.Support
Friend NotInheritable Class LessThanComparer
    ''' <summary>
    ''' Whether the first value is less than the second by Visual Basic's &lt; (text comparison
    ''' when textCompare is True): a line's amount below the line's flat discount.
    ''' </summary>
    Friend Shared Function Invoke(ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Boolean
        Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectLess(left, right, textCompare)
    End Function
End Class
End Namespace
