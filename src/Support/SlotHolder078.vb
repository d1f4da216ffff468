Namespace Global.Support
''' <summary>
''' Tests two values for equality with Visual Basic's late-bound = rules and returns a Boolean. The
''' four other methods forward to Invoke.
''' </summary>
Friend NotInheritable Class SlotHolder078
    ''' <summary>
    ''' Whether the two values match by Visual Basic's = (text comparison when textCompare is True).
    ''' </summary>
    Friend Shared Function Invoke(ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Boolean
        ' The operand types decide the comparison. Nothing equals "", and a numeric text against a
        ' number compares as numbers, so "5" and 5 match. With textCompare True "abc" matches
        ' "ABC", while False compares the characters exactly.
        Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(left, right, textCompare)
    End Function

    Friend Shared Function Apply(ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Boolean
        Return Invoke(left, right, textCompare)
    End Function

    Friend Shared Function [Call](ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Boolean
        Return Invoke(left, right, textCompare)
    End Function

    Friend Shared Function Execute(ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Boolean
        Return Invoke(left, right, textCompare)
    End Function

    Friend Shared Function Run(ByVal left As Object, ByVal right As Object, ByVal textCompare As Boolean) As Boolean
        Return Invoke(left, right, textCompare)
    End Function
End Class
End Namespace
