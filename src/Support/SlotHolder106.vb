Namespace Global.Support
''' <summary>
''' Orders two texts the way Visual Basic's string comparison operators do, for sorting or equality
''' checks. Apply, Call, Evaluate, Execute, InvokeShared, InvokeStatic and Run all forward to Invoke
''' unchanged.
''' </summary>
Friend NotInheritable Class SlotHolder106
    ''' <summary>
    ''' Compares two texts as Visual Basic does: -1, 0 or 1; Nothing equals "". textCompare ignores case.
    ''' </summary>
    Friend Shared Function Invoke(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        ' With textCompare False the texts are compared by character code, so "apple" against
        ' "Apple" gives 1, because "a" (97) is above "A" (65). With True the current culture
        ' decides, and the same pair gives 0. Only the sign of the difference is returned, never
        ' its size.
        Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(left, right, textCompare)
    End Function

    Friend Shared Function Apply(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(left, right, textCompare)
    End Function

    Friend Shared Function [Call](ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(left, right, textCompare)
    End Function

    Friend Shared Function Evaluate(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(left, right, textCompare)
    End Function

    Friend Shared Function Execute(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(left, right, textCompare)
    End Function

    Friend Shared Function InvokeShared(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(left, right, textCompare)
    End Function

    Friend Shared Function InvokeStatic(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(left, right, textCompare)
    End Function

    Friend Shared Function Run(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(left, right, textCompare)
    End Function
End Class
End Namespace
