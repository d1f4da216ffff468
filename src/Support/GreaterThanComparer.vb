Namespace Global.Support
Friend NotInheritable Class GreaterThanComparer
    ''' <summary>
    ''' Whether the first value is greater than the second by Visual Basic's &gt; (text comparison
    ''' when textCompare is True): a line's discount that exceeds the line's amount.
    ''' </summary>
    Friend Shared Function Invoke(ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Boolean
        Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectGreater(left, right, textCompare)
    End Function
End Class
End Namespace
