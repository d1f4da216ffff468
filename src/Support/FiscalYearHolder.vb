Namespace Global.Support
''' <summary>
''' Replacement by Visual Basic's Replace rules, reachable under seven names that all give the same
''' result.
''' </summary>
Friend NotInheritable Class FiscalYearHolder
    ''' <summary>
    ''' Replace with start, count and compare method (Visual Basic Replace).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal find As String, ByVal replacement As String, ByVal start As Integer, ByVal count As Integer, ByVal compare As CompareMethod) As String
        ' The start is counted from 1, and the result begins at the start, so the text before it
        ' is dropped. Replace("abcabc", "b", "x", 3, -1, CompareMethod.Binary) gives "caxc". A
        ' count of -1 replaces every match, and 0 gives the shortened text unchanged. A start past
        ' the end of the text gives Nothing. CompareMethod.Text matches without regard to letter
        ' case.
        Return Strings.Replace(text, find, replacement, start, count, compare)
    End Function

    ''' <summary>
    ''' [Call], Evaluate, Execute, InvokeShared, InvokeStatic and Run each pass every argument
    ''' unchanged to Invoke, so a change to Invoke changes all six.
    ''' </summary>
    Friend Shared Function [Call](ByVal text As String, ByVal find As String, ByVal replacement As String, ByVal start As Integer, ByVal count As Integer, ByVal compare As CompareMethod) As String
        Return Invoke(text, find, replacement, start, count, compare)
    End Function

    Friend Shared Function Evaluate(ByVal text As String, ByVal find As String, ByVal replacement As String, ByVal start As Integer, ByVal count As Integer, ByVal compare As CompareMethod) As String
        Return Invoke(text, find, replacement, start, count, compare)
    End Function

    Friend Shared Function Execute(ByVal text As String, ByVal find As String, ByVal replacement As String, ByVal start As Integer, ByVal count As Integer, ByVal compare As CompareMethod) As String
        Return Invoke(text, find, replacement, start, count, compare)
    End Function

    Friend Shared Function InvokeShared(ByVal text As String, ByVal find As String, ByVal replacement As String, ByVal start As Integer, ByVal count As Integer, ByVal compare As CompareMethod) As String
        Return Invoke(text, find, replacement, start, count, compare)
    End Function

    Friend Shared Function InvokeStatic(ByVal text As String, ByVal find As String, ByVal replacement As String, ByVal start As Integer, ByVal count As Integer, ByVal compare As CompareMethod) As String
        Return Invoke(text, find, replacement, start, count, compare)
    End Function

    Friend Shared Function Run(ByVal text As String, ByVal find As String, ByVal replacement As String, ByVal start As Integer, ByVal count As Integer, ByVal compare As CompareMethod) As String
        Return Invoke(text, find, replacement, start, count, compare)
    End Function
End Class
End Namespace
